''' <summary>
''' A message with an optional details box, for example the exception behind an error. The details
''' button shows only when UseDetailsFeature is set, and the details open when it is clicked.
''' </summary>
Public Class frmMsgBox
    Private _useDetailsFeature As Boolean

    Public Property UseDetailsFeature() As Boolean
        Get
            Return _useDetailsFeature
        End Get
        Set(ByVal value As Boolean)
            _useDetailsFeature = value
            btnDetails.Visible = value
        End Set
    End Property

    Public Property FormTitle() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property

    Public Property Details() As String
        Get
            Return txtDetails.Text
        End Get
        Set(ByVal value As String)
            txtDetails.Text = value
        End Set
    End Property

    Private Sub btnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        ' open or close the details box below the buttons
        txtDetails.Visible = Not txtDetails.Visible
        If txtDetails.Visible Then
            btnDetails.Text = "Details <<"
            Me.ClientSize = New Size(Me.ClientSize.Width, txtDetails.Bottom + 12)
        Else
            btnDetails.Text = "Details >>"
            Me.ClientSize = New Size(Me.ClientSize.Width, btnOk.Bottom + 9)
        End If
    End Sub
End Class
