''' <summary>
''' Checks that LEDControl raises LEDClicked on a click only when IsReadOnly is false, calling the
''' protected OnClick through reflection as a mouse click would, and counting the raised events.
''' </summary>
Public Class ControlTests

    Private Shared Sub Click(ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    <Theory>
    <InlineData(True, 0)>
    <InlineData(False, 1)>
    Public Sub LEDClickRaisesOnlyWhenNotReadOnly(isReadOnly As Boolean, expected As Integer)
        Dim led As New LEDControl With {.IsReadOnly = isReadOnly}
        Dim raised As Integer = 0
        AddHandler led.LEDClicked, Sub(s, e) raised += 1
        Click(led)
        Assert.Equal(expected, raised)
    End Sub
End Class
