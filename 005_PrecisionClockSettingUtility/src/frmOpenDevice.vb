' Modal dialog that fills a chip-type list on load and asks the USB communication layer for the
' serial numbers of attached controllers. It then sets up the connect/disconnect choice from what
' it finds. OK records whether the user chose to connect or to run without a device, and Cancel
' records that nothing should be done. The caller reads the read-only properties after the dialog
' closes. The ids array and the device combo box share index order, which SerialNumber relies on.
Imports PrecisionClock
Imports MCUInterface

Public Class frmOpenDevice
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Serial numbers from the last enumeration, in the same order as the device combo box. It
    ''' stays Nothing when no controllers were reported or enumeration threw.
    ''' </summary>
    Private ids() As String
    '----------------------------------------------------------------------------
    'Options
    '----------------------------------------------------------------------------
    Public Enum DialogOptionsType
        Connect
        Disconnect
        DoNothing
    End Enum
    ''' <summary>
    ''' Set by OK or Cancel. Until then it holds the enum's first member, Connect.
    ''' </summary>
    Private doption As DialogOptionsType

    Public Sub New()
        InitializeComponent()
    End Sub

    ' ***************************************************************************
    ' *************************** Load ******************************************
    ' ***************************************************************************
    Private Sub frmOpenDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        'Set controls invisible
        gbxSlaveOptions.Visible = False
        ' Fixed height used while the slave options group is hidden.
        Me.Height = 384
        'Fill chip type dropdown
        With cbxChipType.Items
            .Add(ChipTypeOption.ValmerixF3xx)
            .Add(ChipTypeOption.ValmerixF3xx_FPGASIM)
            .Add(ChipTypeOption.ValmerixF4xx)
            .Add(ChipTypeOption.PrecisionClock_LE)
            .Add(ChipTypeOption.ValmeRixF4xx_FPGASIM)
            .Add(ChipTypeOption.PrecisionClock_FPGASIM)
            .Add(ChipTypeOption.CC)
            .Add(ChipTypeOption.ValmeRixF34x_FPGA)
            .Add(ChipTypeOption.CommunicationKeith)
            .Add(ChipTypeOption.CommunicationKeith_FPGASIM)
            .Add(ChipTypeOption.CommunicationKeith_FPGA_SPI_Read_ellen)
            .Add(ChipTypeOption.CommunicationAndrew)
        End With
        ' Preselects one entry so ChipType has a value even if the user never touches the list.
        cbxChipType.SelectedItem = ChipTypeOption.CC

        'Device Enumeration
        Try
            ids = F32xMCUCommunication.GetConnectedUSBXpressControllers(F32xMCUCommunication.ConnectedControllerStringOption.SerialNumber)

            ' A Nothing result means no controllers. The dialog then forces the disconnected
            ' choice and disables Connect, so OK cannot request a connection.
            If ids Is Nothing Then
                lblInfo.Text = "There are no EVBs available. If you want to use one with the program, check the connections and power supplies and ensure the driver is installed."
                cbxUSBDevices.Visible = False
                rbConnect.Enabled = False
                rbDisconnect.Checked = True
                lblNote.Visible = False
            Else
                cbxUSBDevices.Items.Clear()
                For i = 0 To ids.Length - 1
                    cbxUSBDevices.Items.Add(ids(i))
                Next
                ' An empty but non-Nothing array makes this assignment throw, which lands in the
                ' Catch block and gives the same no-device layout.
                cbxUSBDevices.SelectedIndex = 0
                cbxUSBDevices.Visible = True
                rbConnect.Checked = True
                lblNote.Visible = True
                rbConnect.Enabled = True
                lblInfo.Text = "At least one EVB is available to use with this program. You can connect to one of them, or run the program without one."
            End If
        Catch ex As Exception
            ' Chr(13) & Chr(10) puts the exception text on its own line under the message.
            lblInfo.Text = "There are no EVBs available." & Chr(13) & Chr(10) & ex.Message
            cbxUSBDevices.Visible = False
            rbConnect.Enabled = False
            rbDisconnect.Checked = True
            lblNote.Visible = False
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '----------------------------------------------------------------------------
        'Determine which mode the user wishes to use
        '----------------------------------------------------------------------------     
        DialogResult = DialogResult.OK
        ' If neither option button is checked, doption keeps its earlier value.
        If rbConnect.Checked Then
            doption = DialogOptionsType.Connect
        ElseIf rbDisconnect.Checked Then
            doption = DialogOptionsType.Disconnect
        End If
        Close()
    End Sub
    '----------------------------------------------------------------------------
    'Properties
    '----------------------------------------------------------------------------
    Public ReadOnly Property ConnectOptionResult() As DialogOptionsType
        Get
            ConnectOptionResult = doption
        End Get
    End Property
    Public ReadOnly Property SerialNumber() As String
        Get
            ' Maps the combo selection back to ids by index. This only works when devices were
            ' listed, so read it only after a Connect result.
            SerialNumber = ids(cbxUSBDevices.SelectedIndex)
        End Get
    End Property
    Public ReadOnly Property ChipType() As ChipTypeOption
        Get
            ' SelectedItem is an Object and is converted implicitly to the enum.
            ChipType = cbxChipType.SelectedItem
        End Get
    End Property
    Public ReadOnly Property SelectedSlaveAddress() As Integer
        Get
            ' Value is a Decimal, and the conversion to Integer rounds half to even, so 2.5 gives
            ' 2.
            Return nudSlaveAddress.Value
        End Get
    End Property

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close on a modal dialog with no DialogResult set leaves the result as Cancel, so callers
        ' can test either that or ConnectOptionResult.
        doption = DialogOptionsType.DoNothing
        Me.Close()
    End Sub
End Class
