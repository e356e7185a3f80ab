' Implements a four-step wizard dialog that picks a pin-controlled frequency plan for the chip
' type set through ChipType. The configuration step chooses a frequency type and fills the input
' list, the input step fetches the plans for the chosen input frequency, and the output step
' computes the plan, loop bandwidth, lock range and, for two chip types, DIV34 results. Each step
' reads fields filled by the step before, so the Next buttons must run in order. The caller reads
' PlanAnswer, PlanAnswerBW and PlanDiv34 once the dialog returns OK.
Imports FrequencyPlanner
Imports PrecisionClock

Public Class frmFrequencyPlannerPin
    ''' <summary>
    ''' Set by the configuration step and reused by the input step, so both query the same frequency
    ''' type.
    ''' </summary>
    Private _freqType As FrequencyPlanPin.FrequencyTypeOption

    ''' <summary>
    ''' Input frequencies in Hz, kept in the same order as lbxInputFreqs so that a selected list
    ''' index picks the matching value.
    ''' </summary>
    Private _inputFreqList As ArrayList
    ''' <summary>
    ''' Plan entries in the same order as lbxOutputFreqs, so the output list index selects the plan
    ''' directly.
    ''' </summary>
    Private _freqPlans As ArrayList
    Private _planAnswer As FrequencyPlanValuesPin
    Private _bwAnswer As LoopBandwidthValues
    Private _div34Answer As Div34Values
    ''' <summary>
    ''' Read by Load for the title and by every step, so ChipType must be assigned before the form
    ''' is shown.
    ''' </summary>
    Private _chipType As ChipTypeOption

    Private Enum PanelOption
        Configuration
        InputFreq
        OutputFreq
        Results
    End Enum

    Private Const FORM_TITLE As String = "DSPLLsim: Frequency Planner"
    Private Const NO_ANSWER As String = "No frequency plan options are available for the defined configuration. Please try again or use an I2C/SPI-controlled device."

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

    Public ReadOnly Property PlanAnswer() As FrequencyPlanValuesPin
        Get
            Return _planAnswer
        End Get
    End Property

    Public ReadOnly Property UseFsync() As Boolean
        Get
            Return cbxEnableFSYNC.Checked
        End Get
    End Property

    Public ReadOnly Property PlanAnswerBW() As LoopBandwidthValues
        Get
            Return _bwAnswer
        End Get
    End Property

    Public ReadOnly Property PlanDiv34() As Div34Values
        Get
            Return _div34Answer
        End Get
    End Property

    ''' <summary>
    ''' Sets the input and output count limits and FSYNC availability for the chip. Only _8A34045
    ''' shows the FSYNC box, and every listed case unchecks it. A value not listed here is still
    ''' stored but leaves the control limits unchanged.
    ''' </summary>
    Public WriteOnly Property ChipType() As ChipTypeOption
        Set(ByVal value As ChipTypeOption)
            Select Case value
                Case ChipTypeOption._8A34024  'no sync, 2 in, 1 out
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 1
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                Case ChipTypeOption._8A34040 'no sync, 2 in, 2 out
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                Case ChipTypeOption._8A34042 'no sync, 2 in, 2 out
                    nudCountInput.Maximum = 2
                    nudCountOutput.Maximum = 2
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                Case ChipTypeOption._8A34044  'no sync, 4 in, 5 out
                    nudCountInput.Maximum = 4
                    nudCountOutput.Maximum = 5
                    cbxEnableFSYNC.Visible = False
                    cbxEnableFSYNC.Checked = False
                Case ChipTypeOption._8A34045 'sync optional, 4 in, 5 out
                    nudCountInput.Maximum = 4
                    nudCountOutput.Maximum = 5
                    cbxEnableFSYNC.Visible = True
                    cbxEnableFSYNC.Checked = False
            End Select
            _chipType = value
        End Set
    End Property

    ''' <summary>
    ''' Resets the answer text, the options summary and the OK button, then starts on the
    ''' configuration panel.
    ''' </summary>
    Private Sub frmFrequencyPlanner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        rtbAnswer.Text = ""
        Me.Text = FORM_TITLE & " for " & _chipType.ToString
        btnOk.Enabled = False
        lblCurrentOptions.Text = ""
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    ''' <summary>
    ''' On _8A34045, enabling FSYNC forces 4 inputs and 5 outputs and locks both counts. Unchecking
    ''' it unlocks them but keeps those values.
    ''' </summary>
    Private Sub cbxEnableFSYNC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxEnableFSYNC.CheckedChanged
        If cbxEnableFSYNC.Checked = True Then
            If _chipType = ChipTypeOption._8A34045 Then
                nudCountInput.Value = 4
                nudCountOutput.Value = 5
                nudCountInput.Enabled = False
                nudCountOutput.Enabled = False
            End If
        Else
            nudCountInput.Enabled = True
            nudCountOutput.Enabled = True
        End If
    End Sub

    Private Sub btnNextConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextConfig.Click
        ' The constructor flag is True only for _8A34042 and _8A34045. The same expression is
        ' repeated in btnNextIn_Click.
        Dim fp As New FrequencyPlanPin(_chipType = ChipTypeOption._8A34042 Or _chipType = ChipTypeOption._8A34045)

        rtbAnswer.Text = ""
        btnOk.Enabled = False

        ' If no radio button is checked, _freqType keeps its previous value, or the enum default
        ' on the first pass.
        If rbDatacom.Checked = True Then
            _freqType = FrequencyPlanPin.FrequencyTypeOption.Datacom
        ElseIf rbSonet.Checked = True Then
            _freqType = FrequencyPlanPin.FrequencyTypeOption.SONET
        ElseIf rbSonetToDatacom.Checked = True Then
            _freqType = FrequencyPlanPin.FrequencyTypeOption.SONET_DATACOM
        End If

        _inputFreqList = fp.GetInputFreqs(_freqType)

        lbxInputFreqs.Items.Clear()
        For i As Integer = 0 To _inputFreqList.Count - 1
            ' Values are held in Hz and shown in MHz, for example 19440000 becomes 19.440000.
            lbxInputFreqs.Items.Add((CLng(_inputFreqList(i)) / 1000000).ToString("f6"))
        Next
        ' Assumes GetInputFreqs returned at least one entry, because selecting index 0 of an empty
        ' list fails.
        lbxInputFreqs.SelectedIndex = 0


        MakePanelVisible(PanelOption.InputFreq)
    End Sub

    Private Sub btnNextIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextIn.Click
        Dim fp As New FrequencyPlanPin(_chipType = ChipTypeOption._8A34042 Or _chipType = ChipTypeOption._8A34045)
        Dim f As Long

        ' The FSYNC state is passed along with the frequency type and input, so toggling FSYNC can
        ' change which plans come back.
        f = CLng(_inputFreqList(lbxInputFreqs.SelectedIndex))
        _freqPlans = fp.GetEntries(_freqType, f, cbxEnableFSYNC.Checked)

        lbxOutputFreqs.Items.Clear()
        For i As Integer = 0 To _freqPlans.Count - 1
            ' fout is in Hz and is shown in MHz with six decimals, the same way as the input list.
            lbxOutputFreqs.Items.Add((CType(_freqPlans(i), FrequencyPlanValuesPin).fout / 1000000).ToString("f6"))
        Next
        lbxOutputFreqs.SelectedIndex = 0

        ' The summary stays visible on later panels, so it records the choices behind the listed
        ' outputs.
        lblCurrentOptions.Text = "Frequency Type = " & _freqType.ToString & vbCrLf & _
                                 "Input Frequency = " & (f / 1000000).ToString("f6") & " MHz"
        MakePanelVisible(PanelOption.OutputFreq)
    End Sub

    Private Sub btnNextOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextOut.Click
        Dim lb As LoopBandwidth
        Dim lr As LockRange
        Dim div34 As Div34

        rtbAnswer.Text = ""

        ' _planAnswer is stored before the Try block, so it holds the selection even if a later
        ' calculation fails. In that case OK stays disabled, so the caller never receives it.
        _planAnswer = CType(_freqPlans(lbxOutputFreqs.SelectedIndex), FrequencyPlanValuesPin)

        rtbAnswer.Text = Glue.WriteFreqPlanAnswer(_planAnswer, cbxEnableFSYNC.Checked, _chipType)

        ' Any exception from the bandwidth, lock range or DIV34 steps replaces all the text
        ' gathered so far, including the plan text.
        Try
            'Loop Bandwidth Answer
            lb = New LoopBandwidth(_chipType)
            _bwAnswer = lb.CalculateBandwidths(_planAnswer)
            rtbAnswer.Text &= Glue.CreateLoopBWAnswer(_chipType, _bwAnswer)

            'Lock Range Answer
            lr = New LockRange(_chipType)
            rtbAnswer.Text &= lr.FindRange(_planAnswer).ToString

            'DIV34 Answer
            If _chipType = ChipTypeOption._8A34045 Or _chipType = ChipTypeOption._8A34044 Then
                div34 = New Div34(_chipType)
                _div34Answer = div34.FindDividers(_planAnswer, False)
                rtbAnswer.Text &= Glue.CreateDIV34Answer(_div34Answer)
            End If

            ' OK is enabled only after every calculation succeeds. btnNextConfig_Click disables it
            ' again whenever the configuration is re-run.
            btnOk.Enabled = True
        Catch ex As Exception
            rtbAnswer.Text = "No answer is available for the provided inputs. " & ex.Message
        End Try

        MakePanelVisible(PanelOption.Results)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Closing with OK signals the caller that the answer properties hold a complete result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves the Cancel button on all four panels.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelConfig.Click, btnCancelIn.Click, btnCancelOut.Click, btnCancelResults.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows exactly one of the four panels and hides the other three.
    ''' </summary>
    Private Sub MakePanelVisible(ByVal p As PanelOption)
        Select Case p
            Case PanelOption.Configuration
                pConfiguration.Visible = True
                pInputFreq.Visible = False
                pOutputFreq.Visible = False
                pResults.Visible = False
            Case PanelOption.InputFreq
                pConfiguration.Visible = False
                pInputFreq.Visible = True
                pOutputFreq.Visible = False
                pResults.Visible = False
            Case PanelOption.OutputFreq
                pConfiguration.Visible = False
                pInputFreq.Visible = False
                pOutputFreq.Visible = True
                pResults.Visible = False
            Case PanelOption.Results
                pConfiguration.Visible = False
                pInputFreq.Visible = False
                pOutputFreq.Visible = False
                pResults.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Going back keeps the list contents and the earlier answer text. Pressing Next again rebuilds
    ''' them from the current selections.
    ''' </summary>
    Private Sub btnBackResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackResults.Click
        MakePanelVisible(PanelOption.OutputFreq)
    End Sub

    ''' <summary>
    ''' Returns to the configuration panel. The input list is rebuilt only when Next is pressed
    ''' there.
    ''' </summary>
    Private Sub btnBackInputFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackIn.Click
        MakePanelVisible(PanelOption.Configuration)
    End Sub

    ''' <summary>
    ''' Returns to the input list. The output plans stay in _freqPlans until btnNextIn_Click queries
    ''' them again.
    ''' </summary>
    Private Sub btnBackOutputFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackOut.Click
        MakePanelVisible(PanelOption.InputFreq)
    End Sub


End Class
