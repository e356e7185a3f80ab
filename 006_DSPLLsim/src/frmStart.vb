''' <summary>
''' Start dialog that turns the user's radio-button choice into a StartOptionType. OK maps the
''' checked button to _option and closes with DialogResult.OK. Cancel closes with
''' DialogResult.Cancel and leaves _option untouched, so callers should read SelectedStartOption
''' only after an OK result.
''' </summary>
Public Class frmStart

    ''' <summary>
    ''' Each value is fixed explicitly, so NewConfigFreeRun is 4 even though its meaning sits next
    ''' to NewConfig.
    ''' </summary>
    Public Enum StartOptionType As Int32
        NewConfig = 0
        FileRead = 1
        UseDefault = 2
        OpenHelp = 3
        NewConfigFreeRun = 4
    End Enum

    Public ReadOnly Property SelectedStartOption() As StartOptionType
        Get
            Return _option
        End Get
    End Property
    Dim _option As StartOptionType

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click


        ' If no button is checked, _option keeps its last value, which starts as NewConfig.
        If rbDefault.Checked Then
            _option = StartOptionType.UseDefault

        ElseIf rbNew.Checked Then
            _option = StartOptionType.NewConfig
        ElseIf rbRead.Checked Then
            _option = StartOptionType.FileRead
        ElseIf rbHelp.Checked Then
            _option = StartOptionType.OpenHelp
        ElseIf rbNewConfigFreeRun.Checked Then
            _option = StartOptionType.NewConfigFreeRun

        End If

        ' ShowDialog returns OK so the caller can read SelectedStartOption.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
