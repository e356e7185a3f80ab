''' <summary>
''' Lets the user pick one device serial number from a caller-supplied list and optionally enable a
''' slave address. The caller must pass the list through SetSerialNumberList before the form loads.
''' After the dialog closes with OK, the caller reads the chosen serial number and address through
''' the read-only properties.
''' </summary>
Public Class frmOpenDevice

    ' List of serial numbers
    Private ids As String()

    ''' <summary>
    ''' Keeps the caller's array reference, so the order of the array must stay the same as the
    ''' combo box items added at Load.
    ''' </summary>
    Public Sub SetSerialNumberList(ByVal list As String())
        ' Copy into class members
        ids = list
    End Sub

    Private Sub frmOpenDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Center form onto parent
        CenterToParent()

        ' Initialize
        gbxSlaveOptions.Visible = False
        cbxUseSlaveDevice.Checked = False

        ' Fill in combo box of USB devices
        cbxUSBDevices.Items.Clear()
        For index As Integer = 0 To ids.Length - 1
            cbxUSBDevices.Items.Add(ids(index))
        Next
        ' Needs at least one serial number, because it selects the first entry.
        cbxUSBDevices.SelectedIndex = 0
        cbxUSBDevices.Visible = True

        ' Highlight information message
        lblInfo.Text = "Pick one EVB to use with this program."

        ' Set the focus to the numeric up down control
        nudSlaveAddress.Focus()
    End Sub

    Private Sub cbxUseSlaveDevice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxUseSlaveDevice.CheckedChanged
        ' Enable/disable slave address
        nudSlaveAddress.Enabled = cbxUseSlaveDevice.Checked

    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        ' Gives OK to the ShowDialog caller, which then reads the properties.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Public ReadOnly Property SelectedSlaveAddress() As Integer
        Get
            Return Convert.ToInt32(nudSlaveAddress.Value)
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String
        Get
            ' Items were added in array order, so the selected index points to the matching serial
            ' number.
            Return ids(cbxUSBDevices.SelectedIndex)
        End Get
    End Property
End Class
