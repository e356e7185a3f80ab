' Routes frequency changes between the ratio controls and drives the Ckinrate step of the panel
' sequence. The shared output frequency feeds ratio controls 2–4. Control 5 takes its input from
' control 2's output when the FSYNC checkbox is checked, and from the shared output otherwise. The
' checkbox is read anew each time an event fires. Next on the Ckinrate panel stores the rate bits
' and input frequencies in _planAnswer, then shows Results.
Partial Public Class frmFrequencyPlannerInexact2
    Inherits System.Windows.Forms.Form

    Private Sub ctlFreqs_ChangedOutputFrequencyValue() Handles ctlFreqs.ChangedOutputFrequencyValue
        CtlRatioOut2.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        CtlRatioOut3.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        CtlRatioOut4.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        ' When FSYNC is checked, control 5 follows control 2, so control 2's own handler must also
        ' refresh it.
        If cbxEnableFSYNC.Checked Then
            CtlRatioOut5.InputFrequencyHz = CtlRatioOut2.OutputFrequencyHz
        Else
            CtlRatioOut5.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        End If
    End Sub

    Private Sub CtlRatioOut2_ChangedOutputFrequencyValue() Handles CtlRatioOut2.ChangedOutputFrequencyValue
        If cbxEnableFSYNC.Checked Then
            ' CLng rounds to the nearest whole hertz, with ties going to the even value.
            CtlNCLSFsyncWithMath1.CKOUT2 = CLng(CtlRatioOut2.OutputFrequencyHz)
            CtlRatioOut5.InputFrequencyHz = CtlRatioOut2.OutputFrequencyHz
        Else
            CtlRatioOut5.InputFrequencyHz = ctlFreqs.OutputFrequencyHz
        End If
    End Sub

    Private Sub btnNextCkinrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextCkinrate.Click
        _planAnswer.N33 = ckinrate3.CKINxRATEBit
        _planAnswer.N34 = ckinrate4.CKINxRATEBit
        _planAnswer.fin3 = ckinrate3.CalculatedInputFrequency
        _planAnswer.fin4 = ckinrate4.CalculatedInputFrequency
        WriteResultsText()
        MakePanelVisible(PanelOption.Results)
        btnOk.Enabled = True
        ' Records that Results was reached from the Ckinrate panel.
        _cameFromCkinrate = True
    End Sub

    Private Sub btnBackCkinrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackCkinrate.Click
        MakePanelVisible(PanelOption.Outputs)
    End Sub

    Private Enum PanelOption As Integer
        Configuration = 0
        Inputs = 1
        Outputs = 2
        Results = 3
        PossiblePlans = 4
        SearchRefinements = 5
        OtherN3 = 6
        OtherLS = 7
        Ckinrate = 8
    End Enum

End Class
