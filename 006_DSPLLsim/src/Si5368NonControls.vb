' Reads a fixed list of clock settings through the frmMain._glue entry selected by frmMain._curr,
' serving as the ISettingControl that SettingControlCollection.UpdateAllControls calls. The reads
' run in order with allowUpdate off. Three of them depend on the chip not being Si5364, and
' R4Divider depends on the chip being Si5368 or Si5369. Any exception goes to the caller, which
' rethrows it or shows a message box as its allowException says.
Imports PrecisionClockEVB

Public Class Si5368NonControls
    Implements ISettingControl

    Public Sub UpdateAllControls() Implements ISettingControl.UpdateAllControls
        Try
            ' allowUpdate stays False only while the reads run; Finally sets it back even when a
            ' read throws, so one failed read cannot leave it off.
            frmMain._glue(frmMain._curr).allowUpdate = False
            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.PhaseOffset, True)
            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.P2034Register, True)
            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.AltInPinMode, True)

            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.HighPerformance, True)

            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.AutoHold, True)

            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.InputRfrac, True)
            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.MinimumAPLL, True)

            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.ProcessAndXTConst, True)
            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.CorePLLAQ, True)
            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.VCOCharge, True)
            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.PDETimeDisable, True)


            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.APLLLock, True)

            frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.CKSelectLockMode, True)

            ' Every chip type except Si5364 also reads these three settings.
            If frmMain._glue(frmMain._curr).CurrentChipType <> PrecisionClock.ChipTypeOption.Si5364 Then
                frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.ClkInPrioritySW, True)
                frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.SyncPulseGatingMask, True)
                frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.HoldMode, True)
            End If


            ' Or here does not short-circuit, so both comparisons run; only Si5368 and Si5369 get
            ' the R4 divider read.
            If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368 Or frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369 Then
                frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.R4Divider, True)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            frmMain._glue(frmMain._curr).allowUpdate = True
        End Try



    End Sub

End Class
