''' <summary>
''' Runs a multi-step wizard that builds a clock frequency plan for up to four DSPLLs, A to D, held
''' in slots 0 to 3 of several parallel four-element arrays. Control moves from DSPLL selection to
''' configuration. From there it goes either through an exact divider search, or through search
''' refinements and a list of inexact candidate plans. It may then pass through the N3 and NCLS
''' divider panels before reaching the results panel, where WriteResultsText folds the divider
''' control values back into each plan and renders the text. Each Next handler pushes the panel it
''' leaves onto _lastScreenStack, and every Back button pops that stack. _dieWithPlans decides which
''' DSPLLs every loop touches. ChipType must be set before the form loads, because Load reads
''' _chipType for the title and for showing the count controls. After a DialogResult of OK the
''' caller reads PlanAnswer, PlanAnswerBW, FoutError and InexactModeDetailsString.
''' </summary>
Public Class frmFrequencyPlannerSi537x

    ''' <summary>
    ''' Set only through the ChipType property and read by Load, RunFreqPlan and WriteResultsText to
    ''' choose limits, labels and planner behaviour.
    ''' </summary>
    Private _chipType As PrecisionClock.ChipTypeOption
    Const FORM_TITLE As String = "Si537x DSPLLsim: Frequency Planner"
    ''' <summary>
    ''' One value per panel. MakePanelVisible shows exactly the matching panel and hides the other
    ''' six. Values of this type are boxed onto _lastScreenStack for Back navigation.
    ''' </summary>
    Private Enum PanelOption
        DSPLLSelection
        Configuration
        Results
        PossiblePlans
        SearchRefinements
        PanelN3
        PaneNCLS
    End Enum
    ''' <summary>
    ''' Outcome of RunFreqPlan. ParameterProblem keeps the user on Configuration, UseInexactMode
    ''' means no exact dividers were found, and AllIsWell means _planAnswer holds exact plans.
    ''' </summary>
    Private Enum FreqPlanResponse
        ParameterProblem
        UseInexactMode
        AllIsWell
    End Enum
    ''' <summary>
    ''' Untyped stack of PanelOption values, created in Load before the first panel is shown. Next
    ''' handlers push the panel being left, and btnBack_Click pops it to return there.
    ''' </summary>
    Private _lastScreenStack As Stack

    ''' <summary>
    ''' Candidate plan lists per DSPLL, replaced wholesale by RunInexactMode. The 1-based choice
    ''' counters index into each list via Item(Value - 1).
    ''' </summary>
    Private _inexactAnswers() As FrequencyPlanner.FrequencyPlanListInexact = New FrequencyPlanner.FrequencyPlanListInexact(3) {}
    ''' <summary>
    ''' Cleared when the Configuration panel is shown and set when the PossiblePlans panel is shown.
    ''' WriteResultsText adds the inexact details only while it is True.
    ''' </summary>
    Private _useInexactMode As Boolean
    ''' <summary>
    ''' Which DSPLLs get a plan. It is refreshed from the A to D checkboxes, cleared for DSPLLs
    ''' whose inexact search found nothing, and replaced entirely by the DieWithPlans setter.
    ''' </summary>
    Private _dieWithPlans() As Boolean = New Boolean(3) {}
    ''' <summary>
    ''' Plan per DSPLL. RunFreqPlan replaces the whole array with exact results, while
    ''' btnNextPlans_Click fills selected slots from chosen candidates. WriteResultsText then edits
    ''' the entries in place.
    ''' </summary>
    Private _planAnswer() As FrequencyPlanner.FrequencyPlanValuesM = New FrequencyPlanner.FrequencyPlanValuesM(3) {}
    Private _planAnswerBW() As FrequencyPlanner.LoopBandwidthValues = New FrequencyPlanner.LoopBandwidthValues(3) {}
    ''' <summary>
    ''' Elements start as Nothing and are filled only by WriteResultsText in inexact mode, so
    ''' exact-mode callers see Nothing entries.
    ''' </summary>
    Private _inexactModeDetails() As String = New String(3) {}
    ''' <summary>
    ''' The divider control and counter arrays are filled from designer controls in Load, so they
    ''' share the die index order. Until then they hold Nothing, which UpdateGrid checks for.
    ''' </summary>
    Private _ctlN32() As ctlN3WithMath = New ctlN3WithMath(3) {}
    Private _ctlNC2LS() As ctlNCLSWithMath = New ctlNCLSWithMath(3) {}
    Private _nudChoice() As NumericUpDown = New NumericUpDown(3) {}
    ''' <summary>
    ''' Error in ppm of the chosen inexact candidate per DSPLL, written only in inexact mode by
    ''' WriteResultsText.
    ''' </summary>
    Private _foutError() As Double = New Double(3) {}

    Public ReadOnly Property FoutError() As Double()
        Get
            Return _foutError
        End Get
    End Property

    ''' <summary>
    ''' The NumericUpDown Value is a Decimal and is converted implicitly to Integer here and in
    ''' CountInput.
    ''' </summary>
    Public ReadOnly Property CountOutput() As Integer
        Get
            Return nudCountOutput.Value
        End Get
    End Property

    Public ReadOnly Property CountInput() As Integer
        Get
            Return nudCountInput.Value
        End Get
    End Property

    Public WriteOnly Property DieWithPlans() As Boolean()
        Set(ByVal value As Boolean())
            _dieWithPlans = value
        End Set
    End Property

    ''' <summary>
    ''' Maps the XaXb range combo index to a register value. Index 0 (the 109 to 125.5 MHz item
    ''' added first in Load) gives 6 and index 1 (37 to 41 MHz) gives 5. Any other index, such as -1
    ''' with no selection, falls through and returns the Byte default 0.
    ''' </summary>
    Public ReadOnly Property RATE_REGValue() As Byte
        Get
            If cbxXaXbFreqRange.SelectedIndex = 0 Then
                Return 6
            ElseIf cbxXaXbFreqRange.SelectedIndex = 1 Then
                Return 5
            End If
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

    Public ReadOnly Property InexactModeDetailsString() As String()
        Get
            Return _inexactModeDetails
        End Get
    End Property

    ''' <summary>
    ''' Si5374 caps both counts at 1. Si5375 and Si5376 cap them at 2 and preselect 2, which later
    ''' routes the wizard through both divider panels. Other chip types leave the counters
    ''' untouched.
    ''' </summary>
    Public WriteOnly Property ChipType() As PrecisionClock.ChipTypeOption
        Set(ByVal value As PrecisionClock.ChipTypeOption)
            Select Case value
                Case PrecisionClock.ChipTypeOption.Si5374
                    Me.nudCountInput.Maximum = 1
                    Me.nudCountOutput.Maximum = 1
                    Me.nudCountInput.Value = 1
                    Me.nudCountOutput.Value = 1
                Case PrecisionClock.ChipTypeOption.Si5376, PrecisionClock.ChipTypeOption.Si5375
                    Me.nudCountInput.Maximum = 2
                    Me.nudCountOutput.Maximum = 2
                    Me.nudCountInput.Value = 2
                    Me.nudCountOutput.Value = 2
            End Select
            _chipType = value
        End Set
    End Property

    ''' <summary>
    ''' The first checked radio from rbA to rbD gives 0 to 3, and with none checked the result falls
    ''' back to 0.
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
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reflects the state after any inexact-mode pruning. A deviceNumber above the array bound
    ''' raises an IndexOutOfRangeException.
    ''' </summary>
    Public Function DoesDeviceGetPlan(ByVal deviceNumber As Byte) As Boolean
        Return _dieWithPlans(deviceNumber)
    End Function

    ''' <summary>
    ''' Copies checkbox A to D into slots 0 to 3. The loop follows the array length, so slots past 3
    ''' from a longer array set through DieWithPlans stay untouched.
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
        Next
    End Sub

    ''' <summary>
    ''' Pushing DSPLLSelection lets Back on Configuration return here. The die mask is refreshed
    ''' before any planning reads it.
    ''' </summary>
    Private Sub btnNextSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextSelection.Click
        _lastScreenStack.Push(PanelOption.DSPLLSelection)
        DoesDeviceGetPlanDynamic()
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    ''' <summary>
    ''' With the force checkbox set, the exact search is skipped and GoTo jumps straight to the
    ''' push. On ParameterProblem, Exit Sub returns before the push, so the user stays on
    ''' Configuration with no extra stack entry. Routing prefers the N3 panel when there is more
    ''' than one input, then NCLS when there is more than one output, else Results. For example, a
    ''' Si5376 with 2 inputs and 2 outputs goes to N3, then NCLS, then Results.
    ''' </summary>
    Private Sub btnNextConfiguration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextConfiguration.Click
        Dim ans As FreqPlanResponse
        If cbxForceInexact.Checked Then
            lblSearchDirections.Text = "An approximate value for the output clock frequency has been chosen. Enter the search refinements for the inexact mode frequency planning. This will help reduce the number of possible frequency plans."
            MakePanelVisible(PanelOption.SearchRefinements)
            GoTo SkipToHere
        End If
        ' Validates the frequencies and, when exact dividers exist, fills _planAnswer and the
        ' divider controls before the panel switch below.
        ans = RunFreqPlan()
        If ans = FreqPlanResponse.ParameterProblem Then
            Exit Sub
        ElseIf ans = FreqPlanResponse.UseInexactMode Then
            lblSearchDirections.Text = "Using an approximate value for the output clock frequency has been chosen. Enter the search refinements for the inexact mode frequency planning. This will help reduce the number of possible frequency plans."
            MakePanelVisible(PanelOption.SearchRefinements)
        ElseIf nudCountInput.Value > 1 Then
            MakePanelVisible(PanelOption.PanelN3)
        ElseIf nudCountOutput.Value > 1 Then
            MakePanelVisible(PanelOption.PaneNCLS)
        Else
            MakePanelVisible(PanelOption.Results)
        End If
SkipToHere:
        _lastScreenStack.Push(PanelOption.Configuration)
    End Sub

    ''' <summary>
    ''' MakePanelVisible(Results) also calls WriteResultsText, so the results text is rebuilt again
    ''' there after the call below.
    ''' </summary>
    Private Sub btnNextN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextN3.Click
        _lastScreenStack.Push(PanelOption.PanelN3)
        If nudCountOutput.Value > 1 Then
            MakePanelVisible(PanelOption.PaneNCLS)
        Else
            WriteResultsText()
            MakePanelVisible(PanelOption.Results)
        End If
    End Sub

    Private Sub btnNextNCLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextNCLS.Click
        _lastScreenStack.Push(PanelOption.PaneNCLS)
        WriteResultsText()
        MakePanelVisible(PanelOption.Results)
    End Sub

    ''' <summary>
    ''' Shared by every panel's Back button. Pop returns the boxed PanelOption, and CInt unboxes it
    ''' for MakePanelVisible. Returning to Configuration resets _useInexactMode, and an empty stack
    ''' only shows a message box.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackResults.Click, btnBackPlans.Click, btnBackSearch.Click, btnBackN3.Click, btnBackNCLS.Click, btnBackConfiguration.Click
        If _lastScreenStack.Count > 0 Then
            MakePanelVisible(CInt(_lastScreenStack.Pop()))
        Else
            MsgBox("stack is zero")
        End If
    End Sub

    ''' <summary>
    ''' Re-reading the checkboxes restores DSPLLs that an earlier search had pruned, before the new
    ''' search runs. Every choice counter is then reset to plan 1.
    ''' </summary>
    Private Sub btnNextSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextSearch.Click
        Dim i As Integer
        DoesDeviceGetPlanDynamic()
        RunInexactMode()

        For i = 0 To 3
            _nudChoice(i).Value = 1
        Next
        ' Checking B then A makes rbPlanA's CheckedChanged fire even if A was already checked, so
        ' the grid is rebuilt for DSPLL A with the fresh results.
        rbPlanB.Checked = True
        rbPlanA.Checked = True
        _lastScreenStack.Push(PanelOption.SearchRefinements)

        MakePanelVisible(PanelOption.PossiblePlans)
    End Sub

    ''' <summary>
    ''' The counter value is 1-based. For example, nudChoiceB at 3 copies _inexactAnswers(1).Item(2)
    ''' into a new plan for slot 1. The free-run checkbox is applied to each copied plan.
    ''' </summary>
    Private Sub btnNextPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPlans.Click
        Dim i As Integer
        For i = 0 To 3
            If _dieWithPlans(i) Then
                _planAnswer(i) = New FrequencyPlanner.FrequencyPlanValuesM(_inexactAnswers(i).Item(_nudChoice(i).Value - 1))
                _planAnswer(i).useFreeRun = cbxEnableFreeRunMode.Checked
            End If
        Next
        ' Fills the divider controls the same way RunFreqPlan does for exact plans, so both paths
        ' reach the N3, NCLS and Results panels with the same control state.
        If nudCountInput.Value > 1 Then
            For i = 0 To 3
                If _dieWithPlans(i) Then
                    _ctlN32(i).F3_Hz = _planAnswer(i).f3
                    _ctlN32(i).N3 = _planAnswer(i).N31
                    _ctlN32(i).EquationVisible = True
                Else
                    _ctlN32(i).EquationVisible = False
                End If
            Next
        End If
        If nudCountOutput.Value > 1 Then
            For i = 0 To 3
                If _dieWithPlans(i) Then
                    _ctlNC2LS(i).FOSC = _planAnswer(i).fosc
                    _ctlNC2LS(i).N1_HS = _planAnswer(i).N1_HS
                    _ctlNC2LS(i).LowSpeedDivider = _planAnswer(i).NC1_LS
                    _ctlNC2LS(i).EquationVisible = True
                Else
                    _ctlNC2LS(i).EquationVisible = False
                End If
            Next
        End If
        _lastScreenStack.Push(PanelOption.PossiblePlans)
        If nudCountInput.Value > 1 Then
            MakePanelVisible(PanelOption.PanelN3)
        ElseIf nudCountOutput.Value > 1 Then
            MakePanelVisible(PanelOption.PaneNCLS)
        Else
            WriteResultsText()
            MakePanelVisible(PanelOption.Results)
        End If
    End Sub

    ''' <summary>
    ''' DialogResult OK tells the caller that the public plan properties hold the finished answer.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Shared by the Cancel button on every panel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelPlans.Click, btnCancelResults.Click, btnCancelSearch.Click, btnCancelSelection.Click, btnCancelN3.Click, btnCancelNCLS.Click, btnCancelConfiguration.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Besides switching panels, three cases have side effects. Configuration clears the inexact
    ''' flag, PossiblePlans sets it, and Results regenerates the answer text. The flag therefore
    ''' records whether PossiblePlans was shown after Configuration was last shown.
    ''' </summary>
    Private Sub MakePanelVisible(ByVal p As PanelOption)
        Select Case p
            Case PanelOption.DSPLLSelection
                Me.pDSPLLSelection.Visible = True
                Me.pConfiguration.Visible = False
                Me.pResults.Visible = False
                Me.pSearchRefinements.Visible = False
                Me.pPossibleFrequencyPlans.Visible = False
                Me.pN3.Visible = False
                Me.pNCLS.Visible = False
            Case PanelOption.Configuration
                _useInexactMode = False
                Me.pDSPLLSelection.Visible = False
                Me.pConfiguration.Visible = True
                Me.pResults.Visible = False
                Me.pSearchRefinements.Visible = False
                Me.pPossibleFrequencyPlans.Visible = False
                Me.pN3.Visible = False
                Me.pNCLS.Visible = False
            Case PanelOption.Results
                WriteResultsText()
                Me.pDSPLLSelection.Visible = False
                Me.pConfiguration.Visible = False
                Me.pResults.Visible = True
                Me.pSearchRefinements.Visible = False
                Me.pPossibleFrequencyPlans.Visible = False
                Me.pN3.Visible = False
                Me.pNCLS.Visible = False
            Case PanelOption.SearchRefinements
                Me.pDSPLLSelection.Visible = False
                Me.pConfiguration.Visible = False
                Me.pResults.Visible = False
                Me.pSearchRefinements.Visible = True
                Me.pPossibleFrequencyPlans.Visible = False
                Me.pN3.Visible = False
                Me.pNCLS.Visible = False
            Case PanelOption.PossiblePlans
                _useInexactMode = True
                Me.pDSPLLSelection.Visible = False
                Me.pConfiguration.Visible = False
                Me.pResults.Visible = False
                Me.pSearchRefinements.Visible = False
                Me.pPossibleFrequencyPlans.Visible = True
                Me.pN3.Visible = False
                Me.pNCLS.Visible = False
            Case PanelOption.PanelN3
                Me.pDSPLLSelection.Visible = False
                Me.pConfiguration.Visible = False
                Me.pResults.Visible = False
                Me.pSearchRefinements.Visible = False
                Me.pPossibleFrequencyPlans.Visible = False
                Me.pN3.Visible = True
                Me.pNCLS.Visible = False
            Case PanelOption.PaneNCLS
                Me.pDSPLLSelection.Visible = False
                Me.pConfiguration.Visible = False
                Me.pResults.Visible = False
                Me.pSearchRefinements.Visible = False
                Me.pPossibleFrequencyPlans.Visible = False
                Me.pN3.Visible = False
                Me.pNCLS.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' The order of the combo items fixes the index-to-register mapping in RATE_REGValue. Selecting
    ''' index 0 makes the default register value 6. Si5374 hides the count controls because ChipType
    ''' has fixed both counts at 1.
    ''' </summary>
    Private Sub frmFrequencyPlannerSi537x_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Me.Text = FORM_TITLE & " for " & PrecisionClockEVB.Identifier.GetApolloString(_chipType)
        cbxXaXbFreqRange.Items.Add("Range: 109 to 125.5 MHz")
        cbxXaXbFreqRange.Items.Add("Range: 37 to 41 MHz")
        cbxXaXbFreqRange.SelectedIndex = 0
        cbxXaXbFreqRange.Visible = True
        lblXaXbFreq.Visible = True
        cbxEnableUniqueFosc.Visible = False
        If _chipType = PrecisionClock.ChipTypeOption.Si5374 Then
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
        ' Wiring the designer controls into arrays lets the die loops address DSPLL A to D by
        ' index. UpdateGrid does nothing until this has run.
        _ctlN32(0) = Me.ctlN3A
        _ctlN32(1) = Me.ctlN3B
        _ctlN32(2) = Me.ctlN3C
        _ctlN32(3) = Me.ctlN3D
        _ctlNC2LS(0) = Me.ctlNCLSA
        _ctlNC2LS(1) = Me.ctlNCLSB
        _ctlNC2LS(2) = Me.ctlNCLSC
        _ctlNC2LS(3) = Me.ctlNCLSD
        _nudChoice(0) = nudChoiceA
        _nudChoice(1) = nudChoiceB
        _nudChoice(2) = nudChoiceC
        _nudChoice(3) = nudChoiceD
        ' Created here rather than at declaration, so no Next or Back handler may run before Load.
        _lastScreenStack = New Stack
        cbxForceInexact.Visible = True
        MakePanelVisible(PanelOption.DSPLLSelection)
    End Sub

    ''' <summary>
    ''' Checks the input frequency and then the output frequency against the chip's ranges. It then
    ''' asks the planner for exact dividers using the input frequency, the ratio numerator and
    ''' denominator, and the die mask. A result of Nothing selects inexact mode. Otherwise the
    ''' returned array replaces _planAnswer and seeds the N3 and NCLS controls for each selected
    ''' DSPLL.
    ''' </summary>
    Private Function RunFreqPlan() As frmFrequencyPlannerSi537x.FreqPlanResponse
        Dim errStr As String = ""
        Dim ans As FrequencyPlanner.Status
        Dim exactPlans() As FrequencyPlanner.FrequencyPlanValuesM
        ans = FrequencyPlanner.Range.IsValidInputFrequency(_chipType, False, ctlFreqs.InputFrequencyHz)
        ' HandleError prefixes a line break, so a failing check produces a message that starts on
        ' a new line after "Input Clock Error: ".
        errStr = HandleError(errStr, ans, 1, True)
        If errStr.Length > 0 Then
            MsgBox("Input Clock Error: " & errStr, MsgBoxStyle.Information, "Si537x DSPLLsim")
            Return FreqPlanResponse.ParameterProblem
        End If
        ' Reached only when the input check left errStr empty, so any text here comes from the
        ' output check alone.
        ans = FrequencyPlanner.Range.IsValidOutputFrequency(_chipType, False, False, ctlFreqs.OutputFrequencyHz)
        errStr = HandleError(errStr, ans, 1, False)
        If errStr.Length > 0 Then
            MsgBox("Output Clock Error: " & errStr, MsgBoxStyle.Information, "Si537x DSPLLsim")
            Return FreqPlanResponse.ParameterProblem
        End If
        exactPlans = FrequencyPlanner.FrequencyPlanInexact.RunApolloFindDividers(ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator, _dieWithPlans)
        If exactPlans Is Nothing Then
            Return FreqPlanResponse.UseInexactMode
        End If

        ' The planner's array replaces the field outright, so its length, and not the size
        ' declared above, is what the die loops index into.
        _planAnswer = exactPlans

        If nudCountInput.Value > 1 Then
            For i As Integer = 0 To 3
                If _dieWithPlans(i) Then
                    _ctlN32(i).F3_Hz = _planAnswer(i).f3
                    _ctlN32(i).N3 = _planAnswer(i).N31
                    _ctlN32(i).EquationVisible = True
                Else
                    _ctlN32(i).EquationVisible = False
                End If
            Next
        End If
        If nudCountOutput.Value > 1 Then
            For i As Integer = 0 To 3
                If _dieWithPlans(i) Then
                    _ctlNC2LS(i).FOSC = _planAnswer(i).fosc
                    _ctlNC2LS(i).N1_HS = _planAnswer(i).N1_HS
                    _ctlNC2LS(i).LowSpeedDivider = _planAnswer(i).NC1_LS
                    _ctlNC2LS(i).EquationVisible = True
                Else
                    _ctlNC2LS(i).EquationVisible = False
                End If
            Next
        End If
        Return FreqPlanResponse.AllIsWell
    End Function

    ''' <summary>
    ''' The first loop pulls the second-channel values that the user may have edited in the divider
    ''' controls back into each plan: NC2_LS, N32, fout2 and fin2. It also rebuilds the ratio lists,
    ''' where slot 2 holds CKIN2 over fin1 on the input side and fout2 over fout1 on the output
    ''' side. This runs even when the counts are 1.
    ''' </summary>
    Private Sub WriteResultsText()
        For die As Integer = 0 To 3
            If _dieWithPlans(die) Then
                _planAnswer(die).NC2_LS = _ctlNC2LS(die).LowSpeedDivider
                _planAnswer(die).N32 = _ctlN32(die).N3
                _planAnswer(die).fout2 = _ctlNC2LS(die).OutputClockFrequencyHz
                _planAnswer(die).fin2 = _ctlN32(die).CKIN_Hz
                _planAnswer(die).inputRatios = New FrequencyPlanner.RatioList(False)
                _planAnswer(die).inputRatios.SetRatio(2, New FrequencyPlanner.Ratio(_ctlN32(die).CKIN_Hz, PlanAnswer(die).fin1))
                _planAnswer(die).inputRatios.ReduceAll()
                _planAnswer(die).outputRatios = New FrequencyPlanner.RatioList(True)
                _planAnswer(die).outputRatios.SetRatio(2, New FrequencyPlanner.Ratio(_ctlNC2LS(die).OutputClockFrequencyHz, PlanAnswer(die).fout1))
                _planAnswer(die).outputRatios.ReduceAll()
            End If
        Next

        Dim ans As FrequencyPlanner.LoopBandwidthValues
        Dim loopBW As FrequencyPlanner.LoopBandwidth
        Dim devLetter() As String = New String(3) {"A", "B", "C", "D"}
        Dim str As String = ""
        Dim i As Integer
        Dim j As Integer
        Dim str1 As String, str2 As String, str3 As String, str4 As String, str5 As String
        Dim r1 As FrequencyPlanner.Ratio
        Dim r2 As FrequencyPlanner.Ratio
        Dim r3 As FrequencyPlanner.Ratio
        Dim r4 As FrequencyPlanner.Ratio
        Dim r5 As FrequencyPlanner.Ratio
        rtbAnswer.Text = ""
        ' The lock range and loop bandwidth calculators are built per chip type and reused for
        ' every DSPLL in the loops below.
        Dim lr As New FrequencyPlanner.LockRange(_chipType)
        loopBW = New FrequencyPlanner.LoopBandwidth(_chipType)
        ' Bandwidths for all selected DSPLLs are computed before any text is written and kept in
        ' _planAnswerBW for the PlanAnswerBW property.
        For i = 0 To 3
            If _dieWithPlans(i) Then
                str += devLetter(i)
                _planAnswerBW(i) = loopBW.CalculateBandwidths(_planAnswer(i))
            End If
        Next
        For i = 0 To 3
            ' j re-derives the chosen candidate index from the counter. It is only used in inexact
            ' mode, for the candidate's actual output and its error.
            j = _nudChoice(i).Value - 1
            If _dieWithPlans(i) Then
                Dim plan As FrequencyPlanner.FrequencyPlanValuesM
                plan = _planAnswer(i)
                ans = _planAnswerBW(i)
                rtbAnswer.Text &= "--- Frequency Plan for DSPLL: " & devLetter(i) & " ---" & vbCrLf & vbCrLf
                rtbAnswer.Text &= Glue.WriteFreqPlanAnswer(plan, plan.outputRatios, nudCountInput.Value, nudCountOutput.Value, False, _chipType)
                rtbAnswer.Text &= Glue.CreateLoopBWAnswer(_chipType, ans)
                rtbAnswer.Text &= lr.FindRange(nudCountInput.Value, nudCountOutput.Value, plan).ToString
                ' Phase offset resolution, computed from N1_HS and fosc, is written for every chip
                ' type except Si5374.
                If _chipType <> PrecisionClock.ChipTypeOption.Si5374 Then
                    rtbAnswer.Text &= Glue.WritePhaseOffsetResolution(plan.N1_HS, plan.fosc)
                End If
                If _useInexactMode Then
                    ' foutActual is in Hz. For example, 155519000 Hz divided by 1e6 prints as
                    ' "155.519000 MHz", and foutError prints to six decimals in ppm.
                    _inexactModeDetails(i) = "Inexact Mode Details: " & vbCrLf & "  Actual CKOUT1 while in Free Run: " & (_inexactAnswers(i).Item(j).foutActual / 1000000.0R).ToString("f6") & " MHz" & vbCrLf & "  Error between Actual and Desired CKOUT1: " & _inexactAnswers(i).Item(j).foutError.ToString("f6") & " ppm" & vbCrLf & vbCrLf
                    _foutError(i) = _inexactAnswers(i).Item(j).foutError
                    str1 = ""
                    str2 = ""
                    str3 = ""
                    str4 = ""
                    str5 = ""
                    ' CKOUT1 to CKIN1 is N2 over N1 times N31. For example, N2 = 1000, N1 = 8 and
                    ' N31 = 25 give 1000/200, a ratio of 5. Each later output is compared by
                    ' NC1_LS over its own low-speed divider, and only the lines up to the output
                    ' count are filled.
                    If nudCountOutput.Value >= 1 Then
                        r1 = New FrequencyPlanner.Ratio(_planAnswer(i).N2, _planAnswer(i).N1 * _planAnswer(i).N31)
                        r1.Reduce()
                        str1 = "    CKOUT1 to CKIN1: " & r1.ToString() & vbCrLf
                    End If
                    If nudCountOutput.Value >= 2 Then
                        r2 = New FrequencyPlanner.Ratio(_planAnswer(i).NC1_LS, _planAnswer(i).NC2_LS)
                        r2.Reduce()
                        str2 = "    CKOUT2 to CKOUT1: " & r2.ToString() & vbCrLf
                    End If
                    If nudCountOutput.Value >= 3 Then
                        r3 = New FrequencyPlanner.Ratio(_planAnswer(i).NC1_LS, _planAnswer(i).NC3_LS)
                        r3.Reduce()
                        str3 = "    CKOUT3 to CKOUT1: " & r3.ToString() & vbCrLf
                    End If
                    If nudCountOutput.Value >= 4 Then
                        r4 = New FrequencyPlanner.Ratio(_planAnswer(i).NC1_LS, _planAnswer(i).NC4_LS)
                        r4.Reduce()
                        str4 = "    CKOUT4 to CKOUT1: " & r4.ToString() & vbCrLf
                    End If
                    If nudCountOutput.Value = 5 Then
                        r5 = New FrequencyPlanner.Ratio(_planAnswer(i).NC1_LS, _planAnswer(i).NC5_LS)
                        r5.Reduce()
                        str5 = "    CKOUT5 to CKOUT1: " & r5.ToString() & vbCrLf
                    End If
                    _inexactModeDetails(i) &= "  Actual Output Clock Multiplication Ratios " & vbCrLf & str1 & str2 & str3 & str4 & str5
                    rtbAnswer.Text &= _inexactModeDetails(i)
                End If
                rtbAnswer.Text &= vbCrLf
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds a line of the form "CKIN1: feedback" or "CKOUT1: feedback" only when order is within
    ''' the input or output count and the status is not fine. In every other case errStr comes back
    ''' unchanged.
    ''' </summary>
    Private Function HandleError(ByVal errStr As String, ByVal t As FrequencyPlanner.Status, ByVal order As Integer, ByVal isInput As Boolean) As String
        If isInput Then
            If order <= nudCountInput.Value AndAlso t.isFine = False Then
                Return errStr & vbCrLf & "CKIN" & order.ToString & ": " & t.Feedback
            End If
        Else
            If order <= nudCountOutput.Value AndAlso t.isFine = False Then
                Return errStr & vbCrLf & "CKOUT" & order.ToString & ": " & t.Feedback
            End If
        End If
        Return errStr
    End Function

    ''' <summary>
    ''' The refinement counters are passed through, with the minimum f3 entered in kHz scaled to Hz.
    ''' For example, 2 becomes 2000, matching the 2 kHz hint in UpdateGrid.
    ''' </summary>
    Private Sub RunInexactMode()
        _inexactAnswers = FrequencyPlanner.FrequencyPlanInexact.RunApolloFindDividersAdvanced(ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator, _dieWithPlans, nudMaximumError.Value, nudMinimumF3.Value * 1000, nudMaxN1Count.Value, cbxEnableUniqueFosc.Checked, useFreqBinning.Checked)
        ' Any DSPLL whose candidate list is empty is dropped from the mask, so later loops and
        ' DoesDeviceGetPlan skip it. DSPLLs not selected stay False.
        For i As Integer = 0 To 3
            If _dieWithPlans(i) Then
                If _inexactAnswers(i).Count = 0 Then
                    _dieWithPlans(i) = False
                Else
                    _dieWithPlans(i) = True
                End If
            End If
        Next
        ' The same B-then-A toggle as in btnNextSearch_Click forces the grid to show DSPLL A's new
        ' candidates.
        rbPlanB.Checked = True
        rbPlanA.Checked = True
    End Sub

    ''' <summary>
    ''' Each plan radio enables only its own DSPLL's counter and rebuilds the grid for that DSPLL.
    ''' The handler runs on uncheck as well as check.
    ''' </summary>
    Private Sub rbPlanA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPlanA.CheckedChanged
        nudChoiceA.Enabled = rbPlanA.Checked
        nudChoiceB.Enabled = Not rbPlanA.Checked
        nudChoiceC.Enabled = Not rbPlanA.Checked
        nudChoiceD.Enabled = Not rbPlanA.Checked
        UpdateGrid(0)
    End Sub

    Private Sub rbPlanB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPlanB.CheckedChanged
        nudChoiceA.Enabled = Not rbPlanB.Checked
        nudChoiceB.Enabled = rbPlanB.Checked
        nudChoiceC.Enabled = Not rbPlanB.Checked
        nudChoiceD.Enabled = Not rbPlanB.Checked
        UpdateGrid(1)
    End Sub

    Private Sub rbPlanC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPlanC.CheckedChanged
        nudChoiceA.Enabled = Not rbPlanC.Checked
        nudChoiceB.Enabled = Not rbPlanC.Checked
        nudChoiceC.Enabled = rbPlanC.Checked
        nudChoiceD.Enabled = Not rbPlanC.Checked
        UpdateGrid(2)
    End Sub

    Private Sub rbPlanD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPlanD.CheckedChanged
        nudChoiceA.Enabled = Not rbPlanD.Checked
        nudChoiceB.Enabled = Not rbPlanD.Checked
        nudChoiceC.Enabled = Not rbPlanD.Checked
        nudChoiceD.Enabled = rbPlanD.Checked
        UpdateGrid(3)
    End Sub

    ''' <summary>
    ''' The Nothing check stops calls made before Load has filled _nudChoice. Both empty states hide
    ''' the grid, the save button and the desired-output label, and disable the counter so it cannot
    ''' be edited.
    ''' </summary>
    Private Sub UpdateGrid(ByVal chipNumber As Byte)
        If _nudChoice(chipNumber) Is Nothing Then Exit Sub
        dgPlans.DataSource = Nothing
        If _dieWithPlans(chipNumber) = False Then
            lblPossibleDirections.Text = "This DSPLL has not been selected to be configured or there are no solutions for this DSPLL. Select a different DSPLL below or restart the wizard."
            _nudChoice(chipNumber).Enabled = False
            dgPlans.Visible = False
            btnSave.Visible = False
            lblDesiredOutput.Visible = False
            Exit Sub
        End If
        If _inexactAnswers(chipNumber).Count = 0 Then
            lblPossibleDirections.Text = "No answers were found for this DSPLL. Click Back and redefine the search criteria to find some solutions. Remember that f3 can be as low as 2kHz."
            _nudChoice(chipNumber).Enabled = False
            dgPlans.Visible = False
            btnSave.Visible = False
            lblDesiredOutput.Visible = False
            Exit Sub
        End If
        Dim dtResults As DataTable
        Dim rowAdd(7) As Object
        dtResults = New DataTable
        dtResults.Columns.Add("Plan Number", GetType(String))
        dtResults.Columns.Add("Actual CKOUT1 (MHz)", GetType(String))
        dtResults.Columns.Add("Error (PPM)", GetType(String))
        dtResults.Columns.Add("f3 (kHz)", GetType(String))
        dtResults.Columns.Add("fosc (GHz)", GetType(String))
        dtResults.Columns.Add("N1", GetType(String))
        dtResults.Columns.Add("N2", GetType(String))
        dtResults.Columns.Add("N3", GetType(String))
        ' Plan numbers are 1-based to match the counter. For example, f3 = 19440 Hz shows as
        ' "19.440" kHz, and fosc = 4976640000 Hz shows as "4.976640" GHz, each left-padded to
        ' fixed widths.
        For i As Integer = 0 To _inexactAnswers(chipNumber).Count - 1
            rowAdd(0) = (i + 1).ToString().PadLeft(6, " "c)
            rowAdd(1) = (_inexactAnswers(chipNumber).Item(i).foutActual / 1000000.0R).ToString("f6").PadLeft(12, " "c)
            rowAdd(2) = _inexactAnswers(chipNumber).Item(i).foutError.ToString("f6").PadLeft(10, " "c)
            rowAdd(3) = (_inexactAnswers(chipNumber).Item(i).f3 / 1000.0R).ToString("f3").PadLeft(9, " "c)
            rowAdd(4) = (_inexactAnswers(chipNumber).Item(i).fosc / 1000000000.0R).ToString("f6").PadLeft(12, " "c)
            rowAdd(5) = _inexactAnswers(chipNumber).Item(i).N1.ToString().PadLeft(7, " "c)
            rowAdd(6) = _inexactAnswers(chipNumber).Item(i).N2.ToString().PadLeft(9, " "c)
            rowAdd(7) = _inexactAnswers(chipNumber).Item(i).N31.ToString().PadLeft(7, " "c)
            dtResults.Rows.Add(rowAdd)
        Next

        dgPlans.DataSource = dtResults
        ' The desired CKOUT1 is read from the first candidate's foutUser, which the code treats as
        ' the same for every candidate in a list.
        lblDesiredOutput.Text = "Desired CKOUT1: " & (_inexactAnswers(chipNumber).Item(0).foutUser / 1000000.0R).ToString("f6") & " MHz"
        lblPossibleDirections.Text = "Here are the possible inexact solutions, sorted with the smallest error between the desired output clock frequency and the calculated output clock frequency first. Enter the desired frequency plan number for each configurable DSPLL. Click Next when all are configured."
        ' Capping the counter at the list count keeps Value - 1 a valid Item index in
        ' btnNextPlans_Click and WriteResultsText.
        _nudChoice(chipNumber).Maximum = _inexactAnswers(chipNumber).Count
        btnNextPlans.Enabled = True
        _nudChoice(chipNumber).Enabled = True
        btnNextPlans.Enabled = True
        dgPlans.Visible = True
        btnSave.Visible = True
        lblDesiredOutput.Visible = True
    End Sub

    ''' <summary>
    ''' Saves the candidate list of the DSPLL whose plan radio is checked. DSPLL D is the fallback
    ''' when none of A to C is checked.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If rbPlanA.Checked Then
                _inexactAnswers(0).SaveToCSVFile(Me.SaveFileDialog.FileName)
            ElseIf rbPlanB.Checked Then
                _inexactAnswers(1).SaveToCSVFile(Me.SaveFileDialog.FileName)
            ElseIf rbPlanC.Checked Then
                _inexactAnswers(2).SaveToCSVFile(Me.SaveFileDialog.FileName)
            Else
                _inexactAnswers(3).SaveToCSVFile(Me.SaveFileDialog.FileName)
            End If
        End If
    End Sub

End Class
