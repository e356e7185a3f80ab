' Runs the frequency-plan wizard from the outputs panel to the results panel. The outputs Next
' button validates each active output frequency and then asks FrequencyPlanMultiple for an exact
' plan. If a plan is found, it goes either to the results text or, in frame-sync mode, to the
' input-rate panel. If none is found, the user can set search refinements and pick one plan from a
' grid of inexact plans built by FrequencyPlanInexact. The user then sets the N3 and low-speed
' dividers of the other clocks, and those values are merged into _planAnswer for the final report.
' MakePanelVisible shows one wizard panel at a time, and the _cameFrom flags tell the results Back
' button where to return.
Imports FrequencyPlanner

Partial Public Class frmFrequencyPlannerInexact2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for planning. Each active output is checked against the chip type's range first,
    ''' because an invalid frequency would otherwise reach the planner.
    ''' </summary>
    Private Sub btnNextOutputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextOutputs.Click

        'reset inexact mode details
        _inexactModeDetails = ""

        'first validate all inputs and outputs are within de chDeviceType's range
        Dim strErrors As String = ""
        'validate ranges, first outputs
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CLng(ctlFreqs.OutputFrequencyHz)), 1, False)
        ' HandleError skips outputs whose number is above nudCountOutput, so outputs that are
        ' turned off never block the search.
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CLng(CtlRatioOut2.OutputFrequencyHz)), 2, False)
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CLng(CtlRatioOut3.OutputFrequencyHz)), 3, False)
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CLng(CtlRatioOut4.OutputFrequencyHz)), 4, False)
        ' With frame sync enabled, the CKOUT5 frequency comes from the frame-sync control instead
        ' of its ratio control.
        If cbxEnableFSYNC.Checked Then
            strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CtlNCLSFsyncWithMath1.OutputClock5FrequencyHz), 5, False)
        Else
            strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CLng(CtlRatioOut5.OutputFrequencyHz)), 5, False)
        End If

        ' Any error message aborts the click, so the wizard stays on the outputs panel.
        If strErrors.Length > 0 Then 'display errors
            MsgBox("Output Clocks Error: " & strErrors)
            Exit Sub
        End If

        'enable OK button if Exact Mode will find a solution
        Dim planList As FrequencyPlanListM

        'Next try to get the Exact Mode frequency plan
        'set up the input
        Dim multiPlanner As FrequencyPlanMultiple
        'build input ratio list
        Dim riList As New RatioList(False)
        ' Input ratios are given for CKIN2 to CKIN4 only. With frame sync, CKIN3 and CKIN4 are
        ' forced to 1/1 and their ratio controls are ignored.
        riList.SetRatio(2, New Ratio(CtlRatioIn2.RatioNumerator, CtlRatioIn2.RatioDenominator))
        If cbxEnableFSYNC.Checked Then
            riList.SetRatio(3, New Ratio(1, 1))
            riList.SetRatio(4, New Ratio(1, 1))
        Else
            riList.SetRatio(3, New Ratio(CtlRatioIn3.RatioNumerator, CtlRatioIn3.RatioDenominator))
            riList.SetRatio(4, New Ratio(CtlRatioIn4.RatioNumerator, CtlRatioIn4.RatioDenominator))
        End If
        riList.ReduceAll()

        'output ratios
        Dim roList As New RatioList(True)
        roList.SetRatio(2, New Ratio(CtlRatioOut2.RatioNumerator, CtlRatioOut2.RatioDenominator))
        roList.SetRatio(3, New Ratio(CtlRatioOut3.RatioNumerator, CtlRatioOut3.RatioDenominator))
        roList.SetRatio(4, New Ratio(CtlRatioOut4.RatioNumerator, CtlRatioOut4.RatioDenominator))
        If cbxEnableFSYNC.Checked Then
            ' In frame-sync mode, CKOUT5 is expressed as 1 over the frame-sync control's low-speed
            ' divider.
            roList.SetRatio(5, New Ratio(1, CtlNCLSFsyncWithMath1.LowSpeedDivider))
        Else
            roList.SetRatio(5, New Ratio(CtlRatioOut5.RatioNumerator, CtlRatioOut5.RatioDenominator))
        End If
        roList.ReduceAll()

        'instead of using CalcMulti class which does the frequency planning with simple fractions,
        'use a new frequency planner based on NEW algorithm, that handles fractional CKUOT clocks ratios,
        'i.e. all real numbers to 1Hz resolution.
        multiPlanner = New FrequencyPlanMultiple
        ' Search caps for N1 and N2 are set on the planner before FindDividers runs.
        multiPlanner.N1_MAX_FIND = 10000
        multiPlanner.N2_MAX_FIND = 100
        Dim chipRange As New Range(_chipType)
        ' The narrowband flag comes from a Range built for the current chip type and is also used
        ' later to choose the no-plan message.
        planList = multiPlanner.FindDividers(ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator, chipRange.UseNarrowband, cbxEnableFSYNC.Checked, riList, roList)

        ' A non-empty list means an exact plan exists. An empty list falls through to the inexact
        ' or no-solution branch.
        If planList.Count > 0 Then
            ' there are no CKOUT to CKIN output frequency ratio RE-specification. Find an exact plan
            ' sort the list of inexact possible frequency plans by smallest difference between actual output clock frequency and desired output frequency
            planList.Sortf3Ascending()
            ' After the list is sorted, the first entry becomes the working answer shared with
            ' WriteResultsText and the later panels.
            _planAnswer = planList.Item(0)

            ' In frame-sync mode, a plan whose NC5_LS exceeds 2^20 - 1 (1,048,575) is rejected
            ' with a message, and the wizard stays on the outputs panel.
            If cbxEnableFSYNC.Checked And _planAnswer.NC5_LS > 2 ^ 20 - 1 Then  'when CK_CONFIG_REG is 1, the LS divider should be 20 bits. It is currently 19 bits.
                'check 20 bit limit of LS output divider in frame sync mode
                MsgBox("NC5_LS is out of range. NC5_LS when using frame sync mode (CK_CONFIG_REG = 1) is limited to " _
                       & "19 bits. attempted value = 0x" & _planAnswer.NC5_LS.ToString("X") & "" _
                       & "Please contact Contoso Devices for assistance.")
                Exit Sub

            ElseIf cbxEnableFSYNC.Checked Then
                ' Frame-sync plans go to the input-rate panel first, and both rate controls
                ' receive the planned CKOUT5 frequency.
                MakePanelVisible(PanelOption.Ckinrate)
                Me.ckinrate3.SetFsout(_planAnswer.fout5)
                Me.ckinrate4.SetFsout(_planAnswer.fout5)

                ' False here so that Back from results does not return to the outputs panel.
                _cameFromExactMode = False
            Else

                ' True so that Back from results returns to this outputs panel.
                _cameFromExactMode = True
                WriteResultsText()
                MakePanelVisible(PanelOption.Results)
                ' OK is enabled only once a complete plan has been written to the results.
                btnOk.Enabled = True
            End If

        Else
            ' Without permission for inexact mode, the wizard goes straight to a "no answer"
            ' result.
            If _allowInexact Then
                'choose to do an inexact mode frequency plan
                'first - check if crossover frequency is exceeded. If not, change the minimum f3 acordingly:
                If ctlFreqs.OutputFrequencyHz < FrequencyPlanInexact.CROSS_OVER_FREQ_HZ Then
                    ' Below the crossover frequency, the minimum f3 is fixed at 16 kHz and the
                    ' spinner is locked, so RunInexactMode later reads 16 × 1000 = 16000 Hz from
                    ' it.
                    nudMinimumF3.Value = 16
                    nudMinimumF3.Enabled = False
                    FrequencyPlanInexact.MINIMUM_F3_LIMIT_HZ = 16 * 1000
                Else
                    nudMinimumF3.Enabled = True
                End If

                ' Only the refinement panel is shown here. The inexact search itself runs when
                ' btnNextSearch is clicked.
                MakePanelVisible(PanelOption.SearchRefinements)
                Me.lblSearchDirections.Text = "No solution was found using the exact output frequency value. " _
                        & "Now an approximate value will be used. " _
                        & "Enter the search refinements for the inexact mode frequency planning. " _
                        & "This will help reduce the number of possible frequency plans."
            Else
                'no exact mode solution. no inexact mode requested, so show no possible solution and
                'go to results panel with result = no solution found
                btnOk.Enabled = False

                ' The wording of the no-plan message depends on whether the chip range uses
                ' narrowband.
                If chipRange.UseNarrowband Then
                    rtbAnswer.Text = "No answer is available for the provided inputs. " _
                    & vbCrLf & vbCrLf _
                    & NO_PLAN_MSG _
                    & vbCrLf & vbCrLf _
                    & NO_PLAN_MSG2
                Else
                    rtbAnswer.Text = "No answer is available for the provided inputs. " _
                    & vbCrLf & vbCrLf _
                    & NO_PLAN_MSG_WB _
                    & vbCrLf & vbCrLf _
                    & NO_PLAN_MSG2_WB
                End If
                ' Results shows the failure text with OK disabled, and the flag sends Back to the
                ' outputs panel.
                MakePanelVisible(PanelOption.Results)
                _cameFromExactMode = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the whole results text from _planAnswer. The assignment replaces any earlier text, so
    ''' callers append extra details only after this call.
    ''' </summary>
    Private Sub WriteResultsText()
        rtbAnswer.Text = Glue.WriteFreqPlanAnswer(_planAnswer, _planAnswer.outputRatios, CInt(nudCountInput.Value), CInt(nudCountOutput.Value), cbxEnableFSYNC.Checked, _chipType)
        If cbxEnableFSYNC.Checked Then
            ' The frame-sync flag is stored on the plan before the plan is passed to the bandwidth
            ' and lock-range calculations below.
            _planAnswer.useFSYNC = True
        Else
            _planAnswer.useFSYNC = False
        End If

        Dim loopBW As New LoopBandwidth(_chipType)
        ' Bandwidths are kept in _planAnswerBW as well as written to the text.
        _planAnswerBW = loopBW.CalculateBandwidths(_planAnswer)
        Dim lockRng As LockRange
        rtbAnswer.Text &= Glue.CreateLoopBWAnswer(_chipType, _planAnswerBW)
        lockRng = New LockRange(_chipType)
        ' The lock range depends on the active input and output counts as well as the plan.
        rtbAnswer.Text &= lockRng.FindRange(CInt(nudCountInput.Value), CInt(nudCountOutput.Value), _planAnswer).ToString()
        ' The phase-offset resolution line, computed from N1_HS and fosc, is added for every chip
        ' type except the one compared here.
        If _chipType <> PrecisionClock.ChipTypeOption.Si5375 Then
            rtbAnswer.Text &= Glue.WritePhaseOffsetResolution(_planAnswer.N1_HS, CLng(_planAnswer.fosc))
        End If
    End Sub

    Private Sub btnNextSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextSearch.Click
        ' The search runs before the panel is shown, so the grid and buttons are already set for
        ' an empty or non-empty result.
        RunInexactMode()
        MakePanelVisible(PanelOption.PossiblePlans)
    End Sub

    ''' <summary>
    ''' Runs the inexact search with the refinement panel's limits and loads the candidate plans
    ''' into the grid as fixed-width text columns.
    ''' </summary>
    Private Sub RunInexactMode()
        Dim inexactList As FrequencyPlanListInexact
        Dim planner As New FrequencyPlanInexact
        ' These are Shared settings on FrequencyPlanInexact and must be set before
        ' GetFrequencyPlans. The f3 spinner is in kHz, so 16 becomes 16000 Hz.
        FrequencyPlanInexact.MAXIMUM_FOUT_ERROR_PPM = CDbl(nudMaximumError.Value)
        FrequencyPlanInexact.MINIMUM_F3_LIMIT_HZ = CLng(nudMinimumF3.Value * 1000)
        inexactList = planner.GetFrequencyPlans(ctlFreqs.InputFrequencyHz, ctlFreqs.RatioNumerator, ctlFreqs.RatioDenominator)
        If cbxEnableUniqueFosc.Checked Then
            ' When unique fosc is checked, the list is reduced by GetUniqueFoscValues. _answers is
            ' also what Save writes and what the plan choice indexes.
            _answers = planner.GetUniqueFoscValues(inexactList)
        Else
            _answers = inexactList
        End If

        ' The old binding is cleared before the table is rebuilt or the grid is hidden.
        dgPlans.DataSource = Nothing
        ' With no answers, every control that would act on a plan is disabled or hidden, so the
        ' user can only go back.
        If _answers.Count = 0 Then
            lblPossibleDirections.Text = "No answers were found. Click Back and redefine the search criteria to find some solutions."
            btnNextPlans.Enabled = False
            nudChoice.Enabled = False
            dgPlans.Visible = False
            btnSave.Visible = False
            lblDesiredOutput.Visible = False
        Else
            Dim table As DataTable
            ' Eight slots, indices 0 to 7, one for each column added below. The same array is
            ' reused for every row.
            Dim rowValues(7) As Object
            table = New DataTable
            table.Columns.Add("Row Number", GetType(String))
            table.Columns.Add("Actual CKOUT1 (MHz)", GetType(String))
            table.Columns.Add("Error (PPM)", GetType(String))
            table.Columns.Add("f3 (kHz)", GetType(String))
            table.Columns.Add("fosc (GHz)", GetType(String))
            table.Columns.Add("N1", GetType(String))
            table.Columns.Add("N2", GetType(String))
            table.Columns.Add("N3", GetType(String))
            For i As Integer = 0 To _answers.Count - 1
                rowValues(0) = (i + 1).ToString().PadLeft(6, " "c)
                ' Hertz are scaled for display. For example, 155,520,000 Hz becomes "155.520000"
                ' and is left-padded to 12 characters.
                rowValues(1) = (_answers.Item(i).foutActual / 1000000.0).ToString("f6").PadLeft(12, " "c)
                rowValues(2) = _answers.Item(i).foutError.ToString("f6").PadLeft(10, " "c)
                ' f3 is shown in kHz with three decimals, fosc in GHz with six.
                rowValues(3) = (_answers.Item(i).f3 / 1000.0).ToString("f3").PadLeft(9, " "c)
                rowValues(4) = (_answers.Item(i).fosc / 1000000000.0).ToString("f6").PadLeft(12, " "c)
                rowValues(5) = _answers.Item(i).N1.ToString().PadLeft(7, " "c)
                rowValues(6) = _answers.Item(i).N2.ToString().PadLeft(9, " "c)
                rowValues(7) = _answers.Item(i).N31.ToString().PadLeft(7, " "c)
                table.Rows.Add(rowValues)
            Next
            dgPlans.DataSource = table
            ' The desired CKOUT1 is read from the first answer only.
            lblDesiredOutput.Text = "Desired CKOUT1: " & (_answers.Item(0).foutUser / 1000000.0).ToString("f6") & " MHz"
            lblPossibleDirections.Text = "Here are the possible inexact solutions, sorted with the smallest error between the desired output clock frequency and the calculated output clock frequency first."
            ' The choice is 1-based and matches the grid's row numbers. btnNextPlans subtracts 1
            ' to get the list index.
            nudChoice.Value = 1
            nudChoice.Maximum = _answers.Count
            btnNextPlans.Enabled = True
            nudChoice.Enabled = True
            dgPlans.Visible = True
            btnSave.Visible = True
            lblDesiredOutput.Visible = True
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            ' Writes the current _answers list, so a unique-fosc filter applies to the saved file
            ' too.
            _answers.SaveToCSVFile(SaveFileDialog.FileName)
        End If
    End Sub

    Private Sub btnNextPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPlans.Click
        ' Zero-based index into _answers, used again by btnNextNCLS.
        _selected = CInt(nudChoice.Value - 1)
        If cbxEnableFreeRunMode.Checked Then
            lblFreeRunNote.Visible = True
            ' Free-run mode needs a second input, so a single-input setup is raised to two and the
            ' CKIN2 equation is shown. btnNextNCLS later uses CKIN2's frequency as xaxbFreq.
            If nudCountInput.Value = 1 Then
                nudCountInput.Maximum = 2
                nudCountInput.Value = 2
                CtlN32.EquationVisible = True
            End If
        Else
            lblFreeRunNote.Visible = False
            ' Without free run, the input count and maximum go back to their saved values. A
            ' single input hides CKIN2 again and resets its N3 to 1.
            nudCountInput.Value = _originalInputCount
            nudCountInput.Maximum = _originalInputMax
            If nudCountInput.Value = 1 Then
                CtlN32.EquationVisible = False
                CtlN32.N3 = 1
            End If
        End If

        ' Every N3 and f3 control starts from the chosen plan's CKIN1 values, so the other inputs
        ' begin equal to CKIN1 until the user edits them on the N3 panel.
        CtlN31.N3 = _answers.Item(_selected).N31
        CtlN32.N3 = CtlN31.N3
        CtlN33.N3 = CtlN31.N3
        CtlN34.N3 = CtlN31.N3
        CtlN31.F3_Hz = CLng(_answers.Item(_selected).f3)
        CtlN32.F3_Hz = CLng(_answers.Item(_selected).f3)
        CtlN33.F3_Hz = CLng(_answers.Item(_selected).f3)
        CtlN34.F3_Hz = CLng(_answers.Item(_selected).f3)

        ' Every output's low-speed divider starts at NC1_LS, and each output gets the plan's fosc
        ' and N1_HS, so its frequency starts equal to CKOUT1.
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

    Private Function SetN3(ByVal fout As Decimal, ByVal f3 As Decimal) As Decimal
        Dim n3 As Long = CLng(Math.Round(fout / f3))
        Dim result As Decimal
        If n3 < 1 Then
            result = 1
        Else
            result = n3
        End If
        Return result
    End Function

    Private Sub btnNextN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextN3.Click
        Dim strErrors As String = ""
        ' Only CKIN2 to CKIN4 are checked, because CKIN1 comes from the chosen plan. Inputs above
        ' nudCountInput are ignored by HandleError.
        strErrors = HandleError(strErrors, Range.IsValidInputFrequency(_chipType, False, CtlN32.CKIN_Hz), 2, True)
        strErrors = HandleError(strErrors, Range.IsValidInputFrequency(_chipType, False, CtlN33.CKIN_Hz), 3, True)
        strErrors = HandleError(strErrors, Range.IsValidInputFrequency(_chipType, False, CtlN34.CKIN_Hz), 4, True)

        If strErrors.Length > 0 Then
            MsgBox("Input Clocks Error: " & strErrors)
        Else
            MakePanelVisible(PanelOption.OtherLS)
        End If
    End Sub

    ''' <summary>
    ''' Merges the chosen inexact plan with the other clocks' settings into a new _planAnswer, then
    ''' writes the results plus an inexact-details section.
    ''' </summary>
    Private Sub btnNextNCLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextNCLS.Click
        Dim plan As FrequencyPlanValuesInexact
        Dim strErrors As String = ""
        ' CKOUT1 is not checked here because its frequency is the plan's actual output.
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CtlNC2LS.OutputClockFrequencyHz), 2, False)
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CtlNC3LS.OutputClockFrequencyHz), 3, False)
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CtlNC4LS.OutputClockFrequencyHz), 4, False)
        strErrors = HandleError(strErrors, Range.IsValidOutputFrequency(_chipType, False, False, CtlNC5LS.OutputClockFrequencyHz), 5, False)
        Dim inRatios, outRatios As RatioList
        Dim strOut1 As String = Nothing, strOut2 As String = Nothing, strOut3 As String = Nothing, strOut4 As String = Nothing, strOut5 As String = Nothing

        If strErrors.Length > 0 Then
            MsgBox("Output Clocks Error: " & strErrors)
        Else
            _planAnswer = New FrequencyPlanValuesM
            plan = _answers.Item(_selected)

            inRatios = New RatioList(False)
            ' Each input ratio is that input's frequency over CKIN1's frequency, in Hz.
            inRatios.SetRatio(2, New Ratio(CtlN32.CKIN_Hz, CtlN31.CKIN_Hz))
            inRatios.SetRatio(3, New Ratio(CtlN33.CKIN_Hz, CtlN31.CKIN_Hz))
            inRatios.SetRatio(4, New Ratio(CtlN34.CKIN_Hz, CtlN31.CKIN_Hz))
            inRatios.ReduceAll()

            outRatios = New RatioList(True)
            ' Output ratios use the plan's actual CKOUT1 as denominator, converted to a whole
            ' number of hertz by CLng.
            outRatios.SetRatio(2, New Ratio(CtlNC2LS.OutputClockFrequencyHz, CLng(plan.foutActual)))
            outRatios.SetRatio(3, New Ratio(CtlNC3LS.OutputClockFrequencyHz, CLng(plan.foutActual)))
            outRatios.SetRatio(4, New Ratio(CtlNC4LS.OutputClockFrequencyHz, CLng(plan.foutActual)))
            outRatios.SetRatio(5, New Ratio(CtlNC5LS.OutputClockFrequencyHz, CLng(plan.foutActual)))
            outRatios.ReduceAll()

            Dim ratio1, ratio2, ratio3, ratio4, ratio5 As Ratio

            With _planAnswer
                .inputRatios = CType(inRatios.Clone(), RatioList)
                .outputRatios = CType(outRatios.Clone(), RatioList)
                .denominator = plan.denominator
                .f3 = plan.f3
                .fin1 = CtlN31.CKIN_Hz
                .fin2 = CtlN32.CKIN_Hz
                .fin3 = CtlN33.CKIN_Hz
                .fin4 = CtlN34.CKIN_Hz
                .fosc = plan.fosc
                .fout1 = plan.foutActual
                .fout2 = CtlNC2LS.OutputClockFrequencyHz
                .fout3 = CtlNC3LS.OutputClockFrequencyHz
                .fout4 = CtlNC4LS.OutputClockFrequencyHz
                .fout5 = CtlNC5LS.OutputClockFrequencyHz
                .N1 = plan.N1
                .N1_HS = plan.N1_HS
                .N2 = plan.N2
                .N2_HS = plan.N2_HS
                .N2_LS = plan.N2_LS
                .N31 = plan.N31
                .N32 = CtlN32.N3
                .N33 = CtlN33.N3
                .N34 = CtlN34.N3
                .NC1_LS = plan.NC1_LS
                .NC2_LS = CtlNC2LS.LowSpeedDivider
                .NC3_LS = CtlNC3LS.LowSpeedDivider
                .NC4_LS = CtlNC4LS.LowSpeedDivider
                .NC5_LS = CtlNC5LS.LowSpeedDivider
                .numerator = plan.numerator
                ' On this path, frame sync is always off and narrowband is always on, whatever the
                ' earlier panels chose.
                .useFSYNC = False
                .useNarrowband = True
                .useFreeRun = cbxEnableFreeRunMode.Checked
                If .useFreeRun Then
                    ' In free-run mode, the frequency entered for CKIN2 becomes xaxbFreq.
                    .xaxbFreq = CtlN32.CKIN_Hz
                End If
            End With

            ' Must follow the With block, because the text is built from _planAnswer. The inexact
            ' details are appended after it because this call replaces rtbAnswer.Text.
            WriteResultsText()

            Me._inexactModeDetails = "Inexact Mode Details:" & vbCrLf & "  Actual CKOUT1: " _
                & (plan.foutActual / 1000000.0).ToString("f6") _
                & " MHz" & vbCrLf & "  Error between Actual and Desired CKOUT1 Frequency: " _
                & plan.foutError.ToString("f6") _
                & " ppm" & vbCrLf & vbCrLf

            ' Lines for outputs above nudCountOutput stay Nothing, and concatenation with & treats
            ' Nothing as empty text.
            If nudCountOutput.Value >= 1 Then
                ' CKOUT1 to CKIN1 is N2 / (N1 × N31). For example, N2 = 1000, N1 = 10 and N31 = 4
                ' give 1000/40 before Reduce.
                ratio1 = New Ratio(_planAnswer.N2, _planAnswer.N1 * _planAnswer.N31)
                ratio1.Reduce()
                strOut1 = "    CKOUT1 to CKIN1: " & ratio1.ToString() & vbCrLf
            End If
            If nudCountOutput.Value >= 2 Then
                ' Every output gets the plan's fosc and N1_HS in btnNextPlans, so each output
                ' ratio is the inverse ratio of the low-speed dividers. NC1_LS = 4 with NC2_LS = 8
                ' gives 4/8, so CKOUT2 runs at half of CKOUT1.
                ratio2 = New Ratio(_planAnswer.NC1_LS, _planAnswer.NC2_LS)
                ratio2.Reduce()
                strOut2 = "    CKOUT2 to CKOUT1: " & ratio2.ToString() & vbCrLf
            End If
            If nudCountOutput.Value >= 3 Then
                ratio3 = New Ratio(_planAnswer.NC1_LS, _planAnswer.NC3_LS)
                ratio3.Reduce()
                strOut3 = "    CKOUT3 to CKOUT1: " & ratio3.ToString() & vbCrLf
            End If
            If nudCountOutput.Value >= 4 Then
                ratio4 = New Ratio(_planAnswer.NC1_LS, _planAnswer.NC4_LS)
                ratio4.Reduce()
                strOut4 = "    CKOUT4 to CKOUT1: " & ratio4.ToString() & vbCrLf
            End If
            ' Uses "=" because five is the highest output count handled here.
            If nudCountOutput.Value = 5 Then
                ratio5 = New Ratio(_planAnswer.NC1_LS, _planAnswer.NC5_LS)
                ratio5.Reduce()
                strOut5 = "    CKOUT5 to CKOUT1: " & ratio5.ToString() & vbCrLf
            End If

            Me._inexactModeDetails = _inexactModeDetails & "  Actual Output Clock Multiplication Ratios " & vbCrLf _
                & strOut1 & strOut2 & strOut3 & strOut4 & strOut5
            rtbAnswer.Text &= _inexactModeDetails

            ' With this flag False, Back from results goes to the low-speed divider panel unless
            ' _cameFromCkinrate is set.
            _cameFromExactMode = False
            MakePanelVisible(PanelOption.Results)
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' One handler serves every panel's Cancel button and closes the form with a Cancel result.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel3.Click, btnCancel2.Click, btnCancel1.Click, btnCancel4.Click, btnCancelPlans.Click, btnCancelN3.Click, btnCancelNCLS.Click, btnCancelSearch.Click, btnCancelCkinrate.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Adds one line, such as "CKOUT3: feedback", to the running error text, but only when the
    ''' status is not fine and the clock number is within the active input or output count. For
    ''' example, with nudCountOutput = 3, a failing CKOUT4 leaves the text unchanged.
    ''' </summary>
    Private Function HandleError(ByVal errStr As String, ByVal t As Status, ByVal order As Integer, ByVal isInput As Boolean) As String
        If isInput Then
            If order <= nudCountInput.Value AndAlso Not t.isFine Then
                Return errStr & vbCrLf & "CKIN" & order.ToString() & ": " & t.Feedback
            End If
        ElseIf order <= nudCountOutput.Value AndAlso Not t.isFine Then
            Return errStr & vbCrLf & "CKOUT" & order.ToString() & ": " & t.Feedback
        End If
        Return errStr
    End Function

    ''' <summary>
    ''' Shows exactly one of the nine wizard panels and hides the other eight. A value with no Case
    ''' leaves all panels as they are.
    ''' </summary>
    Private Sub MakePanelVisible(ByVal p As PanelOption)
        Select Case p
            Case PanelOption.Configuration
                pConfiguration.Visible = True
                pInputs.Visible = False
                pOutputs.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
                pCkinrate.Visible = False
            Case PanelOption.Inputs
                pConfiguration.Visible = False
                pInputs.Visible = True
                pOutputs.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
                pCkinrate.Visible = False
            Case PanelOption.Outputs
                pConfiguration.Visible = False
                pInputs.Visible = False
                pOutputs.Visible = True
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
                pCkinrate.Visible = False
            Case PanelOption.Results
                pConfiguration.Visible = False
                pInputs.Visible = False
                pOutputs.Visible = False
                pResults.Visible = True
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
                pCkinrate.Visible = False
            Case PanelOption.SearchRefinements
                pConfiguration.Visible = False
                pInputs.Visible = False
                pOutputs.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = True
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
                pCkinrate.Visible = False
            Case PanelOption.PossiblePlans
                pConfiguration.Visible = False
                pInputs.Visible = False
                pOutputs.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = True
                pN3.Visible = False
                pNCLS.Visible = False
                pCkinrate.Visible = False
            Case PanelOption.OtherN3
                pConfiguration.Visible = False
                pInputs.Visible = False
                pOutputs.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = True
                pNCLS.Visible = False
                pCkinrate.Visible = False
            Case PanelOption.OtherLS
                pConfiguration.Visible = False
                pInputs.Visible = False
                pOutputs.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = True
                pCkinrate.Visible = False
            Case PanelOption.Ckinrate
                pConfiguration.Visible = False
                pInputs.Visible = False
                pOutputs.Visible = False
                pResults.Visible = False
                pSearchRefinements.Visible = False
                pPossibleFrequencyPlans.Visible = False
                pN3.Visible = False
                pNCLS.Visible = False
                pCkinrate.Visible = True
        End Select
    End Sub

    Private Sub btnBackOutputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackOutputs.Click
        MakePanelVisible(PanelOption.Inputs)
    End Sub

    Private Sub btnBackResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackResults.Click
        ' The Back target follows the path that reached the results: configuration for the one
        ' excluded chip type, then outputs, then the input-rate panel, and otherwise the low-speed
        ' divider panel.
        If _chipType = PrecisionClock.ChipTypeOption.Si5375 Then
            MakePanelVisible(PanelOption.Configuration)
        ElseIf _cameFromExactMode Then
            MakePanelVisible(PanelOption.Outputs)
        ElseIf _cameFromCkinrate Then
            MakePanelVisible(PanelOption.Ckinrate)
        Else
            MakePanelVisible(PanelOption.OtherLS)
        End If
    End Sub

    Private Sub btnBackInputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackInputs.Click
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    Private Sub btnBackSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackSearch.Click
        ' Back from search refinements returns to the configuration panel, not to the outputs
        ' panel.
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    Private Sub btnBackPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackPlans.Click
        ' Undoes the free-run changes that btnNextPlans may have made to the input count before
        ' the refinement panel is shown again.
        lblFreeRunNote.Visible = False
        nudCountInput.Value = _originalInputCount
        nudCountInput.Maximum = _originalInputMax
        If nudCountInput.Value = 1 Then
            CtlN32.EquationVisible = False
            CtlN32.N3 = 1
        End If
        MakePanelVisible(PanelOption.SearchRefinements)
    End Sub

    Private Sub btnBackN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackN3.Click
        MakePanelVisible(PanelOption.PossiblePlans)
    End Sub

    Private Sub btnBackNCLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackNCLS.Click
        MakePanelVisible(PanelOption.OtherN3)
    End Sub

End Class
