''' <summary>
''' Walks the user through a six-panel wizard that searches for free-run frequency plans for up to
''' four DSPLLs, lettered A to D, and exposes the chosen plans, loop bandwidths, free-run text and
''' errors through read-only properties. Each Next handler validates or computes its step, pushes
''' the panel it leaves onto _lastScreenStack and calls MakePanelVisible, while the shared Back
''' handler pops that stack. Parallel arrays indexed 0 to 3 carry per-DSPLL state: _dieWithPlans
''' marks which DSPLLs take part, _answers holds each one's candidates from RunFreqPlan, and
''' _planAnswer and _planAnswerBW hold the picked plan and its bandwidths. ChipType must be set
''' before the form loads, since Load builds the title and output-count controls from it.
''' </summary>
Public Class frmFrequencyPlannerFreeRunApollo

    ''' <summary>
    ''' Read by Load, the range checks, LockRange and LoopBandwidth; it keeps the enum's default
    ''' value if ChipType is never set.
    ''' </summary>
    Private _chipType As PrecisionClock.ChipTypeOption

    Private Const FORM_TITLE As String = "Si537x DSPLLsim: Free Run Mode Frequency Planner"

    ''' <summary>
    ''' Candidate free-run plans per DSPLL, index 0 to 3 for A to D; Load gives each an empty list
    ''' and RunFreqPlan replaces the selected ones with letter-filtered results.
    ''' </summary>
    Private _answers(3) As FrequencyPlanner.FrequencyPlanListFreeRun
    ''' <summary>
    ''' True where a DSPLL is checked for planning and, after RunFreqPlan, also has at least one
    ''' candidate; later steps skip the false entries.
    ''' </summary>
    Private _dieWithPlans(3) As Boolean
    ''' <summary>
    ''' The candidate the user picked for each DSPLL, built in btnNextPlans_Click and completed with
    ''' second-output and ratio data in WriteResultsText.
    ''' </summary>
    Private _planAnswer(3) As FrequencyPlanner.FrequencyPlanValuesM
    ''' <summary>
    ''' Loop bandwidths computed from _planAnswer in WriteResultsText.
    ''' </summary>
    Private _planAnswerBW(3) As FrequencyPlanner.LoopBandwidthValues
    ''' <summary>
    ''' Free-run summary text per DSPLL, built in WriteResultsText and also appended to the results
    ''' box.
    ''' </summary>
    Private _freeRunModeDetails(3) As String
    ''' <summary>
    ''' The four divider controls A to D, wired up in Load so loops can address them by index.
    ''' </summary>
    Private _ctlNC2LS(3) As ctlNCLSWithMath
    ''' <summary>
    ''' The four plan-number spinners A to D; their values are 1-based positions into the matching
    ''' _answers list.
    ''' </summary>
    Private _nudChoice(3) As NumericUpDown
    ''' <summary>
    ''' Error in ppm between the chosen plan's actual and desired CKOUT1, filled per selected DSPLL
    ''' by WriteResultsText.
    ''' </summary>
    Private _freeRunError(3) As Double

    ''' <summary>
    ''' Holds the panel left by each Next so Back returns along the path actually taken, including
    ''' whether the NCLS panel was skipped.
    ''' </summary>
    Private _lastScreenStack As Stack

    ''' <summary>
    ''' Returns the live array, not a copy; entries for DSPLLs without plans are not written by
    ''' WriteResultsText.
    ''' </summary>
    Public ReadOnly Property FreeRunError() As Double()
        Get
            Return _freeRunError
        End Get

    End Property

    ''' <summary>
    ''' The NumericUpDown value is a Decimal, converted to Integer on return; ChipType sets it to 1
    ''' or 2.
    ''' </summary>
    Public ReadOnly Property CountOutput() As Integer
        Get
            Return nudCountOutput.Value
        End Get
    End Property

    ''' <summary>
    ''' Fixed at two, so HandleError treats input orders 1 and 2 as active.
    ''' </summary>
    Public ReadOnly Property CountInput() As Integer
        Get
            Return 2
        End Get
    End Property


    ''' <summary>
    ''' Stores the caller's array itself rather than a copy, so later writes by Load and
    ''' DoesDeviceGetPlanDynamic land in that array.
    ''' </summary>
    Public WriteOnly Property DieWithPlans() As Boolean()
        Set(ByVal Value As Boolean())
            _dieWithPlans = Value
        End Set
    End Property

    ''' <summary>
    ''' Yields the crystal band code that RunFreqPlan casts to XAXBFreqBandType, taken either from
    ''' an exact frequency or from the range list.
    ''' </summary>
    Public ReadOnly Property RATE_REGValue() As Byte
        Get
            Dim n As Double
            Dim r As Byte

            ' Exact frequency in MHz: 37 to 41 gives 5 and 109 to 125.5 gives 6, so 40 gives 5 and
            ' 120 gives 6; any other value leaves r at 0.
            If rbXAXBFreq.Checked Then
                n = nudXAXBFreq.Value

                If n >= 37 And n <= 41 Then
                    r = 5
                ElseIf n >= 109 And n <= 125.5 Then
                    r = 6
                End If
            Else
                ' Index 0 is the 109 to 125.5 MHz item added first in Load, so it gives 6; index 1
                ' (37 to 41 MHz) gives 5.
                If cbxFreqRange.SelectedIndex = 0 Then
                    r = 6
                ElseIf cbxFreqRange.SelectedIndex = 1 Then
                    r = 5
                End If

            End If

            Return r
        End Get
    End Property

    Public ReadOnly Property PlanAnswer() As FrequencyPlanner.FrequencyPlanValuesM()
        Get
            Return _planAnswer
        End Get
    End Property

    Public ReadOnly Property PlanAnswerBW() As FrequencyPlanner.LoopBandwidthValues()
        Get
            Return _planAnswerBW
        End Get
    End Property


    Public ReadOnly Property FreeRunModeDetails() As String()
        Get
            Return _freeRunModeDetails
        End Get

    End Property

    ''' <summary>
    ''' Caps the output count at one for the single-output chip option and at two for the other two,
    ''' and presets the spinner to that cap; other values change only _chipType.
    ''' </summary>
    Public WriteOnly Property ChipType() As PrecisionClock.ChipTypeOption
        Set(ByVal Value As PrecisionClock.ChipTypeOption)

            Select Case Value
                Case PrecisionClock.ChipTypeOption.Si5375
                    nudCountOutput.Maximum = 1
                    nudCountOutput.Value = 1
                Case PrecisionClock.ChipTypeOption.Si5376
                    nudCountOutput.Maximum = 2
                    nudCountOutput.Value = 2
                Case PrecisionClock.ChipTypeOption.Si5377
                    nudCountOutput.Maximum = 2
                    nudCountOutput.Value = 2
            End Select

            _chipType = Value
        End Set

    End Property

    ''' <summary>
    ''' Maps the checked button A to D to 0 to 3; if none is checked the getter falls through and
    ''' returns the Byte default 0.
    ''' </summary>
    Public ReadOnly Property StartupDeviceNumber() As Byte
        Get
            If rbA.Checked Then
                Return 0
            ElseIf rbB.Checked Then
                Return 1
            ElseIf rbC.Checked Then
                Return 2
            ElseIf rbD.Checked Then
                Return 3
            End If
        End Get
    End Property

    ''' <summary>
    ''' deviceNumber must be 0 to 3, otherwise the array access throws.
    ''' </summary>
    Public Function DoesDeviceGetPlan(ByVal deviceNumber As Byte) As Boolean

        Return _dieWithPlans(deviceNumber)

    End Function

    Private Sub frmFrequencyPlanner_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' Builds the title from _chipType, which is why ChipType has to be assigned first.
        Me.Text = FORM_TITLE + " for " + PrecisionClockEVB.Identifier.GetApolloString(_chipType)

        ' Item order matters: RATE_REGValue treats index 0 as the 109 to 125.5 MHz band and index
        ' 1 as 37 to 41 MHz.
        cbxFreqRange.Items.Add("109 to 125.5 MHz")
        cbxFreqRange.Items.Add("37 to 41 MHz")
        cbxFreqRange.SelectedIndex = 0
        cbxFreqRange.Visible = True

        ' Starts with no DSPLL selected and an empty candidate list for each, so UpdateGrid and
        ' btnSave never meet a Nothing list.
        For i = 0 To 3
            _dieWithPlans(i) = False
            _answers(i) = New FrequencyPlanner.FrequencyPlanListFreeRun
        Next i

        ' The output count is hidden for the single-output chip option, where ChipType has already
        ' fixed it at one.
        If _chipType = PrecisionClock.ChipTypeOption.Si5375 Then
            nudCountOutput.Visible = False
            lblCountOutput.Visible = False
        Else
            nudCountOutput.Visible = True
            lblCountOutput.Visible = True
        End If

        ' Index order must match A to D, because loops pair each index with the letter at that
        ' position.
        _ctlNC2LS(0) = ctlNCLSA
        _ctlNC2LS(1) = ctlNCLSB
        _ctlNC2LS(2) = ctlNCLSC
        _ctlNC2LS(3) = ctlNCLSD

        _ctlNC2LS(0).Si537xLetter = "A"
        _ctlNC2LS(1).Si537xLetter = "B"
        _ctlNC2LS(2).Si537xLetter = "C"
        _ctlNC2LS(3).Si537xLetter = "D"

        ' All four controls compute the second clock output, whose divider and frequency
        ' WriteResultsText copies into NC2_LS and fout2.
        _ctlNC2LS(0).CKOUTMode = ctlNCLSWithMath.CKOUTModeType.CKOUT2
        _ctlNC2LS(1).CKOUTMode = ctlNCLSWithMath.CKOUTModeType.CKOUT2
        _ctlNC2LS(2).CKOUTMode = ctlNCLSWithMath.CKOUTModeType.CKOUT2
        _ctlNC2LS(3).CKOUTMode = ctlNCLSWithMath.CKOUTModeType.CKOUT2


        _nudChoice(0) = nudChoiceA
        _nudChoice(1) = nudChoiceB
        _nudChoice(2) = nudChoiceC
        _nudChoice(3) = nudChoiceD

        ' The stack starts empty, so Back on the first panel shows a message instead of popping.
        _lastScreenStack = New Stack
        MakePanelVisible(PanelOption.DSPLLSelection)
    End Sub
    ''' <summary>
    ''' Re-reads the four DSPLL check boxes into _dieWithPlans; it runs before each search because
    ''' RunFreqPlan clears flags for DSPLLs with no candidates, and without it a DSPLL emptied by
    ''' one search would stay excluded after the criteria change.
    ''' </summary>
    Private Sub DoesDeviceGetPlanDynamic()
        Dim i As Integer
        For i = 0 To _dieWithPlans.Length - 1
            If i = 0 Then
                _dieWithPlans(i) = cbxA.Checked
            ElseIf i = 1 Then
                _dieWithPlans(i) = cbxB.Checked
            ElseIf i = 2 Then
                _dieWithPlans(i) = cbxC.Checked
            ElseIf i = 3 Then
                _dieWithPlans(i) = cbxD.Checked
            End If
        Next i


    End Sub
    ''' <summary>
    ''' Records the selection panel for Back, then captures the chosen DSPLLs before moving to
    ''' configuration.
    ''' </summary>
    Private Sub btnNextSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextSelection.Click
        _lastScreenStack.Push(PanelOption.DSPLLSelection)
        DoesDeviceGetPlanDynamic()
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    Private Sub btnNextConfiguration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextConfiguration.Click

        Dim s As String

        s = ""

        ' Only order 1 is checked for input and output; HandleError appends a line per failing
        ' check, so a non-empty string means stop and stay on this panel.
        s = HandleError(s, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, ctlFreqs.InputFrequencyHz), 1, True)

        If s.Length > 0 Then
            MsgBox("Input Clock Error: " + s)
            Exit Sub
        End If

        s = HandleError(s, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, ctlFreqs.OutputFrequencyHz), 1, False)

        If s.Length > 0 Then
            MsgBox("Output Clock Error: " + s)
            Exit Sub
        End If

        ' The panel is pushed only after both checks pass, so a failed Next leaves the stack
        ' unchanged.
        _lastScreenStack.Push(PanelOption.Configuration)
        MakePanelVisible(PanelOption.SearchRefinements)

    End Sub

    Private Sub btnNextSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextSearch.Click

        Dim i As Integer

        ' Restores the user's selection before searching, undoing flags cleared by an earlier
        ' search.
        DoesDeviceGetPlanDynamic()

        ' RunFreqPlan returns False only when validation fails; empty results still advance, and
        ' UpdateGrid then explains that a DSPLL has no solutions.
        If RunFreqPlan() = False Then
            Exit Sub
        End If

        ' Resets every choice to the first row, since an earlier choice may exceed the new list's
        ' length.
        For i = 0 To 3
            _nudChoice(i).Value = 1
        Next i

        ' With the plan buttons sharing a group, checking B first unchecks A, so checking A
        ' afterwards fires A's CheckedChanged even if A was already checked and rebuilds the grid
        ' from the new answers.
        rbPlanB.Checked = True
        rbPlanA.Checked = True

        _lastScreenStack.Push(PanelOption.SearchRefinements)
        MakePanelVisible(PanelOption.PossiblePlans)


    End Sub

    Private Sub btnNextPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPlans.Click

        Dim i As Integer

        ' PossiblePlans is pushed whether the next panel is NCLS or Results, so Back from either
        ' returns here.
        _lastScreenStack.Push(PanelOption.PossiblePlans)

        ' Spinner values are 1-based, so a choice of 1 takes item 0; only DSPLLs still flagged
        ' after the search get a plan.
        If _dieWithPlans(0) = True Then _planAnswer(0) = New FrequencyPlanner.FrequencyPlanValuesM(_answers(0).Item(nudChoiceA.Value - 1))
        If _dieWithPlans(1) = True Then _planAnswer(1) = New FrequencyPlanner.FrequencyPlanValuesM(_answers(1).Item(nudChoiceB.Value - 1))
        If _dieWithPlans(2) = True Then _planAnswer(2) = New FrequencyPlanner.FrequencyPlanValuesM(_answers(2).Item(nudChoiceC.Value - 1))
        If _dieWithPlans(3) = True Then _planAnswer(3) = New FrequencyPlanner.FrequencyPlanValuesM(_answers(3).Item(nudChoiceD.Value - 1))

        ' With two outputs the NCLS panel lets the user set the second output divider, seeded from
        ' the chosen plan's fosc, N1_HS and NC1_LS; with one output the wizard goes straight to
        ' results.
        If nudCountOutput.Value > 1 Then

            For i = 0 To 3
                If _dieWithPlans(i) = True Then

                    _ctlNC2LS(i).FOSC = _planAnswer(i).fosc
                    _ctlNC2LS(i).N1_HS = _planAnswer(i).N1_HS
                    _ctlNC2LS(i).LowSpeedDivider = _planAnswer(i).NC1_LS
                    _ctlNC2LS(i).EquationVisible = True

                Else
                    ' Unselected DSPLLs show no equation on the NCLS panel.
                    _ctlNC2LS(i).EquationVisible = False
                End If
            Next i


            MakePanelVisible(PanelOption.PaneNCLS)
        Else
            WriteResultsText()
            MakePanelVisible(PanelOption.Results)
        End If
    End Sub

    Private Sub btnNextNCLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextNCLS.Click

        ' Results are written before the push and panel switch, reading the divider controls as
        ' the user left them.
        WriteResultsText()
        _lastScreenStack.Push(PanelOption.PaneNCLS)
        MakePanelVisible(PanelOption.Results)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every wizard panel's Cancel button ends the dialog with Cancel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelSearch.Click, btnCancelPlans.Click, btnCancel3.Click, btnCancel1.Click, btnCancelSelection.Click, btnCancelNCLS.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackPlans.Click, btnBackConfiguration.Click, btnBackOutputs.Click, btnBackResults.Click, btnBackSearch.Click, btnBackNCLS.Click
        If _lastScreenStack.Count > 0 Then
            ' Pop yields an Object that is converted back to PanelOption for MakePanelVisible.
            MakePanelVisible(_lastScreenStack.Pop)
        Else
            MsgBox("stack is zero")
        End If
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Saves the candidate list of the DSPLL whose plan button is checked; when none of A
            ' to C is, D's list is saved.
            If rbPlanA.Checked = True Then
                _answers(0).SaveToCSVFile(SaveFileDialog.FileName)
            ElseIf rbPlanB.Checked = True Then
                _answers(1).SaveToCSVFile(SaveFileDialog.FileName)
            ElseIf rbPlanC.Checked = True Then
                _answers(2).SaveToCSVFile(SaveFileDialog.FileName)
            Else
                _answers(3).SaveToCSVFile(SaveFileDialog.FileName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows exactly the requested panel and hides the other five; a value outside the enum changes
    ''' nothing.
    ''' </summary>
    Private Sub MakePanelVisible(ByVal p As PanelOption)


        Select Case p
            Case PanelOption.DSPLLSelection
                pDSPLLSelection.Visible = True
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pNCLS.Visible = False
            Case PanelOption.Configuration
                pDSPLLSelection.Visible = False
                pConfiguration.Visible = True
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pNCLS.Visible = False
            Case PanelOption.Results
                pDSPLLSelection.Visible = False
                pConfiguration.Visible = False
                pResults.Visible = True
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pNCLS.Visible = False
            Case PanelOption.SearchRefinements
                pDSPLLSelection.Visible = False
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = True
                pPossibleFrequencyPlans.Visible = False
                pNCLS.Visible = False
            Case PanelOption.PossiblePlans
                pDSPLLSelection.Visible = False
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = True
                pNCLS.Visible = False
            Case PanelOption.PaneNCLS
                pDSPLLSelection.Visible = False
                pConfiguration.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pNCLS.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Returns False only after showing a validation message; otherwise fills _answers for each
    ''' selected DSPLL and returns True even if every list is empty.
    ''' </summary>
    Private Function RunFreqPlan() As Boolean

        Dim outputList As FrequencyPlanner.FrequencyPlanListFreeRun
        Dim plan As FrequencyPlanner.FrequencyPlanFreeRun
        Dim letters() As String

        Dim feedback As String

        plan = New FrequencyPlanner.FrequencyPlanFreeRun

        ' These limits are Shared on FrequencyPlanFreeRun and stay set for later searches; the f3
        ' spinner is in kHz, so 2 becomes 2000 Hz.
        FrequencyPlanner.FrequencyPlanFreeRun.MAXIMUM_FOUT_ERROR_PPM = nudMaximumError.Value
        FrequencyPlanner.FrequencyPlanFreeRun.MINIMUM_F3_LIMIT_HZ = nudMinimumF3.Value * 1000

        feedback = ""

        ' Same order-1 checks as btnNextConfiguration_Click; a failure returns False before any
        ' search runs.
        feedback = HandleError(feedback, FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, ctlFreqs.InputFrequencyHz), 1, True)

        If feedback.Length > 0 Then
            MsgBox("Input Clock Error: " & feedback)
            Return False
        End If

        feedback = HandleError(feedback, FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, ctlFreqs.OutputFrequencyHz), 1, False)

        If feedback.Length > 0 Then
            MsgBox("Output Clock Error: " & feedback)
            Return False
        End If

        ' Four searches: an exact crystal frequency converted from MHz to Hz (40 becomes
        ' 40,000,000) or a band from RATE_REGValue, each either normal or forced inexact.
        If rbXAXBFreq.Checked Then
            If cbxForceInexact.Checked Then
                outputList = plan.GetFrequencyPlansInexact(nudXAXBFreq.Value() * 1000000, ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator, False)
            Else
                outputList = plan.GetFrequencyPlans(nudXAXBFreq.Value() * 1000000, ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator, False)
            End If
        Else
            If cbxForceInexact.Checked Then
                Dim frequencyBand As FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType
                ' Here RATE_REGValue reads the range list, giving 6 for index 0 and 5 for index 1.
                frequencyBand = CType(Me.RATE_REGValue, FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType)
                outputList = plan.GetFrequencyPlansXAXBRangeInexact(frequencyBand, ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator)
            Else
                Dim frequencyBand As FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType
                frequencyBand = CType(Me.RATE_REGValue, FrequencyPlanner.FrequencyPlanFreeRun.XAXBFreqBandType)
                outputList = plan.GetFrequencyPlansXAXBRange(frequencyBand, ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator)
            End If
        End If

        ' One list is searched once and then split by lowercase DSPLL letter, index i matching A
        ' to D.
        letters = {"a", "b", "c", "d"}

        For i As Integer = 0 To 3
            If _dieWithPlans(i) Then

                _answers(i) = plan.SelectPlansByLetter(outputList, letters(i), useFreqBinning.Checked)

                ' A DSPLL left with no candidates is dropped, so later steps skip it.
                If (_answers(i).Count = 0) Then
                    _dieWithPlans(i) = False
                End If

            End If
        Next i

        Return True

    End Function


    ''' <summary>
    ''' Completes each selected plan with second-output data from its divider control, computes loop
    ''' bandwidths and writes all results into rtbAnswer; _planAnswer must already hold the picked
    ''' plans from btnNextPlans_Click.
    ''' </summary>
    Private Sub WriteResultsText()
        Dim answerBW As FrequencyPlanner.LoopBandwidthValues
        Dim loopbw As FrequencyPlanner.LoopBandwidth
        Dim dspllLetters() As String
        Dim lock As FrequencyPlanner.LockRange
        Dim answer As FrequencyPlanner.FrequencyPlanValuesM
        Dim answerS As String
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 3
            If _dieWithPlans(i) Then

                ' Takes the second output's divider and frequency from the control set up on the
                ' NCLS panel.
                _planAnswer(i).NC2_LS = _ctlNC2LS(i).LowSpeedDivider
                _planAnswer(i).fout2 = _ctlNC2LS(i).OutputClockFrequencyHz

                _planAnswer(i).inputRatios = New FrequencyPlanner.RatioList(False)
                _planAnswer(i).inputRatios.ReduceAll()

                _planAnswer(i).outputRatios = New FrequencyPlanner.RatioList(True)
                ' Slot 2 holds the second output's frequency over the plan's fout1.
                _planAnswer(i).outputRatios.SetRatio(2, New FrequencyPlanner.Ratio(_ctlNC2LS(i).OutputClockFrequencyHz, PlanAnswer(i).fout1))
                _planAnswer(i).outputRatios.ReduceAll()
            End If
        Next i

        dspllLetters = {"A", "B", "C", "D"}

        answerS = ""

        rtbAnswer.Text = ""

        lock = New FrequencyPlanner.LockRange(_chipType)
        loopbw = New FrequencyPlanner.LoopBandwidth(_chipType)

        ' Bandwidths are computed for every selected DSPLL before any text is written.
        For i = 0 To 3
            If _dieWithPlans(i) Then
                answerS = answerS & dspllLetters(i)
                _planAnswerBW(i) = loopbw.CalculateBandwidths(_planAnswer(i))
            End If
        Next i

        For i = 0 To 3
            If _dieWithPlans(i) Then

                ' The 1-based spinner value made 0-based points back at the candidate copied into
                ' _planAnswer, whose free-run fields are read below.
                j = _nudChoice(i).Value - 1

                answer = _planAnswer(i)
                answerBW = _planAnswerBW(i)

                Me.rtbAnswer.Text += "--- Frequency Plan for DSPLL: " + dspllLetters(i) + " ---" + vbCrLf + vbCrLf
                Me.rtbAnswer.Text += Glue.WriteFreqPlanAnswer(answer, answer.outputRatios, Me.CountInput, Me.CountOutput, False, _chipType)
                Me.rtbAnswer.Text += Glue.CreateLoopBWAnswer(_chipType, answerBW)
                Me.rtbAnswer.Text += lock.FindRange(Me.CountInput, Me.CountOutput, answer).ToString

                ' Actual CKOUT1 is shown in MHz (Hz divided by 1,000,000) with six decimals; the
                ' error is in ppm.
                _freeRunModeDetails(i) = "Free Run Mode Details: " & vbCrLf & _
                    "  Actual CKOUT1 while in Free Run: " & (_answers(i).Item(j).foutActual / 1000000).ToString("f6") & " MHz" + vbCrLf + _
                    "  Error between Actual and Desired CKOUT1: " & _answers(i).Item(j).foutError.ToString("f6") & " ppm" + vbCrLf + _
                    "  Actual CKOUT1/XA-XB Frequency Ratio: " & _answers(i).Item(j).ratio.ToString("f6") & vbCrLf + vbCrLf

                _freeRunError(i) = _answers(i).Item(j).foutError
                Me.rtbAnswer.Text += _freeRunModeDetails(i)

                ' Phase offset resolution is added for every chip option except the single-output
                ' one.
                If (_chipType <> PrecisionClock.ChipTypeOption.Si5375) Then
                    Me.rtbAnswer.Text += Glue.WritePhaseOffsetResolution(answer.N1_HS, CLng(answer.fosc))
                End If
                Me.rtbAnswer.Text += vbCrLf
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Appends a CRLF-prefixed line naming the clock and order, such as CKIN1, with the status
    ''' feedback when the status is not fine and order is within the active count; otherwise returns
    ''' errStr unchanged, so callers can chain calls and test for a non-empty result.
    ''' </summary>
    Private Function HandleError(ByVal errStr As String, _
                                 ByVal t As FrequencyPlanner.Status, _
                                 ByVal order As Integer, _
                                 ByVal isInput As Boolean) As String
        If (isInput) Then
            If ((order <= CountInput) AndAlso (Not t.isFine)) Then
                Return errStr & vbCrLf + "CKIN" & order.ToString & ": " & t.Feedback
            End If
        Else
            If ((order <= nudCountOutput.Value) AndAlso (Not t.isFine)) Then
                Return errStr & vbCrLf + "CKOUT" & order.ToString & ": " & t.Feedback
            End If
        End If

        Return errStr

    End Function

    ''' <summary>
    ''' Enables only DSPLL A's spinner and shows A's candidates in the grid.
    ''' </summary>
    Private Sub rbPlanA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPlanA.CheckedChanged
        nudChoiceA.Enabled = rbPlanA.Checked
        nudChoiceB.Enabled = Not rbPlanA.Checked
        nudChoiceC.Enabled = Not rbPlanA.Checked
        nudChoiceD.Enabled = Not rbPlanA.Checked
        UpdateGrid(0)
    End Sub

    ''' <summary>
    ''' Enables only DSPLL B's spinner and shows B's candidates.
    ''' </summary>
    Private Sub rbPlanB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPlanB.CheckedChanged
        nudChoiceA.Enabled = Not rbPlanB.Checked
        nudChoiceB.Enabled = rbPlanB.Checked
        nudChoiceC.Enabled = Not rbPlanB.Checked
        nudChoiceD.Enabled = Not rbPlanB.Checked
        UpdateGrid(1)
    End Sub

    ''' <summary>
    ''' Enables only DSPLL C's spinner and shows C's candidates.
    ''' </summary>
    Private Sub rbPlanC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPlanC.CheckedChanged
        nudChoiceA.Enabled = Not rbPlanC.Checked
        nudChoiceB.Enabled = Not rbPlanC.Checked
        nudChoiceC.Enabled = rbPlanC.Checked
        nudChoiceD.Enabled = Not rbPlanC.Checked
        UpdateGrid(2)
    End Sub

    ''' <summary>
    ''' Enables only DSPLL D's spinner and shows D's candidates.
    ''' </summary>
    Private Sub rbPlanD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPlanD.CheckedChanged
        nudChoiceA.Enabled = Not rbPlanD.Checked
        nudChoiceB.Enabled = Not rbPlanD.Checked
        nudChoiceC.Enabled = Not rbPlanD.Checked
        nudChoiceD.Enabled = rbPlanD.Checked
        UpdateGrid(3)
    End Sub

    ''' <summary>
    ''' Rebuilds the plan grid for one DSPLL: does nothing before Load has filled _nudChoice, hides
    ''' the grid with a message when the DSPLL is deselected or has no candidates, and otherwise
    ''' binds a fresh 11-column string table.
    ''' </summary>
    Private Sub UpdateGrid(ByVal chipNumber As Byte)

        Dim i As Integer
        Dim rowValues(10) As Object
        Dim table As System.Data.DataTable

        ' Guards against running before Load has assigned the spinner array.
        If _nudChoice(chipNumber) Is Nothing Then
            ' Do nothing
        Else

            ' Cleared first so no earlier DSPLL's table stays bound in the hidden cases.
            dgPlans.DataSource = Nothing

            If Not _dieWithPlans(chipNumber) Then
                Me.lblPossibleDirections.Text = "This DSPLL has not been selected to be configured or there are no solutions for this DSPLL. Select a different DSPLL below or restart the wizard."

                _nudChoice(chipNumber).Enabled = False
                dgPlans.Visible = False
                btnSave.Visible = False
                lblDesiredOutput.Visible = False
            ElseIf _answers(chipNumber).Count = 0 Then
                Me.lblPossibleDirections.Text = "No answers were found for this DSPLL. Click Back and redefine the search criteria to find some solutions. Remember that f3 can be as low as 2kHz."
                _nudChoice(chipNumber).Enabled = False
                dgPlans.Visible = False
                btnSave.Visible = False
                lblDesiredOutput.Visible = False
            Else
                table = New DataTable

                table.Columns.Add("Plan Number", GetType(String))
                table.Columns.Add("Error (PPM)", GetType(String))
                table.Columns.Add("Actual CKOUT1 / OSC_P/OSC_N", GetType(String))
                table.Columns.Add("OSC_P/OSC_N (MHz)", GetType(String))
                table.Columns.Add("Actual CKOUT1 (MHz)", GetType(String))
                table.Columns.Add("f3 (kHz)", GetType(String))
                table.Columns.Add("fosc (GHz)", GetType(String))
                table.Columns.Add("N1", GetType(String))
                table.Columns.Add("N2", GetType(String))
                table.Columns.Add("N31", GetType(String))
                table.Columns.Add("N32", GetType(String))

                ' Values are padded to fixed widths so columns line up; frequencies go to MHz, f3
                ' to kHz and fosc to GHz, and row 1 shows item 0.
                For i = 0 To _answers(chipNumber).Count - 1
                    rowValues(0) = (i + 1).ToString.PadLeft(6, " "c)
                    rowValues(1) = _answers(chipNumber).Item(i).foutError.ToString("f6").PadLeft(10, " "c)
                    rowValues(2) = _answers(chipNumber).Item(i).ratio.ToString("f6").PadLeft(10, " "c)
                    rowValues(3) = (_answers(chipNumber).Item(i).xaxbFreq / 1000000).ToString("f6").PadLeft(12, " "c)
                    rowValues(4) = (_answers(chipNumber).Item(i).foutActual / 1000000).ToString("f6").PadLeft(12, " "c)
                    rowValues(5) = (_answers(chipNumber).Item(i).f3 / 1000).ToString("f3").PadLeft(9, " "c)
                    rowValues(6) = (_answers(chipNumber).Item(i).fosc / 1000000000).ToString("f6").PadLeft(12, " "c)
                    rowValues(7) = _answers(chipNumber).Item(i).N1.ToString.PadLeft(7, " "c)
                    rowValues(8) = _answers(chipNumber).Item(i).N2.ToString.PadLeft(9, " "c)
                    rowValues(9) = _answers(chipNumber).Item(i).N31.ToString.PadLeft(7, " "c)
                    rowValues(10) = _answers(chipNumber).Item(i).N32.ToString.PadLeft(7, " "c)
                    ' rowValues is reused because Rows.Add copies its values into a new row on
                    ' each pass.
                    table.Rows.Add(rowValues)
                Next i

                dgPlans.DataSource = table

                ' The desired CKOUT1 comes from the first candidate, which exists because the list
                ' is non-empty here.
                lblDesiredOutput.Text = "Desired CKOUT1: " & (_answers(chipNumber).Item(0).foutUser / 1000000).ToString("f6") & " MHz"

                Me.lblPossibleDirections.Text = "Here are the possible free run solutions for the selected DSPLL, " & _
                                                "sorted with the smallest error between the desired output clock frequency and the " + _
                                                "calculated output clock frequency first. Enter the desired frequency plan number for " + _
                                                "each configurable DSPLL. Click Next when all are configured."
                ' Caps the spinner at the candidate count so btnNextPlans_Click cannot index past
                ' the list.
                _nudChoice(chipNumber).Maximum = _answers(chipNumber).Count
                Me.btnNextPlans.Enabled = True
                _nudChoice(chipNumber).Enabled = True
                dgPlans.Visible = True
                btnSave.Visible = True
                lblDesiredOutput.Visible = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only when turned on; the range button's handler reverses the enabling when that one is
    ''' chosen.
    ''' </summary>
    Private Sub rbXAXBFreq_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbXAXBFreq.CheckedChanged
        If rbXAXBFreq.Checked Then
            nudXAXBFreq.Enabled = True
            cbxFreqRange.Enabled = False
        End If
    End Sub

    Private Sub rbXAXBRange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbXAXBRange.CheckedChanged
        If rbXAXBRange.Checked Then
            nudXAXBFreq.Enabled = False
            cbxFreqRange.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Stack entries and MakePanelVisible use these values; their numeric order does not follow the
    ''' wizard's step order.
    ''' </summary>
    Private Enum PanelOption
        DSPLLSelection
        Configuration
        Results
        PossiblePlans
        SearchRefinements
        PaneNCLS
    End Enum
End Class
