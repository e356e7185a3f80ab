' Dialog that collects an input frequency and input/output channel counts for a chosen chip type.
' The caller calls ShowFrequency with the chip type to set which controls are visible and what
' limits apply, then shows the form. When btnOk returns DialogResult.OK, the caller reads
' InputFrequency, InputCount and OutputCount, which come straight from the numeric controls.
Option Strict On
Option Explicit On

Public Class frmFin
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property InputFrequency() As Long
        Get
            ' Scales the entered value by one million, so 19.44 becomes 19440000; CLng rounds any
            ' leftover fraction to a whole number.
            Return CLng(nudFin.Value * 1000000.0)
        End Get
    End Property

    Public ReadOnly Property InputCount() As Integer
        Get
            Return Convert.ToInt32(nudCountInput.Value)
        End Get
    End Property

    Public ReadOnly Property OutputCount() As Integer
        Get
            Return Convert.ToInt32(nudCountOutput.Value)
        End Get
    End Property

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Public Sub ShowFrequency(ByVal chipType As PrecisionClock.ChipTypeOption)
        ' Frequency entry is shown only for the seven chip types listed. Every other type hides
        ' it, yet InputFrequency still returns whatever nudFin holds.
        If chipType = PrecisionClock.ChipTypeOption.a5345DSPLL_on_a5345EVB _
        OrElse chipType = PrecisionClock.ChipTypeOption.a5348DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.b5348DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.a5350DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.b5350DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.a5374DSPLL_on_a5374EVB_or_a5376DSPLL_on_a5376EVB _
        OrElse chipType = PrecisionClock.ChipTypeOption.a5375DSPLL_on_a5375EVB Then
            nudFin.Visible = True
            lblFreq.Visible = True
        Else
            nudFin.Visible = False
            lblFreq.Visible = False
        End If

        ' The counts are made visible first so that only the branches below that hide them need to
        ' say so.
        nudCountOutput.Visible = True
        nudCountInput.Visible = True
        lblInputs.Visible = True
        lblOutputs.Visible = True

        If chipType = PrecisionClock.ChipTypeOption.a5347DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.b5347DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.a5348DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.b5348DSPLL _
        OrElse chipType = PrecisionClock.ChipTypeOption.a5374DSPLL_on_a5374EVB_or_a5376DSPLL_on_a5376EVB Then
            ' Lowering Maximum below the current Value makes NumericUpDown clamp Value to it, so a
            ' previous 4 becomes 2.
            nudCountInput.Maximum = 2
            nudCountOutput.Maximum = 2
        ElseIf chipType = PrecisionClock.ChipTypeOption.synth Then
            nudCountInput.Maximum = 2
            nudCountOutput.Value = 1
            lblOutputs.Visible = False
            nudCountOutput.Visible = False
        ElseIf chipType = PrecisionClock.ChipTypeOption.a5345DSPLL_on_a5345EVB Then
            lblInputs.Visible = False
            lblOutputs.Visible = False
            nudCountOutput.Visible = False
            nudCountInput.Visible = False
            nudCountInput.Value = 1
            nudCountOutput.Value = 1
        Else
            nudCountInput.Maximum = 4
            nudCountOutput.Maximum = 5
        End If

    End Sub
End Class
