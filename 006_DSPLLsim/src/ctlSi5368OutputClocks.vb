' Shows and edits the output clock settings of the chip held by the currently selected glue
' object, frmMain._glue(frmMain._curr). The constructor pairs each control with a setting type
' through LoadControl and shows or hides controls by chip type. UpdateAllControls then copies
' stored settings into the controls through UpdateControl, and user edits flow back through the
' event handlers into WriteSetting. Skew settings are stored as 8-bit values, shown as signed
' counts in the numeric boxes, and converted to nanoseconds with a phase offset resolution that is
' computed once in the constructor.
#Region " Imports "

Imports System.ComponentModel
Imports System.Windows.Forms

Imports PrecisionClockMgr
Imports ChipConfiguration
Imports FrequencyPlanner

#End Region ' Imports

Public Class ctlSi5368OutputClocks
    Implements ISettingControl

#Region " Constructor "

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblSkew1.Text = ""
        lblSkew2.Text = ""
        ' With no frequency plan answer yet, the resolution label stays blank and
        ' _phaseOffsetResNs keeps its default of zero, so every skew label later reads 0.0000.
        If frmMain._glue(frmMain._curr).planAnswer Is Nothing Then
            lblPhaseOffsetResNs.Text = ""
        Else
            ' Resolution is N1_HS divided by fosc, scaled by 10^9 to turn seconds into nanoseconds
            ' when fosc is in hertz; for example N1_HS = 5 and fosc = 5e9 give 1e-9 s, shown as
            ' 1.0000.
            _phaseOffsetResNs = (frmMain._glue(frmMain._curr).planAnswer.N1_HS * 1.0 / frmMain._glue(frmMain._curr).planAnswer.fosc) * 10 ^ 9
            lblPhaseOffsetResNs.Text = _phaseOffsetResNs.ToString("f4")
        End If

        ' Each LoadControl call pairs a setting type with the control that displays it; the
        ' three-argument form also passes the main form's shared tooltip.
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.SIGNAL_FORMAT1, cbxSignalFormat1)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CMOS_CURRENT_DRIVE, cbxCMOSCurrentDrive)
        cbxCMOSCurrentDrive.ControlText = "CMOS Drive Strength (2.5V/1.8V)"
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.SQ_ICAL, cbxSqIcal, frmMain.ToolTip)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.INT_POL, cbxIntPol)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CKOUT_ALWAYS_ON, cbxCkoutAlwaysOn, frmMain.ToolTip)

        lblNoInc.Visible = False

        ' The Si5319 keeps one hold logic box of its own, bound to HOLD_LOGIC1, and has the second
        ' signal format, both hold logic groups and both skews hidden; SKEW1 and SKEW2 are never
        ' loaded for it.
        If frmMain._glue(frmMain._curr).CurrentChipType = _
             PrecisionClock.ChipTypeOption.Si5319 Then
            cbxSignalFormat2.ControlVisible = False
            gbxHoldLogic.Visible = False
            gbxIndependent.Visible = False
            cbxHLOGSi5319.ControlVisible = True
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.HOLD_LOGIC1, cbxHLOGSi5319)
        Else
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.SIGNAL_FORMAT2, cbxSignalFormat2)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.HOLD_LOGIC1, cbxHoldLogic1)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.HOLD_LOGIC2, cbxHoldLogic2)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.SKEW1, numSkew1)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.SKEW2, numSkew2)
            lblSkew1.Visible = True
            lblSkew2.Visible = True
            cbxSignalFormat2.ControlVisible = True
            cbxHoldLogic1.ControlVisible = True
            cbxHoldLogic2.ControlVisible = True
            numSkew1.Visible = True
            numSkew2.Visible = True
            gbxHoldLogic.Visible = True
            gbxIndependent.Visible = True
            cbxHLOGSi5319.ControlVisible = False
        End If

        ' LOL polarity is loaded and shown only for the Si5368, Si5319 and Si5369; for every other
        ' chip the box is hidden and left unbound.
        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368 Or _
            frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Or _
            frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369 Then
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOL_POL, cbxLOLPol)
            cbxLOLPol.ControlVisible = True
        Else
            cbxLOLPol.ControlVisible = False
        End If

    End Sub

#End Region ' Constructor

#Region " Implements ISettingControl "

    ''' <summary>
    ''' Update all of the controls on this tab with the values from the 
    ''' Control Array in the glue object
    ''' </summary>
    Public Sub UpdateAllControls() Implements ISettingControl.UpdateAllControls

        ' Settings common to every chip come first; the chip tests below match the constructor's,
        ' so only controls that were loaded get refreshed.
        UpdateControl(PrecisionClockSettingType.SIGNAL_FORMAT1)
        UpdateControl(PrecisionClockSettingType.CMOS_CURRENT_DRIVE)
        UpdateControl(PrecisionClockSettingType.SQ_ICAL)
        UpdateControl(PrecisionClockSettingType.INT_POL)
        UpdateControl(PrecisionClockSettingType.CKOUT_ALWAYS_ON)
        UpdateControl(PrecisionClockSettingType.HOLD_LOGIC1)
        If frmMain._glue(frmMain._curr).CurrentChipType <> PrecisionClock.ChipTypeOption.Si5319 Then
            UpdateControl(PrecisionClockSettingType.SIGNAL_FORMAT2)
            UpdateControl(PrecisionClockSettingType.HOLD_LOGIC2)
            UpdateControl(PrecisionClockSettingType.SKEW1)
            UpdateControl(PrecisionClockSettingType.SKEW2)
        End If
        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Or _
            frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368 Or _
            frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369 Then
            UpdateControl(PrecisionClockSettingType.LOL_POL)
        End If

    End Sub

#End Region

#Region " Private functions "

    ''' <summary>
    ''' Updates a single control with a value from the Control Array.  
    ''' Turn off updates on the glue object as the control array values are written to the 
    ''' PLL during these updates.  The control array values are assumed correct and we only
    ''' want to change the PLL if they are changed by the user.
    ''' </summary>
    Private Sub UpdateControl(ByVal settingType As PrecisionClockSettingType)

        ' The skew handlers return early while allowUpdate is False, so setting numSkew1 or
        ' numSkew2 here does not write the value back; the flag is restored after the Select.
        frmMain._glue(frmMain._curr).allowUpdate = False
        ' The returned value is used directly as a combo index or a flag, so it must fall within
        ' the item range of the target control.
        Dim settingValue As Integer = frmMain._glue(frmMain._curr).ReadSetting(settingType, True)
        Select Case settingType

            Case PrecisionClockSettingType.CKOUT_ALWAYS_ON
                ' A check box is checked only for a value of 1; any other value leaves it
                ' unchecked.
                cbxCkoutAlwaysOn.Checked = settingValue = 1

            Case PrecisionClockSettingType.SIGNAL_FORMAT1
                cbxSignalFormat1.SelectedIndex = settingValue

            Case PrecisionClockSettingType.SIGNAL_FORMAT2
                cbxSignalFormat2.SelectedIndex = settingValue

            ' HOLD_LOGIC1 goes to whichever of the two hold logic boxes the constructor made
            ' visible for this chip.
            Case PrecisionClockSettingType.HOLD_LOGIC1
                If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then
                    cbxHLOGSi5319.SelectedIndex = settingValue
                Else
                    cbxHoldLogic1.SelectedIndex = settingValue
                End If

            Case PrecisionClockSettingType.HOLD_LOGIC2
                cbxHoldLogic2.SelectedIndex = settingValue

            Case PrecisionClockSettingType.CMOS_CURRENT_DRIVE
                cbxCMOSCurrentDrive.SelectedIndex = settingValue

            Case PrecisionClockSettingType.SQ_ICAL
                cbxSqIcal.Checked = settingValue = 1

            Case PrecisionClockSettingType.LOL_POL
                cbxLOLPol.SelectedIndex = settingValue

            ' This setting shares cbxLOLPol, the box the Si5367 handler writes it from;
            ' UpdateAllControls never requests this type.
            Case PrecisionClockSettingType.SI5368B_HWLOOP1_INC_DEC_COUNTS_POLARITY
                cbxLOLPol.SelectedIndex = settingValue

            Case PrecisionClockSettingType.INT_POL
                cbxIntPol.SelectedIndex = settingValue

            Case PrecisionClockSettingType.SKEW1
                ' The numeric box gets the raw 8-bit value after FindTwosComplement(True, 8, …),
                ' and the label shows that same converted count times the resolution; for example
                ' a converted count of -3 at 1.0 ns resolution reads -3.0000.
                numSkew1.ControlValue = FineLatency.FindTwosComplement(True, 8, settingValue)
                lblSkew1.Text = ConvertSkewBinary(settingValue)

            Case PrecisionClockSettingType.SKEW2
                numSkew2.ControlValue = FineLatency.FindTwosComplement(True, 8, settingValue)
                lblSkew2.Text = ConvertSkewBinary(settingValue)

            ' Any type that is not handled here is reported to the user instead of being silently
            ' ignored.
            Case Else
                frmMain.MakeMsgBox("The type " & settingType.ToString() & _
                                 " is not available on the Output Clocks tab.")

        End Select
        frmMain._glue(frmMain._curr).allowUpdate = True

    End Sub

    ''' <summary>
    ''' Assigned only in the constructor, so a plan answer that appears later does not change the
    ''' nanosecond values shown on this tab.
    ''' </summary>
    Private _phaseOffsetResNs As Double  ' Phase Offset Resolution in ns

    Private Function ConvertSkew(ByVal twosCompSkew As Integer) As String
        Return (twosCompSkew * _phaseOffsetResNs).ToString("f4")
    End Function

    ''' <summary>
    ''' Callers pass Integer settings, so the value must lie between 0 and 255 or the narrowing to
    ''' Byte throws an overflow; the result is the converted count times _phaseOffsetResNs,
    ''' formatted to four decimals.
    ''' </summary>
    Private Function ConvertSkewBinary(ByVal binarySkew As Byte) As String

        Return (FineLatency.FindTwosComplement(True, 8, binarySkew) * _phaseOffsetResNs).ToString("f4")

    End Function

#End Region ' Private functions

#Region " Control event handler functions "

    ''' <summary>
    ''' Update Phase Offset.  Calculate and update phase change in nanoseconds. 
    ''' </summary>
    Private Sub numSkew1_ControlValueChanged() Handles numSkew1.ControlValueChanged
        ' The numeric value is turned back into its 8-bit stored form with
        ' FindTwosComplement(False, 8, …), and the label is then rebuilt from a fresh ReadSetting,
        ' so it shows what the glue object stored rather than what was typed.
        If frmMain._glue(frmMain._curr).allowUpdate = False Then Exit Sub
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.SKEW1, FineLatency.FindTwosComplement(False, 8, numSkew1.ControlValue), False)
        lblSkew1.Text = ConvertSkewBinary(frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.SKEW1, False))
    End Sub

    ''' <summary>
    ''' Same flow as numSkew1, applied to SKEW2 and its label.
    ''' </summary>
    Private Sub numSkew2_ControlValueChanged() Handles numSkew2.ControlValueChanged
        If frmMain._glue(frmMain._curr).allowUpdate = False Then Exit Sub
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.SKEW2, FineLatency.FindTwosComplement(False, 8, numSkew2.ControlValue), False)
        lblSkew2.Text = ConvertSkewBinary(frmMain._glue(frmMain._curr).ReadSetting(PrecisionClockSettingType.SKEW2, False))
    End Sub

    Private Sub cbxIntPol_Selected_Index_Changed() Handles cbxIntPol.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.INT_POL, cbxIntPol.SelectedIndex, False)
    End Sub

    ''' <summary>
    ''' On the Si5367 this box writes the HWLOOP1 inc/dec counts polarity setting; on any other chip
    ''' it writes LOL_POL.
    ''' </summary>
    Private Sub cbxLolPol_Selected_Index_Changed() Handles cbxLOLPol.Selected_Index_Changed
        If frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5367 Then
            frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.SI5368B_HWLOOP1_INC_DEC_COUNTS_POLARITY, cbxLOLPol.SelectedIndex, False)
        Else
            frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOL_POL, cbxLOLPol.SelectedIndex, False)
        End If
    End Sub

    ''' <summary>
    ''' A checked box is written as 1 and an unchecked one as 0, the same mapping UpdateControl uses
    ''' when reading.
    ''' </summary>
    Private Sub cbxSqIcal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSqIcal.CheckedChanged
        Dim sqIcalVal As Integer = 0
        If cbxSqIcal.Checked = True Then sqIcalVal = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.SQ_ICAL, sqIcalVal, False)
    End Sub

    Private Sub cbxCMOSCurrentDrive_Selected_Index_Changed() _
        Handles cbxCMOSCurrentDrive.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CMOS_CURRENT_DRIVE, cbxCMOSCurrentDrive.SelectedIndex, False)
    End Sub

    Private Sub cbxHoldLogic1_Selected_Index_Changed() Handles cbxHoldLogic1.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.HOLD_LOGIC1, cbxHoldLogic1.SelectedIndex, False)
    End Sub

    ''' <summary>
    ''' Both hold logic boxes write HOLD_LOGIC1; the constructor shows only one of them, depending
    ''' on whether the chip is the Si5319.
    ''' </summary>
    Private Sub cbxHLOGSi5319_Selected_Index_Changed() Handles cbxHLOGSi5319.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.HOLD_LOGIC1, cbxHLOGSi5319.SelectedIndex, False)
    End Sub

    Private Sub cbxHoldLogic2_Selected_Index_Changed() Handles cbxHoldLogic2.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.HOLD_LOGIC2, cbxHoldLogic2.SelectedIndex, False)
    End Sub

    Private Sub cbxSignalFormat1_Selected_Index_Changed() Handles cbxSignalFormat1.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.SIGNAL_FORMAT1, cbxSignalFormat1.SelectedIndex, False)
    End Sub

    Private Sub cbxSignalFormat2_Selected_Index_Changed() Handles cbxSignalFormat2.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.SIGNAL_FORMAT2, cbxSignalFormat2.SelectedIndex, False)
    End Sub

    ''' <summary>
    ''' Written as 1 when checked and 0 otherwise, matching how UpdateControl reads CKOUT_ALWAYS_ON.
    ''' </summary>
    Private Sub cbxCkoutAlwaysOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCkoutAlwaysOn.CheckedChanged
        Dim setValue As Integer = 0
        If cbxCkoutAlwaysOn.Checked Then setValue = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CKOUT_ALWAYS_ON, setValue, False)
    End Sub

#End Region ' Control event handler functions

End Class
