''' <summary>
''' A two-step dialog collects an input frequency for the Si5316, searches for a frequency plan, and
''' shows the plan with its loop bandwidth and lock range. The options panel picks a CKIN1 range and
''' frequency. Next runs the calculations and switches to the results panel, and Back returns to the
''' options. The plan and bandwidth values are kept in fields and exposed through read-only
''' properties for the caller to read after the dialog closes with OK.
''' </summary>
Public Class frmFrequencyPlannerSi5316
    ''' <summary>
    ''' Assigned only in btnNext1_Click when FindSolution returns, so a later failed search leaves
    ''' the earlier value in place.
    ''' </summary>
    Private _answer As FrequencyPlanner.FrequencyPlanValuesSi5316
    Private _bwAnswer As FrequencyPlanner.LoopBandwidthValues

    Public Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property PlanAnswer() As FrequencyPlanner.FrequencyPlanValuesSi5316
        Get
            Return _answer
        End Get
    End Property
    Public ReadOnly Property LoopBandwidthAnswer() As FrequencyPlanner.LoopBandwidthValues
        Get
            Return _bwAnswer
        End Get
    End Property

    Private Sub frmFrequencyPlannerSi5316_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()

        Me.pOptions.Visible = True
        Me.pResults.Visible = False

        With Me.cbxCkin1Range.Items
            .Add("19.38 to 22.28 MHz (FRQSEL[1:0] = LL)")
            .Add("38.75 to 44.56 MHz (FRQSEL[1:0] = LM)")
            .Add("77.50 to 89.13 MHz (FRQSEL[1:0] = LH)")
            .Add("155.00 to 178.25 MHz (FRQSEL[1:0] = ML)")
            .Add("310.00 to 356.50 MHz (FRQSEL[1:0] = MM)")
            .Add("620.00 to 710.00 MHz (FRQSEL[1:0] = MH)")
        End With
        ' Changing SelectedIndex from its initial -1 raises SelectedIndexChanged, which already
        ' sets nudFin to 19.44 before the next line sets it again.
        Me.cbxCkin1Range.SelectedIndex = 0
        Me.nudFin.Value = 19.44D
    End Sub
    Private Sub cbxCkin1Range_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCkin1Range.SelectedIndexChanged
        ' The index order must match the items added in Load, for example index 3 (155.00 to
        ' 178.25 MHz) gives 155.52 MHz.
        If Me.cbxCkin1Range.SelectedIndex = 0 Then
            Me.nudFin.Value = 19.44D
        ElseIf Me.cbxCkin1Range.SelectedIndex = 1 Then
            Me.nudFin.Value = 38.88D
        ElseIf Me.cbxCkin1Range.SelectedIndex = 2 Then
            Me.nudFin.Value = 77.76D
        ElseIf Me.cbxCkin1Range.SelectedIndex = 3 Then
            Me.nudFin.Value = 155.52D
        ElseIf Me.cbxCkin1Range.SelectedIndex = 4 Then
            Me.nudFin.Value = 311.04D
        ElseIf Me.cbxCkin1Range.SelectedIndex = 5 Then
            Me.nudFin.Value = 622.08D
        End If
    End Sub
    Private Sub btnNext1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext1.Click
        'Try to find a plan

        Me.lblInstructions.Visible = True
        Me.btnOk.Enabled = True

        Dim planner As New FrequencyPlanner.FrequencyPlanSi5316
        Try
            ' nudFin is in MHz, so multiplying by 1000000 gives Hz as an Int64, for example 19.44
            ' becomes 19440000.
            Me._answer = planner.FindSolution(CType(Me.nudFin.Value * 1000000D, Int64))
            Dim lBW As FrequencyPlanner.LoopBandwidth = New FrequencyPlanner.LoopBandwidth(PrecisionClock.ChipTypeOption.Si5316)
            Me._bwAnswer = lBW.CalculateBandwidths(Me._answer)
            ' The results text is the plan, then the loop bandwidth text, with the lock range
            ' appended below.
            Me.rtbResults.Text = _answer.ToString + Glue.CreateLoopBWAnswer(PrecisionClock.ChipTypeOption.Si5316, Me._bwAnswer)

            Dim lr As FrequencyPlanner.LockRange = New FrequencyPlanner.LockRange(PrecisionClock.ChipTypeOption.Si5316)
            With Me.rtbResults
                .Text = .Text + lr.FindRange(Me._answer).ToString
            End With

        Catch ex As System.Exception
            ' An exception from the planner, bandwidth or lock range step lands here, and OK is
            ' disabled so the dialog cannot return OK without a complete result.
            Me.rtbResults.Text = "No frequency plan was found for the provided input frequency of " + Me.nudFin.Value.ToString + _
                    "." + vbCrLf + vbCrLf + "The valid frequency ranges are about +\-15% around 19.44MHz, 38.88MHz, 77.76MHz, 155.52MHz, 311.04MHz, and 622.08MHz. Try one of the other Any-Rate Precision Clock devices for more frequency plan flexibilty."
            Me.lblInstructions.Visible = False
            Me.btnOk.Enabled = False
        End Try

        ' The panel switch runs on success and failure alike, so the failure message is also
        ' shown.
        Me.pOptions.Visible = False
        Me.pResults.Visible = True
    End Sub
    Private Sub btnCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click, btnCancel2.Click
        ' Both Cancel buttons share this handler.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnBack2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack2.Click
        Me.pOptions.Visible = True
        Me.pResults.Visible = False
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Callers should read PlanAnswer and LoopBandwidthAnswer only after this result.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
