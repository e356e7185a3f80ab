' Dialog that lets the user pick one EVB by serial number and shows the I2C address that follows
' from the chosen letter button and A2 setting. The caller must pass the serial list with
' SetSerialNumberList before showing the form, because Load reads it. Each letter or A2 change
' recomputes the address through PrecisionClockEVB.Identifier.GetI2CAddress into nudSlaveAddress.
' After Connect closes it with OK, the caller reads SerialNumber, I2CSlaveAddress, Letter and
' IsA2Zero.
Imports System.Windows.Forms
Public Class frmOpenDeviceI2C
    ''' <summary>
    ''' Holds the caller's list and stays Nothing until SetSerialNumberList runs.
    ''' </summary>
    Dim ids() As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub SetSerialNumberList(ByVal list() As String)
        ids = list
    End Sub

    Private Sub frmOpenDeviceI2C_Load(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        cbxUSBDevices.Items.Clear()
        ' Items are added in list order, so a combo index is also an index into ids.
        For i As Integer = 0 To ids.Length - 1
            cbxUSBDevices.Items.Add(ids(i))
        Next
        ' Needs at least one serial number, since selecting index 0 in an empty combo throws.
        cbxUSBDevices.SelectedIndex = 0
        cbxUSBDevices.Visible = True
        lblInfo.Text = "Pick one EVB to use with this program."
        nudSlaveAddress.Focus()
        ' With the SPI box hidden and the address box disabled, the letter and A2 buttons are the
        ' only way to set the address.
        cbxUseSPI.Visible = False
        nudSlaveAddress.Enabled = False
        lblslave.Text = "I2C Address (hex)"
        gbxA2.Visible = False
        ' Fills in the address for letter a with the current A2 state before any button event has
        ' fired.
        CalculateI2C("a")
    End Sub

   
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public ReadOnly Property SerialNumber() As String
        Get
            ' Relies on the combo order matching ids, as built in Load.
            Return ids(cbxUSBDevices.SelectedIndex)
        End Get
    End Property

    Public Property I2CSlaveAddress() As Integer
        Get
            ' if SPI is true, then return -1,
            Dim address As Integer
            ' -1 marks SPI mode, where no I2C address applies.
            If cbxUseSPI.Checked = True Then
                address = -1
            Else

                address = CInt(nudSlaveAddress.Value)
            End If
            Return address
        End Get
        Set(ByVal value As Integer)
            nudSlaveAddress.Value = value
        End Set
    End Property

    Public ReadOnly Property Letter() As String
        Get
            If rbA.Checked = True Then
                Return "A"
            ElseIf rbB.Checked = True Then
                Return "B"
            ElseIf rbC.Checked = True Then
                Return "C"
            ElseIf rbD.Checked = True Then
                Return "D"
            End If
            ' Returned when no letter button is checked.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property IsA2Zero() As Boolean
        Get
            Return rbA2_0.Checked
        End Get
    End Property

    Private Sub CalculateI2C(ByVal letter As String)
        ' The value must lie within the control's Minimum and Maximum, or the assignment throws.
        nudSlaveAddress.Value = CInt(PrecisionClockEVB.Identifier.GetI2CAddress(letter, rbA2_0.Checked))
    End Sub


    Private Sub rbA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA.CheckedChanged
        CalculateI2C("a")
    End Sub

    Private Sub rbB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbB.CheckedChanged
        CalculateI2C("b")
    End Sub

    Private Sub rbC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbC.CheckedChanged
        CalculateI2C("c")
    End Sub

    Private Sub rbD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD.CheckedChanged
        CalculateI2C("d")
    End Sub

    ''' <summary>
    ''' The A2 change keeps the current letter, so the address is recomputed for whichever letter
    ''' button is checked.
    ''' </summary>
    Private Sub rbA2_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA2_0.CheckedChanged
        If rbA.Checked = True Then
            CalculateI2C("a")
        ElseIf rbB.Checked = True Then
            CalculateI2C("b")
        ElseIf rbC.Checked = True Then
            CalculateI2C("c")
        ElseIf rbD.Checked = True Then
            CalculateI2C("d")
        End If
    End Sub

    ''' <summary>
    ''' Same as the A2 = 0 handler, because switching A2 fires CheckedChanged on both buttons.
    ''' </summary>
    Private Sub rbA2_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA2_1.CheckedChanged
        If rbA.Checked = True Then
            CalculateI2C("a")
        ElseIf rbB.Checked = True Then
            CalculateI2C("b")
        ElseIf rbC.Checked = True Then
            CalculateI2C("c")
        ElseIf rbD.Checked = True Then
            CalculateI2C("d")
        End If
    End Sub

    Private Sub cbxUseSPI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxUseSPI.CheckedChanged
        ' Disables the I2C inputs while SPI is chosen, which matches I2CSlaveAddress returning -1.
        If cbxUseSPI.Checked = True Then
            gbxA2.Enabled = False
            gbxI2C.Enabled = False
            nudSlaveAddress.Enabled = False
        Else
            gbxA2.Enabled = True
            gbxI2C.Enabled = True
            nudSlaveAddress.Enabled = True
        End If
    End Sub
End Class
