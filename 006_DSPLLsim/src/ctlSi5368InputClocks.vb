' A Windows Forms user control for the input-clock settings of the device selected in frmMain,
' reached each time through frmMain._glue(frmMain._curr). The constructor binds each combo box to
' a setting or to the "cs_ca_" pin and shows or hides controls by chip type. The change handlers
' then write user edits back through WriteSetting or WriteSettingPin. UpdateAllControls reads the
' values back and sets the controls, clearing the glue's allowUpdate flag meanwhile so that the
' guarded handlers skip their writes while the control is being filled.
Option Strict On
Public Class ctlSi5368InputClocks
    Implements ISettingControl

    ''' <summary>
    ''' Binding happens once, here, for whichever device is current at construction; later refreshes
    ''' reuse the same bindings through UpdateAllControls.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.VALTIME, Me.cbxValTime)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.BYPASS_REG, Me.cbxBypass)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOCKT, Me.cbxLockt)


        ' For Si5319 only the single clock-select pin combo is bound and shown; the other branch
        ' binds the full register set and the separate CS pin combo.
        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then
            Me.cbxPriorityClock1.ControlVisible = False
            Me.cbxPriorityClock2.ControlVisible = False
            Me.cbxFosRefSel.ControlVisible = False
            Me.cbxFosEn.Visible = False
            Me.cbxFosThr.ControlVisible = False
            Me.cbxClkin1rate.ControlVisible = False
            Me.cbxClkin2rate.ControlVisible = False
            Me.cbxPinPolarity.ControlVisible = False
            Me.cbxInputClockSwitch.Visible = False
            Me.gbxAutoControl.Visible = False
            Me.gbxFos.Visible = False
            Me.gbxManualClock.Visible = False
            Me.cbxClockSelectSi5319.ControlVisible = True
            ' The pin name is "cs_ca_" followed by the letter frmMain.GetLetter gives for the
            ' current device index, the same name the handlers and UpdateControlPin build.
            frmMain._glue(frmMain._curr).LoadControlPin("cs_ca_" & frmMain.GetLetter(frmMain._curr), Me.cbxClockSelectSi5319)
        Else
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CKSEL_REG, Me.cbxActiveClock)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CK_PRIOR1, Me.cbxPriorityClock1)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CK_PRIOR2, Me.cbxPriorityClock2)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.AUTOSEL_REG, Me.cbxInputClockSwitch)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CKSEL_PIN, Me.cbxManualClockSelection)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOSREFSEL, Me.cbxFosRefSel)
            ' FOS_EN is the only setting here loaded with frmMain's tooltip as an extra argument.
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS_EN, Me.cbxFosEn, frmMain.ToolTip)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS_THR, Me.cbxFosThr)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CLKIN1RATE, Me.cbxClkin1rate)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CLKIN2RATE, Me.cbxClkin2rate)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CK_ACTV_POL, Me.cbxPinPolarity)
            frmMain._glue(frmMain._curr).LoadControlPin("cs_ca_" & frmMain.GetLetter(frmMain._curr), Me.cbxCkselPin)

            Me.cbxPriorityClock1.ControlVisible = True
            Me.cbxPriorityClock2.ControlVisible = True
            Me.cbxFosRefSel.ControlVisible = True
            Me.cbxFosEn.Visible = True
            Me.cbxFosThr.ControlVisible = True
            Me.cbxClkin1rate.ControlVisible = True
            Me.cbxClkin2rate.ControlVisible = True
            Me.cbxPinPolarity.ControlVisible = True
            Me.cbxCkselPin.ControlText = Me.cbxCkselPin.ControlText & " pin"
            Me.cbxInputClockSwitch.Visible = True
            Me.gbxAutoControl.Visible = True
            Me.gbxFos.Visible = True
            Me.gbxManualClock.Visible = True
            Me.cbxClockSelectSi5319.ControlVisible = False
            Me.cbxFosEn.Text = "Global " + Me.cbxFosEn.Text
        End If


    End Sub

    ''' <summary>
    ''' Only this handler, the two pin handlers, the CS enable step of the manual clock selection
    ''' handler and the refresh methods look at allowUpdate. The plain setting handlers below write
    ''' even while a refresh is setting their index.
    ''' </summary>
    Private Sub cbxInputClockSwitch_Selected_Index_Changed() Handles cbxInputClockSwitch.Selected_Index_Changed
        ' The switch combo is hidden and never bound for Si5319, so events from it are ignored for
        ' that chip.
        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then Exit Sub

        If frmMain._glue(frmMain._curr).allowUpdate = True Then
            Try
                frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.AUTOSEL_REG, Me.cbxInputClockSwitch.SelectedIndex, True)
                ' The enable flag comes from reading AUTOSEL_REG back after the write, not from
                ' the selected index, so it follows the value the glue holds: a read-back of 0
                ' passes True, any other value passes False.
                frmMain._glue(frmMain._curr).SetCSOutputEnableBits(frmMain.GetLetter(frmMain._curr), frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.AUTOSEL_REG, True) = 0)
                ' The CS pin combo can only be edited when autoselect is manual; the pin refresh
                ' that follows then fills it from the device only in that case.
                Me.cbxCkselPin.Enabled = frmMain._glue(frmMain._curr).IsAutoselSetToManual
                UpdateControlPin("cs_ca_" & frmMain.GetLetter(frmMain._curr))


            Catch ex As Exception
                ' A failure in any of the four steps above is reported in one message and the
                ' remaining steps are skipped.
                frmMain.MakeMsgBox("Cannot update AUTOSEL_REG.", ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Acts only for Si5319 and only outside a refresh; the CS output enable bits are set before
    ''' the pin value is written.
    ''' </summary>
    Private Sub cbxClockSelectSi5319_SelectedIndexChanged() Handles cbxClockSelectSi5319.SelectedIndexChanged
        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then
            If frmMain._glue(frmMain._curr).allowUpdate = True Then
                frmMain._glue(frmMain._curr).SetCSOutputEnableBits(frmMain.GetLetter(frmMain._curr), True)
                frmMain._glue(frmMain._curr).WriteSettingPin("cs_ca_" & frmMain.GetLetter(frmMain._curr), cbxClockSelectSi5319.SelectedString, False)
            End If
        End If
    End Sub

    Private Sub cbxCkselPin_SelectedIndexChanged() Handles cbxCkselPin.SelectedIndexChanged
        If frmMain._glue(frmMain._curr).allowUpdate = False Then Exit Sub
        ' Only Si5368, Si5366 and Si5374 write the pin here; other chip types ignore changes to
        ' this combo.
        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368 Or _
            frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5366 Or _
            frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5374 Then
            frmMain._glue(frmMain._curr).SetCSOutputEnableBits(frmMain.GetLetter(frmMain._curr), True)
            frmMain._glue(frmMain._curr).WriteSettingPin("cs_ca_" & frmMain.GetLetter(frmMain._curr), cbxCkselPin.SelectedString, False)
        End If
    End Sub

    ''' <summary>
    ''' The selected index is written as the setting value as it stands, and UpdateControl maps the
    ''' value back to the same index, so the combo's item order must match the setting's encoding.
    ''' </summary>
    Private Sub cbxClkin1rate_Selected_Index_Changed() Handles cbxClkin1rate.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CLKIN1RATE, Me.cbxClkin1rate.SelectedIndex, False)
    End Sub

    Private Sub cbxClkin2rate_Selected_Index_Changed() Handles cbxClkin2rate.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CLKIN2RATE, Me.cbxClkin2rate.SelectedIndex, False)
    End Sub

    Private Sub cbxActiveClock_Selected_Index_Changed() Handles cbxActiveClock.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CKSEL_REG, Me.cbxActiveClock.SelectedIndex, False)
    End Sub

    Private Sub cbxPinPolarity_Selected_Index_Changed() Handles cbxPinPolarity.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CK_ACTV_POL, Me.cbxPinPolarity.SelectedIndex, False)
    End Sub

    Private Sub cbxManualClockSelection_Selected_Index_Changed() Handles cbxManualClockSelection.Selected_Index_Changed
        ' The setting write runs even during a refresh, but the CS enable step does not; index 1
        ' enables the CS outputs and every other index disables them.
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CKSEL_PIN, Me.cbxManualClockSelection.SelectedIndex, False)
        If frmMain._glue(frmMain._curr).allowUpdate = True Then frmMain._glue(frmMain._curr).SetCSOutputEnableBits(frmMain.GetLetter(frmMain._curr), (Me.cbxManualClockSelection.SelectedIndex = 1))
    End Sub

    Private Sub cbxValTime_Selected_Index_Changed() Handles cbxValTime.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.VALTIME, Me.cbxValTime.SelectedIndex, False)
    End Sub

    Private Sub cbxLockt_Selected_Index_Changed() Handles cbxLockt.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOCKT, Me.cbxLockt.SelectedIndex, False)
    End Sub
    Private Sub cbxFosThr_Selected_Index_Changed() Handles cbxFosThr.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS_THR, Me.cbxFosThr.SelectedIndex, False)
    End Sub

    Private Sub cbxFosEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFosEn.CheckedChanged
        ' The check box maps to 1 when checked and 0 when not; UpdateControl checks it only for a
        ' value of exactly 1.
        Dim setting As Integer = 0
        If (Me.cbxFosEn.Checked) Then setting = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS_EN, setting, False)
    End Sub
    Private Sub cbxFosRefSel_Selected_Index_Changed() Handles cbxFosRefSel.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOSREFSEL, Me.cbxFosRefSel.SelectedIndex, False)
    End Sub
    Private Sub cbxPriorityClock1_Selected_Index_Changed() Handles cbxPriorityClock1.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CK_PRIOR1, Me.cbxPriorityClock1.SelectedIndex, False)
    End Sub

    Private Sub cbxPriorityClock2_Selected_Index_Changed() Handles cbxPriorityClock2.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CK_PRIOR2, Me.cbxPriorityClock2.SelectedIndex, False)
    End Sub

    Private Sub cbxBypass_Selected_Index_Changed() Handles cbxBypass.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.BYPASS_REG, Me.cbxBypass.SelectedIndex, False)

    End Sub
    ''' <summary>
    ''' The pin is refreshed before AUTOSEL_REG, and the Si5319 branch skips the settings that were
    ''' never bound for that chip in the constructor.
    ''' </summary>
    Sub UpdateAllControls() Implements ISettingControl.UpdateAllControls
        Me.UpdateControl(PrecisionClockSettingType.VALTIME)
        Me.UpdateControl(PrecisionClockSettingType.BYPASS_REG)
        Me.UpdateControlPin("cs_ca_" & frmMain.GetLetter(frmMain._curr))
        Me.UpdateControl(PrecisionClockSettingType.LOCKT)
        If frmMain._glue(frmMain._curr).CurrentChipType <> PrecisionClock.ChipTypeOption.Si5319 Then
            Me.UpdateControl(PrecisionClockSettingType.CKSEL_REG)
            Me.UpdateControl(PrecisionClockSettingType.CK_PRIOR1)
            Me.UpdateControl(PrecisionClockSettingType.CK_PRIOR2)
            Me.UpdateControl(PrecisionClockSettingType.AUTOSEL_REG)
            Me.UpdateControl(PrecisionClockSettingType.CKSEL_PIN)
            Me.UpdateControl(PrecisionClockSettingType.CK_ACTV_POL)
            Me.UpdateControl(PrecisionClockSettingType.FOSREFSEL)
            Me.UpdateControl(PrecisionClockSettingType.FOS_EN)
            Me.UpdateControl(PrecisionClockSettingType.FOS_THR)
            Me.UpdateControl(PrecisionClockSettingType.CLKIN1RATE)
            Me.UpdateControl(PrecisionClockSettingType.CLKIN2RATE)
        End If
    End Sub

    ''' <summary>
    ''' Sets the pin combos from the device with allowUpdate cleared, so their change handlers do
    ''' not write the value straight back.
    ''' </summary>
    Private Sub UpdateControlPin(ByVal settingType As String)
        frmMain._glue(frmMain._curr).allowUpdate = False

        ' The lowered name is only tested for the "cs_ca" substring; the read itself rebuilds the
        ' pin name from the current device letter.
        settingType = settingType.ToLower

        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then
            ' For Si5319 the pin is read whatever name was passed in.
            cbxClockSelectSi5319.SelectedString = frmMain._glue(frmMain._curr).ReadSettingPin("cs_ca_" & frmMain.GetLetter(frmMain._curr), True)

        ElseIf settingType.IndexOf("cs_ca") > -1 Then
            If frmMain._glue(frmMain._curr).IsAutoselSetToManual = True Then
                ' When autoselect is not manual the CS pin combo keeps its previous selection.
                cbxCkselPin.SelectedString = frmMain._glue(frmMain._curr).ReadSettingPin("cs_ca_" & frmMain.GetLetter(frmMain._curr), True)
            End If
        Else
            ' Any pin name without "cs_ca" is reported rather than read.
            frmMain.MakeMsgBox("The control " + settingType + " is not available on the Input Clocks tab.")
        End If
        ' Handlers that run while this method clears the flag, such as the switch handler that
        ' calls it, see it set again on return.
        frmMain._glue(frmMain._curr).allowUpdate = True
    End Sub
    ''' <summary>
    ''' Reads one setting and shows it in its control, with allowUpdate cleared so the guarded
    ''' handlers do not react to the index change.
    ''' </summary>
    Private Sub UpdateControl(ByVal settingType As PrecisionClockSettingType)
        Dim setting As Int32
        frmMain._glue(frmMain._curr).allowUpdate = False

        ' The value read is used directly as the combo index, for example a CK_PRIOR1 value of 2
        ' selects the third item of cbxPriorityClock1.
        setting = frmMain._glue(frmMain._curr).ReadSetting(settingType, True)

        Select Case settingType

            Case PrecisionClockSettingType.BYPASS_REG

                Me.cbxBypass.SelectedIndex = setting
            Case PrecisionClockSettingType.CK_PRIOR1

                Me.cbxPriorityClock1.SelectedIndex = setting
            Case PrecisionClockSettingType.CK_PRIOR2

                Me.cbxPriorityClock2.SelectedIndex = setting
            Case PrecisionClockSettingType.AUTOSEL_REG

                Me.cbxInputClockSwitch.SelectedIndex = setting

                ' The switch handler is suppressed during refresh, so the CS enable bits and pin
                ' combo state it would set are set here instead, with the same rule that 0
                ' enables.
                frmMain._glue(frmMain._curr).SetCSOutputEnableBits(frmMain.GetLetter(frmMain._curr), (setting = 0))

                Me.cbxCkselPin.Enabled = frmMain._glue(frmMain._curr).IsAutoselSetToManual
            Case PrecisionClockSettingType.FOSREFSEL

                Me.cbxFosRefSel.SelectedIndex = setting

            Case PrecisionClockSettingType.FOS_EN

                ' Any value other than 1, including unexpected ones, shows as unchecked.
                Me.cbxFosEn.Checked = (setting = 1)

            Case PrecisionClockSettingType.FOS_THR

                Me.cbxFosThr.SelectedIndex = setting

            Case PrecisionClockSettingType.VALTIME

                Me.cbxValTime.SelectedIndex = setting

            Case PrecisionClockSettingType.LOCKT

                Me.cbxLockt.SelectedIndex = setting

            Case PrecisionClockSettingType.CKSEL_PIN

                Me.cbxManualClockSelection.SelectedIndex = setting

            Case PrecisionClockSettingType.CK_ACTV_POL

                Me.cbxPinPolarity.SelectedIndex = setting

            Case PrecisionClockSettingType.CKSEL_REG

                Me.cbxActiveClock.SelectedIndex = setting
            Case PrecisionClockSettingType.CLKIN1RATE

                Me.cbxClkin1rate.SelectedIndex = setting

            Case PrecisionClockSettingType.CLKIN2RATE

                Me.cbxClkin2rate.SelectedIndex = setting
            Case Else
                ' Setting types not shown on this tab are reported instead of being silently
                ' ignored.
                frmMain.MakeMsgBox("The type " & settingType.ToString & " is not available on the Input Clocks tab.")
        End Select
        ' Restoring the flag here lets user edits made after the refresh reach the guarded
        ' handlers again.
        frmMain._glue(frmMain._curr).allowUpdate = True
    End Sub

End Class
