' Drives a wizard dialog that searches for free-run frequency plans for one DSPLL chip type and
' builds a full plan from the one the user picks. The ChipType setter must run first: it fixes the
' clock-count limits, the crystal band choices and the chip used by every range check. The panels
' then run in order: configuration, search refinements, the plan list, the other input dividers
' (N3), the other output low-speed dividers, and results. Each Next button checks its inputs
' through HandleError and MakePanelVisible switches the panel. The selected plan in _answers,
' indexed by _selected, feeds each later step, and the caller reads the public properties after
' the dialog closes.
Option Explicit On

Public Class frmFrequencyPlannerFreeRun2

    ''' <summary>
    ''' Chip type given by the ChipType setter; it selects the range tests, the window title and the
    ''' loop-bandwidth and lock-range calculations.
    ''' </summary>
    Private _chipType As PrecisionClock.ChipTypeOption

    Private Const FORM_TITLE As String = "DSPLLsim: Free Run Mode Frequency Planner"

    ''' <summary>
    ''' Full plan and its loop bandwidths, both built only in btnNextNCLS_Click; they stay Nothing
    ''' until the user reaches the results panel.
    ''' </summary>
    Private _planAnswer As FrequencyPlanner.FrequencyPlanValuesM
    Private _planAnswerBW As FrequencyPlanner.LoopBandwidthValues
    ''' <summary>
    ''' Free-run plans found by RunFreeRunMode, shown as grid rows in list order; _selected is the
    ''' zero-based index of the plan picked in nudChoice.
    ''' </summary>
    Private _answers As FrequencyPlanner.FrequencyPlanListFreeRun
    Private _selected As Integer

    ''' <summary>
    ''' Free-run summary text. It is cleared on leaving the configuration, plan list and N3 panels,
    ''' and filled only when the output-divider step succeeds.
    ''' </summary>
    Private _freeRunModeDetails As String

    Private Const HINT As String = "Note: These are ratios of integers and are exact."

    ''' <summary>
    ''' Keys for MakePanelVisible; the shown code uses the numeric values only as Select Case
    ''' labels.
    ''' </summary>
    Private Enum PanelOption
        Configuration = 0
        Results = 3
        PossiblePlans = 4
        SearchRefinements = 5
        OtherN3 = 6
        OtherLS = 7
    End Enum

    Public ReadOnly Property PartNumber() As String
        Get
            Return lblPartNumber.Text
        End Get
    End Property

    Public ReadOnly Property CountOutput() As Integer
        Get
            Return CInt(nudCountOutput.Value)
        End Get
    End Property

    Public ReadOnly Property CountInput() As Integer
        Get
            Return CInt(nudCountInput.Value)
        End Get
    End Property

    Public ReadOnly Property PlanAnswer() As FrequencyPlanner.FrequencyPlanValuesM
        Get
            Return _planAnswer
        End Get
    End Property

    Public ReadOnly Property PlanAnswerBW() As FrequencyPlanner.LoopBandwidthValues
        Get
            Return _planAnswerBW
        End Get
    End Property

    ''' <summary>
    ''' Non-empty only after a successful final step that no earlier Next step has cleared since.
    ''' </summary>
    Public ReadOnly Property FreeRunAnswerDetailsString() As String
        Get
            Return _freeRunModeDetails
        End Get
    End Property

    ''' <summary>
    ''' Must be set before the form is shown, because Load puts _chipType in the title and the later
    ''' steps validate against it. It sets how many input and output clocks the user may configure
    ''' and which crystal bands the range list offers.
    ''' </summary>
    Public WriteOnly Property ChipType() As PrecisionClock.ChipTypeOption
        Set(ByVal value As PrecisionClock.ChipTypeOption)
            _chipType = value
            Select Case value
                Case PrecisionClock.ChipTypeOption.DSPLL_CDCE
                    ' Each Maximum is set before its Value, because NumericUpDown throws when
                    ' Value falls outside Minimum..Maximum.
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 1
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 1
                    nudCountInput.Visible = False
                    nudCountOutput.Visible = False
                    lblCountInput.Visible = False
                    lblCountOutput.Visible = False

                Case PrecisionClock.ChipTypeOption.DSPLL_C1
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    nudCountInput.Visible = False
                    nudCountOutput.Visible = True
                    lblCountInput.Visible = False
                    lblCountOutput.Visible = True

                Case PrecisionClock.ChipTypeOption.DSPLL_C2
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    nudCountInput.Visible = False
                    nudCountOutput.Visible = True
                    lblCountInput.Visible = False
                    lblCountOutput.Visible = True

                Case PrecisionClock.ChipTypeOption.DSPLL_LPREFN3_Unlocked
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    nudCountInput.Visible = False
                    nudCountOutput.Visible = True
                    lblCountInput.Visible = False
                    lblCountOutput.Visible = True

                Case PrecisionClock.ChipTypeOption.DSPLL_LPREFUS
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    nudCountInput.Value = 2
                    nudCountOutput.Value = 2
                    nudCountInput.Visible = False
                    nudCountOutput.Visible = True
                    lblCountInput.Visible = False
                    lblCountOutput.Visible = True

                Case PrecisionClock.ChipTypeOption.DSPLL_HFSW
                    ' Only these two chip types raise Minimum, so the user can pick 2 to 4 input
                    ' clocks and up to 5 output clocks. The other types hide the input count and
                    ' fix it at 2.
                    nudCountInput.Maximum = 4
                    nudCountInput.Minimum = 2
                    nudCountOutput.Maximum = 5
                    nudCountInput.Value = 4
                    nudCountOutput.Value = 5
                    nudCountInput.Visible = True
                    nudCountOutput.Visible = True
                    lblCountInput.Visible = True
                    lblCountOutput.Visible = True

                Case PrecisionClock.ChipTypeOption.DSPLL_McPLL
                    nudCountInput.Maximum = 4
                    nudCountInput.Minimum = 2
                    nudCountOutput.Maximum = 5
                    nudCountInput.Value = 4
                    nudCountOutput.Value = 5
                    nudCountInput.Visible = True
                    nudCountOutput.Visible = True
                    lblCountInput.Visible = True
                    lblCountOutput.Visible = True

            End Select
            lblPartNumber.Visible = False
            ' Refills the band list for this chip. The list order must match the SelectedIndex
            ' mapping in RunFreeRunMode, where index 0 is 37–41 MHz, 1 is 55 MHz and up, and 2 is
            ' 109–125 MHz.
            cbxFreqRange.Items.Clear()

            If _chipType = PrecisionClock.ChipTypeOption.DSPLL_LPREFN3_Unlocked Then
                cbxFreqRange.Items.Add("37MHz to 41MHz")
                nudXAXBFreq.Value = 40
                cbxFreqRange.SelectedIndex = 0
            ElseIf _chipType = PrecisionClock.ChipTypeOption.DSPLL_LPREFUS Then
                cbxFreqRange.Items.Add("Ext Osc: 37MHz to 41MHz")
                nudXAXBFreq.Value = 40
                cbxFreqRange.SelectedIndex = 0
            Else
                cbxFreqRange.Items.Add("37MHz to 41MHz")
                cbxFreqRange.Items.Add("55MHz to 61MHz")
                cbxFreqRange.Items.Add("109MHz to 125.5MHz")
                ' 114285 / 1000D is 114.285 MHz, which lies inside the third band. That band is
                ' the one selected by SelectedIndex 2.
                nudXAXBFreq.Value = 114285 / 1000D
                cbxFreqRange.SelectedIndex = 2
            End If
            _chipType = value
        End Set
    End Property


    ''' <summary>
    ''' Centers on the owner and always opens on the configuration panel; the title shows the enum
    ''' name of the chip type.
    ''' </summary>
    Private Sub frmFrequencyPlanner_Load(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CenterToParent()

        Me.Text = FORM_TITLE & " for " & _chipType.ToString
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    ''' <summary>
    ''' First Next step. It checks the fixed XA-XB frequency (only when that option is chosen),
    ''' CKIN1 and CKOUT1. It then sets which extra N3 and NC_LS divider editors the later panels
    ''' show, based on the chosen clock counts.
    ''' </summary>
    Private Sub btnNextConfiguration_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnNextConfiguration.Click

        Dim s As String

        _freeRunModeDetails = ""

        If rbXAXBFreq.Checked = True Then
            Dim d As Double = CDbl(nudXAXBFreq.Value)
            If _chipType = PrecisionClock.ChipTypeOption.DSPLL_LPREFN3_Unlocked Or _
            _chipType = PrecisionClock.ChipTypeOption.DSPLL_LPREFUS Then
                ' The two LPREF chip types accept only the single 37–41 MHz band; for example 40
                ' passes and 42 is rejected before any search runs.
                If d < 37 Or d > 41 Then
                    MsgBox("XA-XB frequency is out of range. Valid range: 37 to 41 MHz")
                    Exit Sub
                End If
            Else
                ' And binds tighter than Or, so this reads d < 37 Or (d > 41 And d < 55) Or (d >
                ' 61 And d < 109) Or d > 125.5. The accepted bands are therefore 37–41, 55–61 and
                ' 109–125.5 MHz. Every chip type except DSPLL_LPREFN3_Unlocked and DSPLL_LPREFUS
                ' takes this three-band test.
                If d < 37 Or d > 41 And d < 55 Or d > 61 And d < 109 _
                Or d > 125.5 Then
                    MsgBox("XA-XB frequency is out of range. Valid ranges: 37 to 41 MHz, 55 to 66 MHz, and 109 to 125.5 MHz")
                    Exit Sub
                End If
            End If
        End If

        s = ""
        ' HandleError adds text only when the status is not fine, so an empty s means CKIN1
        ' passed. Order 1 is never skipped, because the input count is at least 1.
        s = HandleError(s, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CLng(ctlFreqs.InputFrequencyHz)), 1, True)

        If s.Length > 0 Then
            MsgBox("Input Clock Error: " & s)
            Exit Sub
        End If

        ' s is still empty here, because a failed input check exits above.
        s = HandleError(s, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, CLng(ctlFreqs.OutputFrequencyHz)), 1, False)

        If s.Length > 0 Then
            MsgBox("Output Clock Error: " & s)
            Exit Sub
        End If

        ' Counts 1 and 2 leave only the plan's own N31 and N32, so only N32's equation is shown.
        ' Each extra input clock turns on one more editor, N33 and then N34.
        If nudCountInput.Value = 1 Or nudCountInput.Value = 2 Then
            lblN3Directions.Text = "There are no other input clocks to configure."
            CtlN32.EquationVisible = True
            CtlN33.EquationVisible = False
            CtlN34.EquationVisible = False
        ElseIf nudCountInput.Value = 3 Then
            lblN3Directions.Text = "Enter the other N3 values based on the calculated f3. N31 and N32 have already been calculated in previous steps."
            CtlN32.EquationVisible = True
            CtlN33.EquationVisible = True
            CtlN34.EquationVisible = False
        ElseIf nudCountInput.Value = 4 Then
            lblN3Directions.Text = "Enter the other N3 values based on the calculated f3. N31 and N32 have already been calculated in previous steps."
            CtlN32.EquationVisible = True
            CtlN33.EquationVisible = True
            CtlN34.EquationVisible = True
        End If
        ' Output editors follow the same pattern: with count n, NC2_LS through NCn_LS are shown.
        ' CKOUT1's divider comes from the chosen plan, so NC1_LS is never listed here.
        If nudCountOutput.Value = 1 Then
            lblNCLSDirections.Text = "There are no other output clocks to configure."
            CtlNC2LS.EquationVisible = False
            CtlNC3LS.EquationVisible = False
            CtlNC4LS.EquationVisible = False
            CtlNC5LS.EquationVisible = False
        ElseIf nudCountOutput.Value = 2 Then
            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = False
            CtlNC4LS.EquationVisible = False
            CtlNC5LS.EquationVisible = False
        ElseIf nudCountOutput.Value = 3 Then
            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = True
            CtlNC4LS.EquationVisible = False
            CtlNC5LS.EquationVisible = False
        ElseIf nudCountOutput.Value = 4 Then
            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = True
            CtlNC4LS.EquationVisible = True
            CtlNC5LS.EquationVisible = False
        ElseIf nudCountOutput.Value = 5 Then
            lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc. NC1_LS has already been calculated in the previous steps."
            CtlNC2LS.EquationVisible = True
            CtlNC3LS.EquationVisible = True
            CtlNC4LS.EquationVisible = True
            CtlNC5LS.EquationVisible = True
        End If
        MakePanelVisible(PanelOption.SearchRefinements)
    End Sub

    Private Sub btnNextSearch_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnNextSearch.Click

        RunFreeRunMode()
        MakePanelVisible(PanelOption.PossiblePlans)

    End Sub

    ''' <summary>
    ''' Runs the plan search and fills the plan grid. The search uses either the single XA-XB
    ''' frequency or the selected band, and the exact or forced-inexact variant. With no plans
    ''' found, it disables the forward path so btnNextPlans_Click can never index an empty list.
    ''' </summary>
    Private Sub RunFreeRunMode()

        Dim b As FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType

        Dim fp As New FrequencyPlanner.FrequencyPlanFreeRun

        ' These limits are set through the type name, so they are shared settings that every
        ' search reads. They must be set before the Get calls below. The f3 box is in kHz, so 2
        ' becomes 2000 Hz.
        FrequencyPlanner.FrequencyPlanFreeRun.MAXIMUM_FOUT_ERROR_PPM = CDbl(nudMaximumError.Value)
        FrequencyPlanner.FrequencyPlanFreeRun.MINIMUM_F3_LIMIT_HZ = CLng(nudMinimumF3.Value * 1000)

        If rbXAXBFreq.Checked = True Then
            If cbxForceInexact.Checked = True Then
                ' The box holds MHz and the search takes Hz; for example 114.285 becomes
                ' 114285000.
                _answers = fp.GetFrequencyPlansInexact(CDbl(nudXAXBFreq.Value) * 1000000, _
                ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator, True)
            Else
                _answers = fp.GetFrequencyPlans(CDbl(nudXAXBFreq.Value) * 1000000, _
                ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator)
            End If

        Else
            ' For the LPREF chip types the list holds a single entry, so index 0 and the 37–41 MHz
            ' band are the only choice there.
            Select Case cbxFreqRange.SelectedIndex
                Case 0
                    b = FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType.BAND_37_41MHz
                Case 1
                    b = FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType.BAND_55_66MHz
                Case 2
                    b = FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType.BAND_109_125MHz
            End Select
            If cbxForceInexact.Checked = True Then
                _answers = fp.GetFrequencyPlansXAXBRangeInexact(b, ctlFreqs.InputFrequencyHz, _
                ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator)
            Else
                _answers = fp.GetFrequencyPlansXAXBRange(b, ctlFreqs.InputFrequencyHz, _
                ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator)
            End If

        End If

        ' The old grid source is detached first, so a failed search does not leave the previous
        ' plans on screen.
        dgPlans.DataSource = Nothing
        If _answers.Count = 0 Then
            lblPossibleDirections.Text = "No answers were found. Click Back and redefine the search criteria to find some solutions. Remember that f3 can be as low as 2kHz."
            btnNextPlans.Enabled = False
            nudChoice.Enabled = False
            dgPlans.Visible = False
            btnSave.Visible = False
            lblDesiredOutput.Visible = False
            Exit Sub
        End If


        Dim t As DataTable
        ' objArr has 11 slots, one per column below. DataTable.Rows.Add copies the values into a
        ' new row, so one array serves every row.
        Dim objArr(10) As Object
        t = New DataTable
        t.Columns.Add("Row Number", GetType(String))
        t.Columns.Add("Error (PPM)", GetType(String))
        t.Columns.Add("Actual CKOUT1 / XA-XB", GetType(String))
        t.Columns.Add("XA-XB (MHz)", GetType(String))
        t.Columns.Add("Actual CKOUT1 (MHz)", GetType(String))
        t.Columns.Add("f3 (kHz)", GetType(String))
        t.Columns.Add("fosc (GHz)", GetType(String))
        t.Columns.Add("N1", GetType(String))
        t.Columns.Add("N2", GetType(String))
        t.Columns.Add("N31", GetType(String))
        t.Columns.Add("N32", GetType(String))

        For i As Integer = 0 To _answers.Count - 1
            ' The row number is 1-based to match nudChoice, which btnNextPlans_Click turns back
            ' into a zero-based index.
            objArr(0) = CStr(i + 1).PadLeft(6, CChar(" "))
            objArr(1) = _answers.Item(i).foutError.ToString("f6").PadLeft(10, CChar(" "))
            objArr(2) = _answers.Item(i).ratio.ToString("f6").PadLeft(10, CChar(" "))
            ' Each value is scaled and then right-padded into a fixed width so the grid columns
            ' line up. For example, an xaxbFreq of 114285000 Hz becomes "114.285000" padded to 12
            ' characters, and an f3 of 2500 Hz becomes "2.500" in kHz.
            objArr(3) = (_answers.Item(i).xaxbFreq / 1000000).ToString("f6").PadLeft(12, CChar(" "))
            objArr(4) = (_answers.Item(i).foutActual / 1000000).ToString("f6").PadLeft(12, CChar(" "))
            objArr(5) = (_answers.Item(i).f3 / 1000).ToString("f3").PadLeft(9, CChar(" "))
            objArr(6) = (_answers.Item(i).fosc / 1000000000).ToString("f6").PadLeft(12, CChar(" "))
            objArr(7) = CStr(_answers.Item(i).N1).PadLeft(7, CChar(" "))
            objArr(8) = CStr(_answers.Item(i).N2).PadLeft(9, CChar(" "))
            objArr(9) = CStr(_answers.Item(i).N31).PadLeft(7, CChar(" "))
            objArr(10) = CStr(_answers.Item(i).N32).PadLeft(7, CChar(" "))
            t.Rows.Add(objArr)
        Next i
        dgPlans.DataSource = t
        ' The desired frequency is read from the first plan; the code treats foutUser as the same
        ' for every plan in the list.
        lblDesiredOutput.Text = "Desired CKOUT1: " & (_answers.Item(0).foutUser / 1000000).ToString("f6") & " MHz"
        lblPossibleDirections.Text = "Here are the possible free run solutions for the selected DSPLL, sorted with the smallest error between the desired output clock frequency and the calculated output clock frequency first."
        ' Value is set to 1 before Maximum shrinks to the plan count (at least 1 here), so Value
        ' always stays within range.
        nudChoice.Value = 1
        nudChoice.Maximum = _answers.Count
        btnNextPlans.Enabled = True
        nudChoice.Enabled = True
        dgPlans.Visible = True
        btnSave.Visible = True
        lblDesiredOutput.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the whole plan list, not only the chosen row, to the file picked in the save dialog.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            _answers.SaveToCSVFile(SaveFileDialog.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen plan into the divider editors of the next two panels. N31 and N32 come
    ''' from the plan, and every N3 editor gets the plan's f3. Every NC_LS editor starts from
    ''' NC1_LS, fosc and N1_HS, and the user then edits the NC2 to NC5 values. N33 and N34 are left
    ''' for the user to enter.
    ''' </summary>
    Private Sub btnNextPlans_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnNextPlans.Click

        _freeRunModeDetails = ""

        ' nudChoice is 1-based and bounded by the plan count, so the index ranges from 0 to Count
        ' - 1.
        _selected = CInt(nudChoice.Value - 1)
        CtlN31.N3 = _answers.Item(_selected).N31
        CtlN32.N3 = _answers.Item(_selected).N32
        CtlN31.F3_Hz = CLng(_answers.Item(_selected).f3)
        CtlN32.F3_Hz = CLng(_answers.Item(_selected).f3)
        CtlN33.F3_Hz = CLng(_answers.Item(_selected).f3)
        CtlN34.F3_Hz = CLng(_answers.Item(_selected).f3)

        CtlNC1LS.LowSpeedDivider = _answers.Item(_selected).NC1_LS
        CtlNC2LS.LowSpeedDivider = CtlNC1LS.LowSpeedDivider
        CtlNC3LS.LowSpeedDivider = CtlNC1LS.LowSpeedDivider
        CtlNC4LS.LowSpeedDivider = CtlNC1LS.LowSpeedDivider
        CtlNC5LS.LowSpeedDivider = CtlNC1LS.LowSpeedDivider
        CtlNC1LS.FOSC = CLng(_answers.Item(_selected).fosc)
        CtlNC2LS.FOSC = CLng(_answers.Item(_selected).fosc)
        CtlNC3LS.FOSC = CLng(_answers.Item(_selected).fosc)
        CtlNC4LS.FOSC = CLng(_answers.Item(_selected).fosc)
        CtlNC5LS.FOSC = CLng(_answers.Item(_selected).fosc)
        CtlNC1LS.N1_HS = _answers.Item(_selected).N1_HS
        CtlNC2LS.N1_HS = _answers.Item(_selected).N1_HS
        CtlNC3LS.N1_HS = _answers.Item(_selected).N1_HS
        CtlNC4LS.N1_HS = _answers.Item(_selected).N1_HS
        CtlNC5LS.N1_HS = _answers.Item(_selected).N1_HS

        MakePanelVisible(PanelOption.OtherN3)
    End Sub
    ''' <summary>
    ''' Checks the frequencies implied by the N3 editors as CKIN2 to CKIN4. HandleError skips any
    ''' order above the chosen input count, so with 2 inputs only CKIN2 is tested.
    ''' </summary>
    Private Sub btnNextN3_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles btnNextN3.Click

        _freeRunModeDetails = ""

        Dim s As String
        s = ""
        s = HandleError(s, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CtlN32.CKIN_Hz), 2, True)
        s = HandleError(s, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CtlN33.CKIN_Hz), 3, True)
        s = HandleError(s, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, CtlN34.CKIN_Hz), 4, True)

        If s.Length > 0 Then
            MsgBox("Input Clocks Error: " & s)
            Exit Sub
        End If

        MakePanelVisible(PanelOption.OtherLS)

    End Sub
    ''' <summary>
    ''' Final step. It checks CKOUT2 to CKOUT5 within the chosen output count and merges the chosen
    ''' plan with the user's extra dividers into _planAnswer. It then builds the results text in
    ''' order: plan, loop bandwidth, lock range, phase offset resolution, free-run details.
    ''' </summary>
    Private Sub btnNextNCLS_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles btnNextNCLS.Click

        Dim s As String
        s = ""

        s = HandleError(s, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, CtlNC2LS.OutputClockFrequencyHz), 2, False)
        s = HandleError(s, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, CtlNC3LS.OutputClockFrequencyHz), 3, False)
        s = HandleError(s, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, CtlNC4LS.OutputClockFrequencyHz), 4, False)
        s = HandleError(s, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, CtlNC5LS.OutputClockFrequencyHz), 5, False)

        If s.Length > 0 Then
            MsgBox("Output Clocks Error: " & s)
            Exit Sub
        End If

        ' A new plan object is made on each pass, so going Back and Next again rebuilds it from
        ' the current editor values.
        _planAnswer = New FrequencyPlanner.FrequencyPlanValuesM
        Dim pFR As FrequencyPlanner.FrequencyPlanValuesFreeRun = _answers.Item(_selected)

        ' Ratio slots 2 to 4 pair each extra input frequency with the plan's fin, and output slots
        ' 2 to 5 pair each extra output frequency with foutUser. Slot 1 is not set in either list.
        Dim inputRatios As New FrequencyPlanner.RatioList(False)
        inputRatios.SetRatio(2, New FrequencyPlanner.Ratio(CtlN32.CKIN_Hz, CLng(pFR.fin)))
        inputRatios.SetRatio(3, New FrequencyPlanner.Ratio(CtlN33.CKIN_Hz, CLng(pFR.fin)))
        inputRatios.SetRatio(4, New FrequencyPlanner.Ratio(CtlN34.CKIN_Hz, CLng(pFR.fin)))
        inputRatios.ReduceAll()

        Dim outputRatios As New FrequencyPlanner.RatioList(True)
        outputRatios.SetRatio(2, New FrequencyPlanner.Ratio(CtlNC2LS.OutputClockFrequencyHz, CLng(pFR.foutUser)))
        outputRatios.SetRatio(3, New FrequencyPlanner.Ratio(CtlNC3LS.OutputClockFrequencyHz, CLng(pFR.foutUser)))
        outputRatios.SetRatio(4, New FrequencyPlanner.Ratio(CtlNC4LS.OutputClockFrequencyHz, CLng(pFR.foutUser)))
        outputRatios.SetRatio(5, New FrequencyPlanner.Ratio(CtlNC5LS.OutputClockFrequencyHz, CLng(pFR.foutUser)))
        outputRatios.ReduceAll()

        ' Clock 1 and the N1, N2, N31, N32 and NC1_LS dividers come from the chosen plan, and the
        ' rest from the editors. This block must finish before the loop-bandwidth and lock-range
        ' calculations below, which read _planAnswer.
        With _planAnswer
            .useFreeRun = True
            .inputRatios = CType(inputRatios.Clone, FrequencyPlanner.RatioList)
            .outputRatios = CType(outputRatios.Clone, FrequencyPlanner.RatioList)
            .denominator = pFR.denominator
            .f3 = pFR.f3
            .fin1 = pFR.fin
            .fin2 = CtlN32.CKIN_Hz
            .fin3 = CtlN33.CKIN_Hz
            .fin4 = CtlN34.CKIN_Hz
            .fosc = pFR.fosc
            .fout1 = pFR.foutUser
            .fout2 = CtlNC2LS.OutputClockFrequencyHz
            .fout3 = CtlNC3LS.OutputClockFrequencyHz
            .fout4 = CtlNC4LS.OutputClockFrequencyHz
            .fout5 = CtlNC5LS.OutputClockFrequencyHz
            .xaxbFreq = pFR.xaxbFreq
            .N1 = pFR.N1
            .N1_HS = pFR.N1_HS
            .N2 = pFR.N2
            .N2_HS = pFR.N2_HS
            .N2_LS = pFR.N2_LS
            .N31 = pFR.N31
            .N32 = pFR.N32
            .N33 = CtlN33.N3
            .N34 = CtlN34.N3
            .NC1_LS = pFR.NC1_LS
            .NC2_LS = CtlNC2LS.LowSpeedDivider
            .NC3_LS = CtlNC3LS.LowSpeedDivider
            .NC4_LS = CtlNC4LS.LowSpeedDivider
            .NC5_LS = CtlNC5LS.LowSpeedDivider
            .numerator = pFR.numerator
            .useFSYNC = False
            .useNarrowband = True
        End With

        ' The clock counts passed here limit the report to the clocks actually configured.
        rtbAnswer.Text = Glue.WriteFreqPlanAnswer(_planAnswer, _
        outputRatios, _
        CInt(nudCountInput.Value), _
        CInt(nudCountOutput.Value), _
        False, _
        _chipType)

        ' _planAnswerBW is kept so the caller can read it through PlanAnswerBW after the dialog
        ' closes.
        Dim loopBW As New FrequencyPlanner.LoopBandwidth(_chipType)
        _planAnswerBW = loopBW.CalculateBandwidths(_planAnswer)
        rtbAnswer.Text &= Glue.CreateLoopBWAnswer(_chipType, _planAnswerBW)

        Dim lr As New FrequencyPlanner.LockRange(_chipType)
        rtbAnswer.Text &= lr.FindRange(CInt(nudCountInput.Value), _
        CInt(nudCountOutput.Value), _
        _planAnswer).ToString

        rtbAnswer.Text &= Glue.WritePhaseOffsetResolution( _
        _planAnswer.N1_HS, CLng(_planAnswer.fosc))

        ' This summary is appended to the results and also kept for FreeRunAnswerDetailsString.
        ' The error is in ppm and the frequency in MHz, to six decimals.
        _freeRunModeDetails = "Free Run Mode Details: " & vbNewLine & _
        "  Actual CKOUT1 while in Free Run: " & (pFR.foutActual / 1000000).ToString("f6") & " MHz" & vbNewLine & _
        "  Error between Actual and Desired CKOUT1: " & pFR.foutError.ToString("f6") & " ppm" & vbNewLine & _
        "  Actual CKOUT1/XA-XB Frequency Ratio: " & pFR.ratio.ToString("f6") & vbNewLine & vbNewLine

        rtbAnswer.Text &= _freeRunModeDetails

        MakePanelVisible(PanelOption.Results)

    End Sub

    ''' <summary>
    ''' OK is the only path that returns DialogResult.OK, which tells the caller to read PlanAnswer,
    ''' PlanAnswerBW and the details string.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click, btnCancel3.Click, btnCancelN3.Click, btnCancelNCLS.Click, btnCancelSearch.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds a line such as "CKIN3: feedback" to errStr when the status is not fine and the clock
    ''' order is within the current input or output count. Otherwise errStr comes back unchanged.
    ''' With 2 inputs, a failing CKIN3 status is therefore ignored, so callers can always check
    ''' every editor and let the count decide.
    ''' </summary>
    Private Function HandleError(ByVal errStr As String, _
    ByVal t As FrequencyPlanner.Status, ByVal order As Integer, ByVal isInput As Boolean) As String
        If isInput = True Then
            If order <= nudCountInput.Value Then
                If t.isFine = False Then
                    Return errStr & vbNewLine & "CKIN" & order.ToString & ": " & t.Feedback
                End If
            End If
        Else
            If order <= nudCountOutput.Value Then
                If t.isFine = False Then
                    Return errStr & vbNewLine & "CKOUT" & order.ToString & ": " & t.Feedback
                End If
            End If
        End If
        Return errStr
    End Function

    ''' <summary>
    ''' Shows exactly one of the six panels for each option and hides the other five, so the wizard
    ''' never shows two steps at once.
    ''' </summary>
    Private Sub MakePanelVisible(ByVal p As PanelOption)
        Select Case p
            Case PanelOption.Configuration
                pConfiguration.Visible = True
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
            Case PanelOption.Results
                pConfiguration.Visible = False
                pResults.Visible = True
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
            Case PanelOption.SearchRefinements
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = True
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
            Case PanelOption.PossiblePlans
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = True
                pN3.Visible = False
                pNCLS.Visible = False
            Case PanelOption.OtherN3
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = True
                pNCLS.Visible = False
            Case PanelOption.OtherLS
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Each Back button returns to the previous panel in the Next order without clearing anything,
    ''' so earlier entries and the plan list stay as they were.
    ''' </summary>
    Private Sub btnBackResults_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnBackResults.Click
        MakePanelVisible(PanelOption.OtherLS)
    End Sub

    Private Sub btnBackSearch_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnBackSearch.Click
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    Private Sub btnBackPlans_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnBackPlans.Click
        MakePanelVisible(PanelOption.SearchRefinements)
    End Sub

    Private Sub btnBackN3_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnBackN3.Click
        MakePanelVisible(PanelOption.PossiblePlans)
    End Sub
    Private Sub btnBackNCLS_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnBackNCLS.Click
        MakePanelVisible(PanelOption.OtherN3)
    End Sub

    ''' <summary>
    ''' Each handler acts only when its own button becomes checked. It enables the matching input,
    ''' the fixed frequency or the band list, and disables the other.
    ''' </summary>
    Private Sub rbXAXBFreq_CheckedChanged(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles rbXAXBFreq.CheckedChanged
        If rbXAXBFreq.Checked = True Then
            nudXAXBFreq.Enabled = True
            cbxFreqRange.Enabled = False
        End If
    End Sub

    Private Sub rbXAXBRange_CheckedChanged(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles rbXAXBRange.CheckedChanged
        If rbXAXBRange.Checked = True Then
            nudXAXBFreq.Enabled = False
            cbxFreqRange.Enabled = True
        End If
    End Sub


End Class
