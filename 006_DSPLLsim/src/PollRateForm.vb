' Dialog that hides itself with an OK result when its button is clicked, then exposes the chosen
' polling rate as a byte.
Imports System.Windows.Forms

Public Class PollRateForm

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Visible = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public ReadOnly Property PollingRate() As Byte
        Get
            ' The Decimal value is narrowed to Byte, so fractions are rounded and values above 255
            ' raise OverflowException.
            Return nudPollRate.Value
        End Get
    End Property
End Class
