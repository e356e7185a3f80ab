' Drives the first steps of an inexact frequency-planning wizard: picking the chip, setting how
' many input and output clocks there are, checking the main clock frequencies, and choosing which
' panel comes next. The ChipType setter must run before the form loads. Load reads _chipType for
' the title and the count controls, and reads _allowInexact to decide whether cbxForceInexact is
' shown. btnNextConfiguration_Click checks CKIN1 and CKOUT1, passes those frequencies to the ratio
' controls, and shows only the controls that match the chosen counts and the FSYNC choice. It then
' goes to the search-refinement panel, the outputs panel or the inputs panel. btnNextInputs_Click
' checks every input ratio before moving on to the outputs panel.
Imports ChipConfiguration
Imports FrequencyPlannerInternals

Partial Public Class frmFrequencyPlannerInexact2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the label text even though the ChipType setter hides lblPartNumber, so the caller
    ''' still gets whatever text the label holds.
    ''' </summary>
    Public ReadOnly Property PartNumber() As String
        Get
            ' Assigning to the property name sets the Get's return value, the same way Return does
            ' in the other getters.
            PartNumber = lblPartNumber.Text
        End Get
    End Property
    Public ReadOnly Property CountOutput() As Integer
        Get
            ' NumericUpDown.Value is a Decimal, so CInt converts it. The spinners only move in
            ' whole steps, so no rounding happens in practice.
            Return CInt(nudCountOutput.Value)
        End Get
    End Property
    Public ReadOnly Property CountInput() As Integer
        Get
            Return CInt(nudCountInput.Value)
        End Get
    End Property
    ''' <summary>
    ''' Returns the stored _planAnswer field unchanged. Nothing in these getters builds or copies a
    ''' plan.
    ''' </summary>
    Public ReadOnly Property PlanAnswer() As FrequencyPlanner.FrequencyPlanValuesM
        Get
            PlanAnswer = _planAnswer
        End Get
    End Property
    Public ReadOnly Property UseFsync() As Boolean
        Get
            ' Reads the live checkbox state. The ChipType setter clears it for every listed chip,
            ' and cbxForceInexact_CheckedChanged can change it for Si5366.
            UseFsync = cbxEnableFSYNC.Checked
        End Get
    End Property
    Public ReadOnly Property PlanAnswerBW() As FrequencyPlanner.LoopBandwidthValues
        Get
            Return _planAnswerBW
        End Get
    End Property

    ''' <summary>
    ''' Load and both Next handlers reset this to an empty string, so an earlier run's details never
    ''' carry over into a new pass through the wizard.
    ''' </summary>
    Public ReadOnly Property InexactModeDetailsString() As String
        Get
            Return _inexactModeDetails
        End Get
    End Property

    ''' <summary>
    ''' Set-only: sets the count limits, the FSYNC checkbox and which ratio controls are visible for
    ''' the chosen chip. In every case Maximum is set before Value, because NumericUpDown rejects a
    ''' Value above its current Maximum. Setting Value 5 while the old Maximum was 2 would throw.
    ''' </summary>
    Public WriteOnly Property ChipType() As PrecisionClock.ChipTypeOption
        Set(ByVal value As PrecisionClock.ChipTypeOption)
            ' Cleared first so only the cases that set it to True allow inexact mode. Si5351 and
            ' Si5365 leave it False, which later hides cbxForceInexact.
            _allowInexact = False
            ' A chip type not listed here leaves every control as it was, but it still hides the
            ' label and is stored in _chipType below.
            Select Case value
                ' One input and one output, so every extra ratio control for clocks 2 to 5 is
                ' hidden.
                Case PrecisionClock.ChipTypeOption.Si5319
                    _allowInexact = True
                    nudCountInput.Maximum = 1
                    nudCountOutput.Maximum = 1
                    nudCountInput.Value = 1
                    nudCountOutput.Value = 1
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = False
                    CtlRatioIn3.RatioVisible = False
                    CtlRatioIn4.RatioVisible = False
                    CtlRatioOut2.RatioVisible = False
                    CtlRatioOut3.RatioVisible = False
                    CtlRatioOut4.RatioVisible = False
                    CtlRatioOut5.RatioVisible = False
                ' Two-clock chips (Si5338, Si5351, Si5352, Si5356, Si5368) share this layout:
                ' counts fixed at 2 and only the clock-2 ratio controls shown. They differ only in
                ' whether inexact mode is allowed.
                Case PrecisionClock.ChipTypeOption.Si5338
                    _allowInexact = True
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = False
                    CtlRatioIn4.RatioVisible = False
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = False
                    CtlRatioOut4.RatioVisible = False
                    CtlRatioOut5.RatioVisible = False
                Case PrecisionClock.ChipTypeOption.Si5351
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = False
                    CtlRatioIn4.RatioVisible = False
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = False
                    CtlRatioOut4.RatioVisible = False
                    CtlRatioOut5.RatioVisible = False
                Case PrecisionClock.ChipTypeOption.Si5352
                    _allowInexact = True
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = False
                    CtlRatioIn4.RatioVisible = False
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = False
                    CtlRatioOut4.RatioVisible = False
                    CtlRatioOut5.RatioVisible = False
                Case PrecisionClock.ChipTypeOption.Si5356
                    _allowInexact = True
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = False
                    CtlRatioIn4.RatioVisible = False
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = False
                    CtlRatioOut4.RatioVisible = False
                    CtlRatioOut5.RatioVisible = False
                Case PrecisionClock.ChipTypeOption.Si5368
                    _allowInexact = True
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = False
                    CtlRatioIn4.RatioVisible = False
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = False
                    CtlRatioOut4.RatioVisible = False
                    CtlRatioOut5.RatioVisible = False
                ' Four inputs and five outputs with every ratio control shown. This case does not
                ' set _allowInexact, so inexact mode stays off.
                Case PrecisionClock.ChipTypeOption.Si5365
                    nudCountInput.Maximum = 4
                    nudCountOutput.Maximum = 5
                    nudCountInput.Value = 4
                    nudCountOutput.Value = 5
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = True
                    CtlRatioIn4.RatioVisible = True
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = True
                    CtlRatioOut4.RatioVisible = True
                    CtlRatioOut5.RatioVisible = True
                ' The only case that makes the FSYNC checkbox visible. It still starts unchecked.
                Case PrecisionClock.ChipTypeOption.Si5366
                    _allowInexact = True
                    nudCountInput.Maximum = 4
                    nudCountOutput.Maximum = 5
                    nudCountInput.Value = 4
                    nudCountOutput.Value = 5
                    cbxEnableFSYNC.Visible = True
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = True
                    CtlRatioIn4.RatioVisible = True
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = True
                    CtlRatioOut4.RatioVisible = True
                    CtlRatioOut5.RatioVisible = True
                Case PrecisionClock.ChipTypeOption.Si5367
                    _allowInexact = True
                    nudCountInput.Maximum = 4
                    nudCountOutput.Maximum = 5
                    nudCountInput.Value = 4
                    nudCountOutput.Value = 5
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                    CtlRatioIn2.RatioVisible = True
                    CtlRatioIn3.RatioVisible = True
                    CtlRatioIn4.RatioVisible = True
                    CtlRatioOut2.RatioVisible = True
                    CtlRatioOut3.RatioVisible = True
                    CtlRatioOut4.RatioVisible = True
                    CtlRatioOut5.RatioVisible = True
            End Select
            lblPartNumber.Visible = False
            ' Stored last. Load, the checkbox handlers and the Next buttons all branch on this
            ' value.
            _chipType = value
        End Set
    End Property
    ''' <summary>
    ''' Runs after ChipType has been set. It hides controls this wizard does not use, puts the chip
    ''' name in the title, and gives every ratio control the CKIN1 frequency as a starting point.
    ''' </summary>
    Private Sub frmFrequencyPlanner_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        cbxXaXbFreqRange.Visible = False
        lblXaXbFreq.Visible = False
        Me.Text = FORM_TITLE & " for " & _chipType.ToString()
        cbxEnableUniqueFosc.Visible = False
        ' Binds the two rate controls to channels 3 and 4. They are configured later, separately
        ' from the ratio controls.
        ckinrate3.SetChannel(3)
        ckinrate4.SetChannel(4)

        'Set all class instances to the same frequency
        Dim ckinLoaded As Double = ctlFreqs.InputFrequencyHz
        CtlRatioIn2.InputFrequencyHz = ckinLoaded
        CtlRatioIn3.InputFrequencyHz = ckinLoaded
        CtlRatioIn4.InputFrequencyHz = ckinLoaded
        CtlRatioOut2.InputFrequencyHz = ckinLoaded
        CtlRatioOut3.InputFrequencyHz = ckinLoaded
        CtlRatioOut4.InputFrequencyHz = ckinLoaded
        CtlRatioOut5.InputFrequencyHz = ckinLoaded
        ' CLng rounds to the nearest whole hertz using banker's rounding. For example, 1000.5
        ' becomes 1000 and 1001.5 becomes 1002.
        CtlNCLSFsyncWithMath1.CKOUT2 = CLng(ckinLoaded)
        ' The Si5319 is limited to one input and one output, so its count spinners and their
        ' labels are hidden, not just capped.
        If _chipType = PrecisionClock.ChipTypeOption.Si5319 Then
            nudCountInput.Visible = False
            nudCountOutput.Visible = False
            lblCountInput.Visible = False
            lblCountOutput.Visible = False
        Else
            nudCountInput.Visible = True
            nudCountOutput.Visible = True
            lblCountInput.Visible = True
            lblCountOutput.Visible = True
        End If
        _inexactModeDetails = ""
        ' Clears the flag marking entry from the rate controls, so each load starts from the
        ' configuration panel state.
        _cameFromCkinrate = False
        ' Shown only when the ChipType setter allowed inexact mode for this chip.
        cbxForceInexact.Visible = _allowInexact
        MakePanelVisible(PanelOption.Configuration)
    End Sub



    ''' <summary>
    ''' With FSYNC on, the fifth output ratio control is relabelled to derive FS_OUT from CKOUT2.
    ''' For Si5366 and Si5367 the counts are pinned at 4 and 5 and locked. Turning FSYNC off
    ''' restores the labels and unlocks the spinners but leaves the pinned counts in place.
    ''' </summary>
    Private Sub cbxEnableFSYNC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxEnableFSYNC.CheckedChanged
        If cbxEnableFSYNC.Checked Then
            CtlRatioOut5.InputName = "CKOUT2"
            CtlRatioOut5.OutputName = "FS_OUT"
            If _chipType = PrecisionClock.ChipTypeOption.Si5366 Or _
                _chipType = PrecisionClock.ChipTypeOption.Si5367 Then
                nudCountInput.Value = 4
                nudCountOutput.Value = 5
                nudCountInput.Enabled = False
                nudCountOutput.Enabled = False
            End If
        Else
            CtlRatioOut5.InputName = "CKOUT1"
            CtlRatioOut5.OutputName = "CKOUT5"
            nudCountInput.Enabled = True
            nudCountOutput.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' For Si5366 only, forcing inexact disables and unchecks FSYNC. Clearing the box enables FSYNC
    ''' and also checks it, which fires cbxEnableFSYNC_CheckedChanged and pins the counts to 4 and
    ''' 5.
    ''' </summary>
    Private Sub cbxForceInexact_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxForceInexact.CheckedChanged
        If _chipType = PrecisionClock.ChipTypeOption.Si5366 Then
            cbxEnableFSYNC.Enabled = Not cbxForceInexact.Checked
            cbxEnableFSYNC.Checked = Not cbxForceInexact.Checked
        End If
    End Sub

    ''' <summary>
    ''' Leaves the configuration panel. It checks CKIN1 and then CKOUT1, stopping at the first
    ''' failure before any control is changed. It then loads frequencies into the ratio controls,
    ''' shows controls by count, and picks the next panel.
    ''' </summary>
    Private Sub btnNextConfiguration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextConfiguration.Click
        _inexactModeDetails = ""
        Dim errors As String = ""
        ' HandleError adds the result for clock 1 to the errors string. The final True marks it as
        ' an input check, matching the False used for the output check below.
        errors = HandleError(errors, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CLng(ctlFreqs.InputFrequencyHz)), 1, True)
        If errors.Length > 0 Then
            MsgBox("Input Clock Error: " & errors)
            Exit Sub
        End If
        ' errors is still empty here because a failed input check has already returned, so any
        ' text now comes only from the output check.
        errors = HandleError(errors, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, CLng(ctlFreqs.OutputFrequencyHz)), 1, False)
        If errors.Length > 0 Then
            MsgBox("Output Clock Error: " & errors)
            Exit Sub
        End If

        ' Unlike Load, the output ratio controls now start from the CKOUT1 frequency and the input
        ' ratio controls from CKIN1.
        Dim ckinLoaded As Double = ctlFreqs.InputFrequencyHz
        CtlRatioIn2.InputFrequencyHz = ckinLoaded
        CtlRatioIn3.InputFrequencyHz = ckinLoaded
        CtlRatioIn4.InputFrequencyHz = ckinLoaded
        CtlRatioOut2.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        CtlRatioOut3.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        CtlRatioOut4.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        CtlRatioOut5.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        CtlNCLSFsyncWithMath1.CKOUT2 = CLng(ctlFreqs.OutputFrequencyHz)
        ' Only the Si5319 gets the note instead of the input-clock directions, because it has no
        ' second input.
        lblSi5319Note.Visible = _chipType = PrecisionClock.ChipTypeOption.Si5319
        lblInputClocksDirections.Visible = Not (_chipType = PrecisionClock.ChipTypeOption.Si5319)
        ' Hidden by default. The FSYNC block below shows it again when FSYNC is checked.
        CtlNCLSFsyncWithMath1.EquationVisible = False


        ' The input count sets which input ratio controls and N3 equation controls are visible.
        ' With 3 inputs, for example, CKIN2 and CKIN3 ratios plus N32 and N33 are shown and the
        ' fourth set is hidden. The maximum is 4, so no other values occur.
        If nudCountInput.Value = 1 Then
            lblInputClocksDirections.Text = "There are no other input clocks to configure. Change the number of input clocks in the Configuation window to add more signals. Or click Next to continue configuring the output clocks."
            CtlRatioIn2.RatioVisible = False
            CtlRatioIn3.RatioVisible = False
            CtlRatioIn4.RatioVisible = False

            lblN3Directions.Text = "There are no other input clocks to configure. Change the number of input clocks in the Configuation window to add more signals. Or click Next to continue configuring the output clocks."
            CtlN32.EquationVisible = False
            CtlN33.EquationVisible = False
            CtlN34.EquationVisible = False
            lblHintRatio2.Visible = False
        ElseIf nudCountInput.Value = 2 Then
            lblInputClocksDirections.Text = "Enter the ratio for each input clock."
            CtlRatioIn2.RatioVisible = True
            CtlRatioIn3.RatioVisible = False
            CtlRatioIn4.RatioVisible = False

            lblN3Directions.Text = "Enter the other N3 values based on the calculated f3. N31 has already been calculated in previous steps."
            CtlN32.EquationVisible = True
            CtlN33.EquationVisible = False
            CtlN34.EquationVisible = False
            lblHintRatio2.Visible = True
        ElseIf nudCountInput.Value = 3 Then
            lblInputClocksDirections.Text = "Enter the ratio for each input clock."
            CtlRatioIn2.RatioVisible = True
            CtlRatioIn3.RatioVisible = True
            CtlRatioIn4.RatioVisible = False

            lblN3Directions.Text = "Enter the other N3 values based on the calculated f3. N31 has already been calculated in previous steps."
            CtlN32.EquationVisible = True
            CtlN33.EquationVisible = True
            CtlN34.EquationVisible = False
            lblHintRatio2.Visible = True
        ElseIf nudCountInput.Value = 4 Then
            lblInputClocksDirections.Text = "Enter the ratio for each input clock."
            CtlRatioIn2.RatioVisible = True
            CtlRatioIn3.RatioVisible = True
            CtlRatioIn4.RatioVisible = True

            lblN3Directions.Text = "Enter the other N3 values based on the calculated f3. N31 has already been calculated in previous steps."
            CtlN32.EquationVisible = True
            CtlN33.EquationVisible = True
            CtlN34.EquationVisible = True
            lblHintRatio2.Visible = True
        End If

        ' The same pattern for outputs: a count of n shows ratio and NC_LS controls for outputs 2
        ' through n. A count of 1 hides them all and swaps in the "no other outputs" text.
        If nudCountOutput.Value = 1 Then
            lblOutputClocksDirections.Text = "There are no other output clocks to configure. Change the number of output clocks in the Configuration window to add more signals. Or click Next to continue with the wizard."
            CtlRatioOut2.RatioVisible = False
            CtlRatioOut3.RatioVisible = False
            CtlRatioOut4.RatioVisible = False
            CtlRatioOut5.RatioVisible = False

            lblNCLSDirections.Text = "There are no other output clocks to configure. Change the number of output clocks in the Configuration window to add more signals. Or click Next to continue with the wizard."
            CtlNC2LS.EquationVisible = False
            CtlNC3LS.EquationVisible = False
            CtlNC4LS.EquationVisible = False
            CtlNC5LS.EquationVisible = False
            lblHintRatio.Visible = False

        ElseIf nudCountOutput.Value = 2 Then
            lblOutputClocksDirections.Text = "Enter the ratio for each output clock."
            CtlRatioOut2.RatioVisible = True
            CtlRatioOut3.RatioVisible = False
            CtlRatioOut4.RatioVisible = False
            CtlRatioOut5.RatioVisible = False

            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = False
            CtlNC4LS.EquationVisible = False
            CtlNC5LS.EquationVisible = False
            lblHintRatio.Visible = True
        ElseIf nudCountOutput.Value = 3 Then
            lblOutputClocksDirections.Text = "Enter the ratio for each output clock."
            CtlRatioOut2.RatioVisible = True
            CtlRatioOut3.RatioVisible = True
            CtlRatioOut4.RatioVisible = False
            CtlRatioOut5.RatioVisible = False

            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = True
            CtlNC4LS.EquationVisible = False
            CtlNC5LS.EquationVisible = False
            lblHintRatio.Visible = True
        ElseIf nudCountOutput.Value = 4 Then
            lblOutputClocksDirections.Text = "Enter the ratio for each output clock."
            CtlRatioOut2.RatioVisible = True
            CtlRatioOut3.RatioVisible = True
            CtlRatioOut4.RatioVisible = True
            CtlRatioOut5.RatioVisible = False

            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = True
            CtlNC4LS.EquationVisible = True
            CtlNC5LS.EquationVisible = False
            lblHintRatio.Visible = True
        ElseIf nudCountOutput.Value = 5 Then
            lblOutputClocksDirections.Text = "Enter the ratio for each output clock."
            CtlRatioOut2.RatioVisible = True
            CtlRatioOut3.RatioVisible = True
            CtlRatioOut4.RatioVisible = True
            CtlRatioOut5.RatioVisible = True

            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = True
            CtlNC4LS.EquationVisible = True
            CtlNC5LS.EquationVisible = True
            lblHintRatio.Visible = True
        End If

        ' FSYNC overrides the count-based input layout. Only the CKIN2 ratio stays visible, and
        ' the fifth output ratio is replaced by the FSYNC equation. The N3 and NC_LS controls keep
        ' their count-based visibility.
        If cbxEnableFSYNC.Checked Then
            lblInputClocksDirections.Text = "Enter the ratio for CKIN2. CKIN3 and CKIN4 are configured later using CLKIN3RATE and CLKIN4RATE."
            CtlRatioIn2.RatioVisible = True
            CtlRatioIn3.RatioVisible = False
            CtlRatioIn4.RatioVisible = False
            CtlNCLSFsyncWithMath1.EquationVisible = True
            CtlRatioOut5.RatioVisible = False
        End If
        ' Records the input count and its maximum as they stand when leaving the configuration
        ' panel.
        _originalInputCount = CInt(nudCountInput.Value)
        _originalInputMax = CInt(nudCountInput.Maximum)
        'now set up the search refinements for the inexact mode
        If cbxForceInexact.Checked Then
            Dim strF3MaxText As String, strF3LimitText As String
            ' Built for the current chip only to read its F3_MAX limit.
            Dim testRange As New FrequencyPlanner.Range(_chipType)
            ' nudMinimumF3 works in kHz, and its ceiling is the lower of CKIN1 and F3_MAX. For
            ' example, a 10,000,000 Hz input below F3_MAX gives a maximum of 10000 and the
            ' "(CLKIN)" tag.
            If ctlFreqs.InputFrequencyHz < testRange.F3_MAX Then 'Max range is the input frequency
                nudMinimumF3.Maximum = CDec(ctlFreqs.InputFrequencyHz / 1000)
                strF3LimitText = "(CLKIN)"
            Else 'clkin is above F3 Max, so use that are the limit
                nudMinimumF3.Maximum = CDec(testRange.F3_MAX / 1000)
                strF3LimitText = "(f3 Max)"
            End If
            ' Ceilings under 1000 kHz are shown in KHz; larger ones are divided by 1000 and shown
            ' in MHz. For example, 10000 becomes 10 MHz.
            If (nudMinimumF3.Maximum < 1000) Then
                strF3MaxText = FormatNumber(nudMinimumF3.Maximum, , , , ) & "KHz "
            Else
                strF3MaxText = FormatNumber(nudMinimumF3.Maximum / 1000, , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "MHz "
            End If
            minf3_range.Text = "Range: 2KHz - " & strF3MaxText & strF3LimitText
            ' The minimum f3 defaults to 16 kHz, or to the input frequency when the input is
            ' slower. An 8000 Hz input gives a value of 8 and a limit of 8000 Hz. The limit is
            ' assigned through the type name, so it is a shared setting used by
            ' FrequencyPlanInexact beyond this form.
            If ctlFreqs.InputFrequencyHz >= 16000 Then
                nudMinimumF3.Value = 16
                FrequencyPlanner.FrequencyPlanInexact.MINIMUM_F3_LIMIT_HZ = 16000
            Else
                nudMinimumF3.Value = CDec(ctlFreqs.InputFrequencyHz / 1000)
                FrequencyPlanner.FrequencyPlanInexact.MINIMUM_F3_LIMIT_HZ = CLng(ctlFreqs.InputFrequencyHz)
            End If
            nudMinimumF3.Enabled = True
            lblSearchDirections.Text = "Using an approximate value for the output clock frequency has been chosen. Enter the search refinements for the inexact mode frequency planning. This will help reduce the number of possible frequency plans."
            ' Forced inexact mode skips the input and output ratio panels and goes straight to the
            ' search refinements.
            MakePanelVisible(PanelOption.SearchRefinements)
        ElseIf _chipType = PrecisionClock.ChipTypeOption.Si5319 Then
            lblOutputClocksDirections.Text = "There are no other output clocks to configure for this device. Click Next to see the results or click Back to re-enter the parameters."
            MakePanelVisible(PanelOption.Outputs)
        Else
            MakePanelVisible(PanelOption.Inputs)
        End If
    End Sub

    ''' <summary>
    ''' Leaves the inputs panel. All four input clocks are checked whatever the input count, so the
    ''' output frequency of a hidden ratio control must also be in range. Every failure is collected
    ''' before one message is shown.
    ''' </summary>
    Private Sub btnNextInputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextInputs.Click
        _inexactModeDetails = ""
        Dim errors As String = ""
        errors = HandleError(errors, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CLng(ctlFreqs.InputFrequencyHz)), 1, True)
        errors = HandleError(errors, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CLng(CtlRatioIn2.OutputFrequencyHz)), 2, True)
        errors = HandleError(errors, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CLng(CtlRatioIn3.OutputFrequencyHz)), 3, True)
        errors = HandleError(errors, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CLng(CtlRatioIn4.OutputFrequencyHz)), 4, True)
        If errors.Length > 0 Then
            MsgBox("Input Clocks Error: " & errors)
            Exit Sub
        End If
        ' Reached only when all four input frequencies passed the range check.
        MakePanelVisible(PanelOption.Outputs)

    End Sub

End Class
