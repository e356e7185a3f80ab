' Lists the connected USBXpress controllers by serial number when the dialog loads, and lets the
' user choose to connect, disconnect or do nothing. It also collects a startup device, an A2
' address bit, and which of four devices A–D get the plan. The caller reads these choices through
' read-only properties once the dialog closes. OK closes the dialog only when at least one device
' box is checked, and it records the chosen option before closing.
Option Explicit On
Option Strict On

Imports MCUInterface.F32xMCUCommunication

Public Class frmOpenDevice

#Region ".Net Names"
    ''' <summary>
    ''' Serial numbers filled at load, in the same order as the combo box items; stays Nothing if no
    ''' controller list was obtained.
    ''' </summary>
    Private ids() As String

#End Region

#Region "Public Members"

    ''' <summary>
    ''' Starts as Connect, the enum's zero value, and changes only when OK succeeds.
    ''' </summary>
    Private doption As DialogOptionsType
    Public ReadOnly Property DialogOptionResult() As DialogOptionsType
        Get
            Return doption
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String
        Get
            ' Because the items were added in ids order, the selected index maps straight back to
            ' its serial number.
            Return ids(cbxUSBDevices.SelectedIndex)
        End Get
    End Property

    Public ReadOnly Property StartupDeviceNumber() As Byte
        Get
            ' If no radio button is checked, r keeps its default of 0, the same as choosing A.
            Dim r As Byte
            If (rbA.Checked) Then
                r = 0
            ElseIf (rbB.Checked) Then
                r = 1
            ElseIf (rbC.Checked) Then
                r = 2
            ElseIf (rbD.Checked) Then
                r = 3
            End If
            Return r
        End Get
    End Property
    ''' <summary>
    ''' Numbers 0–3 map to boxes A–D; for example, 2 reads cbxC, while 5 returns False.
    ''' </summary>
    Public Function DoesDeviceGetPlan(ByVal deviceNumber As Byte) As Boolean
        Dim bx As System.Windows.Forms.CheckBox

        Select Case deviceNumber
            Case 0
                bx = cbxA
            Case 1
                bx = cbxB
            Case 2
                bx = cbxC
            Case 3
                bx = cbxD
            Case Else
                Return False
        End Select
        Return (bx.Checked = True)
    End Function

    Public ReadOnly Property I2C_A2() As Byte
        Get
            ' Any state other than rbA2_1 checked yields 0.
            If (rbA2_0.Checked = True) Then
                Return 0
            ElseIf (rbA2_1.Checked = True) Then
                Return 1
            End If
            Return 0
        End Get
    End Property

#End Region

#Region "Enums"
    Public Enum DialogOptionsType As Integer
        Connect
        Disconnect
        DoNothing
    End Enum
#End Region

#Region "Form Events"

    Private Sub frmOpenDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        CenterToParent()
        gbxA2.Visible = False
        Try
            ' A Nothing result and a thrown exception both end with Connect disabled and
            ' Disconnect selected.
            ids = MCUInterface.F32xMCUCommunication.GetConnectedUSBXpressControllers(MCUInterface.F32xMCUCommunication.ConnectedControllerStringOption.SerialNumber)
            If (ids Is Nothing) Then
                lblInfo.Text = "There are no EVBs available. " & vbCrLf & _
                   "(If you want to use one with the program, check the connections " & _
                    "and power supplies and ensure the driver is installed " & _
                    "before running the DSPLLsim.)"
                cbxUSBDevices.Visible = False
                rbConnect.Enabled = False
                rbDisconnect.Checked = True
            Else
                cbxUSBDevices.Items.Clear()
                For i = 0 To ids.Length - 1
                    cbxUSBDevices.Items.Add(ids(i))
                Next
                ' An empty array would make this assignment throw, which sends control to the
                ' Catch branch below.
                cbxUSBDevices.SelectedIndex = 0
                cbxUSBDevices.Visible = True
                rbConnect.Checked = True
                rbConnect.Enabled = True
                lblInfo.Text = "At least one EVB is available to use with this program. " & _
                   "You can connect to one of them, or run the program without one."
            End If
        Catch ex As Exception
            lblInfo.Text = "There are no EVBs available."
            cbxUSBDevices.Visible = False
            rbConnect.Enabled = False
            rbDisconnect.Checked = True
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Validates the device selection before setting DialogResult, so a failed check leaves the
        ' dialog open.
        If (GetAppliedDeviceCount() = 0) Then
            MsgBox("Please select at least one of the devices to apply the frequency plan to before continuing.", _
                   MsgBoxStyle.Information, Me.Text)
        Else
            DialogResult = DialogResult.OK
            ' If none of the three buttons is checked, doption keeps its previous value.
            If (rbConnect.Checked = True) Then
                doption = DialogOptionsType.Connect
            ElseIf (rbDisconnect.Checked = True) Then
                doption = DialogOptionsType.Disconnect
            ElseIf (rbCancel.Checked = True) Then
                doption = DialogOptionsType.DoNothing
            End If
            Me.Close()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The sum is at most 4, so Byte arithmetic cannot overflow.
    ''' </summary>
    Private Function GetAppliedDeviceCount() As Byte
        Dim result As Byte = 0
        If (cbxA.Checked) Then
            result += CByte(1)
        End If
        If (cbxB.Checked) Then
            result += CByte(1)
        End If
        If (cbxC.Checked) Then
            result += CByte(1)
        End If
        If (cbxD.Checked) Then
            result += CByte(1)
        End If
        Return result
    End Function


End Class
