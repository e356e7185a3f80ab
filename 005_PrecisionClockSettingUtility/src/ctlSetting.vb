' Lists a device's settings in the box, each labelled with its register address, either in device
' order or sorted by name. It keeps a parallel list of bare names so the selected row maps back to
' a setting name. Visibility and enabled changes go to both the box and the control, and box
' selection changes are re-raised as a parameterless event.
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class ctlSetting

    ''' <summary>
    ''' Bare setting names; entry i matches box row i.
    ''' </summary>
    Dim nameOrder As New ArrayList


    Public Sub AddSettings(ByVal dut As PrecisionClock.PrecisionClk, ByVal byReg As Boolean)
        Dim iSetting As Integer
        Dim iBox As Integer
        Dim iTemp As Integer

        box.Items.Clear()
        nameOrder.Clear()


        If byReg Then
            For iSetting = 0 To dut.SettingCount - 1
                box.Items.Add(dut.GetSettingInformation(iSetting).name.Value & " (Register " & dut.GetSettingInformation(iSetting).register.addr.Value.ToString & ")")
                nameOrder.Add(dut.GetSettingInformation(iSetting).name.Value)
            Next
        Else
            For iSetting = 0 To dut.SettingCount - 1
                nameOrder.Add(dut.GetSettingInformation(iSetting).name.Value)
            Next
            ' Sorting reorders the names, so each address is then looked up by name rather than by
            ' index.
            nameOrder.Sort()

            For iBox = 0 To nameOrder.Count - 1
                box.Items.Add(nameOrder.Item(iBox) & " (Register " & dut.GetSettingInformation(nameOrder(iBox)).register.addr.Value.ToString & ")")
            Next
        End If

        ' Assumes the device reports at least one setting.
        box.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' nameOrder is left unchanged, so SelectedSettingName stays tied to the old rows.
    ''' </summary>
    Public Sub ClearItems()
        box.Items.Clear()
    End Sub

    ReadOnly Property SelectedSettingName() As String
        Get
            Return nameOrder(box.SelectedIndex)
        End Get
    End Property

    Property CtlVisible() As Boolean
        Get
            Return box.Visible
        End Get
        Set(ByVal Value As Boolean)
            box.Visible = Value
            Me.Visible = Value
        End Set
    End Property

    Property CtlEnabled() As Boolean
        Get
            Return box.Enabled
        End Get
        Set(ByVal Value As Boolean)
            box.Enabled = Value
            Me.Enabled = Value
        End Set
    End Property

    Delegate Sub CtlSelectedIndexChangedEventHandler()
    Public Event CtlSelectedIndexChanged As CtlSelectedIndexChangedEventHandler

    Private Sub box_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles box.SelectedIndexChanged
        RaiseEvent CtlSelectedIndexChanged()
    End Sub

End Class
