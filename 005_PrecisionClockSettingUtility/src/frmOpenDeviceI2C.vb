' Startup dialog where the user picks a chip model and a chip letter, and chooses whether to
' connect to a USB-attached board by serial number. Load fills the lists and decides whether
' connecting is possible. The OK handler records the choice, and the caller reads it back through
' the read-only properties after the dialog closes. The device list and the ids array share
' indices.
Imports PrecisionClockEVB
Imports MCUInterface.F32xMCUCommunication
Imports PrecisionClock

Public Class frmOpenDeviceI2C

    Public Enum DialogOptionsType
        Connect
        Disconnect
        DoNothing
    End Enum

    Private Sub frmOpenDeviceI2C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        ' Items are added in the order that ChipType maps indices 0, 1 and 2 back to the enum, so
        ' both places must change together.
        With cbxChipType.Items
            .Add("Si5374")
            .Add("Si5375")
            .Add("Si5376")
        End With
        cbxChipType.SelectedIndex = 0
        Try
            ' A Nothing result and any exception are handled alike: the device list is hidden,
            ' Connect is disabled and Disconnect is forced.
            ids = GetConnectedUSBXpressControllers(ConnectedControllerStringOption.SerialNumber)
            If ids Is Nothing Then
                lblInfo.Text = "There are no EVBs connected to the computer. " & vbCrLf & vbCrLf & _
                    "If you want to use one with the program, check the connections and power supplies and ensure the driver is installed before using the Setting Utility."
                cbxUSBDevices.Visible = False
                rbConnect.Enabled = False
                rbDisconnect.Checked = True
            Else
                cbxUSBDevices.Items.Clear()
                ' Adding in array order keeps each combo index equal to the matching ids index,
                ' which SerialNumber relies on.
                For i As Integer = 0 To ids.Length - 1
                    cbxUSBDevices.Items.Add(ids(i))
                Next i
                cbxUSBDevices.SelectedIndex = 0
                cbxUSBDevices.Visible = True
                rbConnect.Checked = True
                rbConnect.Enabled = True
                lblInfo.Text = "You can connect to an EVB, or use the Setting Utility without one. Click OK to continue."
            End If
        Catch ex As Exception
            lblInfo.Text = "There are no EVBs available." & vbCrLf & ex.Message
            cbxUSBDevices.Visible = False
            rbConnect.Enabled = False
            rbDisconnect.Checked = True
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rbConnect.Checked Then
            doption = DialogOptionsType.Connect
        ElseIf rbDisconnect.Checked Then
            doption = DialogOptionsType.Disconnect
        End If

        ' Setting DialogResult to OK lets the caller of ShowDialog tell this path apart from
        ' closing the window another way.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Public ReadOnly Property ConnectOptionResult() As DialogOptionsType
        Get
            Return doption
        End Get
    End Property
    Private ids As String()
    Private doption As DialogOptionsType

    Public ReadOnly Property SerialNumber() As String
        Get
            ' The combo's selected index is used directly as the array index, so this depends on
            ' Load having filled both in the same order.
            Return ids(cbxUSBDevices.SelectedIndex)
        End Get
    End Property

    Public ReadOnly Property ChipType() As ChipTypeOption
        Get
            If cbxChipType.SelectedIndex = 0 Then
                Return ChipTypeOption.Si5374
            ElseIf cbxChipType.SelectedIndex = 1 Then
                Return ChipTypeOption.Si5375
            ElseIf cbxChipType.SelectedIndex = 2 Then
                Return ChipTypeOption.Si5376
            Else
                Return ChipTypeOption.Unknown
            End If
        End Get
    End Property

    Public ReadOnly Property ChipLetter() As String
        Get
            ' When no letter button is checked, the letter falls back to A, the same as choosing
            ' rbA.
            If rbA.Checked = True Then
                Return "A"
            ElseIf rbB.Checked = True Then
                Return "B"
            ElseIf rbC.Checked = True Then
                Return "C"
            ElseIf rbD.Checked = True Then
                Return "D"
            Else
                Return "A"
            End If
        End Get
    End Property

    Public ReadOnly Property SelectedI2CAddress() As Byte
        Get
            ' The address depends only on the chosen letter; for example, with rbC checked, "C" is
            ' passed.
            Return Identifier.GetI2CAddress(ChipLetter, True)
        End Get
    End Property

End Class
