<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenDevice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents nudSlaveAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenDevice))
        Me.cbxUseSlaveDevice = New System.Windows.Forms.CheckBox
        Me.nudSlaveAddress = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnConnect = New System.Windows.Forms.Button
        Me.gbxSlaveOptions = New System.Windows.Forms.GroupBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.tbxErrorMsg = New System.Windows.Forms.TextBox
        Me.cbxUSBDevices = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        CType(Me.nudSlaveAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSlaveOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxUseSlaveDevice
        '
        Me.cbxUseSlaveDevice.Location = New System.Drawing.Point(8, 56)
        Me.cbxUseSlaveDevice.Name = "cbxUseSlaveDevice"
        Me.cbxUseSlaveDevice.Size = New System.Drawing.Size(192, 24)
        Me.cbxUseSlaveDevice.TabIndex = 3
        Me.cbxUseSlaveDevice.Text = "Yes! Use the device as a slave."
        '
        'nudSlaveAddress
        '
        Me.nudSlaveAddress.Enabled = False
        Me.nudSlaveAddress.Location = New System.Drawing.Point(104, 96)
        Me.nudSlaveAddress.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudSlaveAddress.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudSlaveAddress.Name = "nudSlaveAddress"
        Me.nudSlaveAddress.Size = New System.Drawing.Size(72, 20)
        Me.nudSlaveAddress.TabIndex = 4
        Me.nudSlaveAddress.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 32)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Slave Address (-1 = DUT)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 32)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Will the Precision Clock device be used as a slave device on the EVB?"
        '
        'btnConnect
        '
        Me.btnConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConnect.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnConnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.Location = New System.Drawing.Point(80, 221)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.TabIndex = 0
        Me.btnConnect.Text = "Connect"
        '
        'gbxSlaveOptions
        '
        Me.gbxSlaveOptions.Controls.Add(Me.Label4)
        Me.gbxSlaveOptions.Controls.Add(Me.Label1)
        Me.gbxSlaveOptions.Controls.Add(Me.cbxUseSlaveDevice)
        Me.gbxSlaveOptions.Controls.Add(Me.nudSlaveAddress)
        Me.gbxSlaveOptions.Location = New System.Drawing.Point(24, 80)
        Me.gbxSlaveOptions.Name = "gbxSlaveOptions"
        Me.gbxSlaveOptions.Size = New System.Drawing.Size(216, 128)
        Me.gbxSlaveOptions.TabIndex = 18
        Me.gbxSlaveOptions.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(168, 221)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'tbxErrorMsg
        '
        Me.tbxErrorMsg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxErrorMsg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxErrorMsg.Location = New System.Drawing.Point(248, 80)
        Me.tbxErrorMsg.Multiline = True
        Me.tbxErrorMsg.Name = "tbxErrorMsg"
        Me.tbxErrorMsg.ReadOnly = True
        Me.tbxErrorMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxErrorMsg.Size = New System.Drawing.Size(216, 136)
        Me.tbxErrorMsg.TabIndex = 19
        Me.tbxErrorMsg.Text = ""
        Me.tbxErrorMsg.Visible = False
        '
        'cbxUSBDevices
        '
        Me.cbxUSBDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUSBDevices.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUSBDevices.Location = New System.Drawing.Point(24, 48)
        Me.cbxUSBDevices.Name = "cbxUSBDevices"
        Me.cbxUSBDevices.Size = New System.Drawing.Size(216, 22)
        Me.cbxUSBDevices.TabIndex = 20
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(24, 16)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(208, 32)
        Me.lblInfo.TabIndex = 21
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmOpenDevice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(272, 270)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.cbxUSBDevices)
        Me.Controls.Add(Me.tbxErrorMsg)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.gbxSlaveOptions)
        Me.Controls.Add(Me.btnConnect)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOpenDevice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Selection"
        CType(Me.nudSlaveAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSlaveOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbxUseSlaveDevice As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents gbxSlaveOptions As System.Windows.Forms.GroupBox
    Friend WithEvents tbxErrorMsg As System.Windows.Forms.TextBox
    Friend WithEvents cbxUSBDevices As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label

End Class
