Partial Class frmOpenDevice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cbxUSBDevices As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbDisconnect As System.Windows.Forms.RadioButton
    Friend WithEvents rbConnect As System.Windows.Forms.RadioButton
    Friend WithEvents lblChipType As System.Windows.Forms.Label
    Friend WithEvents cbxChipType As System.Windows.Forms.ComboBox
    Friend WithEvents gbxSlaveOptions As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxUseSlaveDevice As System.Windows.Forms.CheckBox
    Friend WithEvents nudSlaveAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbxToDo As System.Windows.Forms.GroupBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenDevice))
        Me.btnOK = New System.Windows.Forms.Button
        Me.cbxUSBDevices = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.gbxToDo = New System.Windows.Forms.GroupBox
        Me.rbDisconnect = New System.Windows.Forms.RadioButton
        Me.rbConnect = New System.Windows.Forms.RadioButton
        Me.lblChipType = New System.Windows.Forms.Label
        Me.cbxChipType = New System.Windows.Forms.ComboBox
        Me.gbxSlaveOptions = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbxUseSlaveDevice = New System.Windows.Forms.CheckBox
        Me.nudSlaveAddress = New System.Windows.Forms.NumericUpDown
        Me.lblNote = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.gbxToDo.SuspendLayout()
        Me.gbxSlaveOptions.SuspendLayout()
        CType(Me.nudSlaveAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(144, 469)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'cbxUSBDevices
        '
        Me.cbxUSBDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUSBDevices.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUSBDevices.Location = New System.Drawing.Point(40, 144)
        Me.cbxUSBDevices.Name = "cbxUSBDevices"
        Me.cbxUSBDevices.Size = New System.Drawing.Size(184, 22)
        Me.cbxUSBDevices.TabIndex = 20
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(40, 64)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(280, 72)
        Me.lblInfo.TabIndex = 21
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gbxToDo
        '
        Me.gbxToDo.Controls.Add(Me.rbDisconnect)
        Me.gbxToDo.Controls.Add(Me.rbConnect)
        Me.gbxToDo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxToDo.Location = New System.Drawing.Point(40, 176)
        Me.gbxToDo.Name = "gbxToDo"
        Me.gbxToDo.Size = New System.Drawing.Size(248, 88)
        Me.gbxToDo.TabIndex = 23
        Me.gbxToDo.TabStop = False
        Me.gbxToDo.Text = "What would you like to do?"
        '
        'rbDisconnect
        '
        Me.rbDisconnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDisconnect.Location = New System.Drawing.Point(8, 56)
        Me.rbDisconnect.Name = "rbDisconnect"
        Me.rbDisconnect.Size = New System.Drawing.Size(208, 24)
        Me.rbDisconnect.TabIndex = 1
        Me.rbDisconnect.Text = "Do not connect to the EVB"
        '
        'rbConnect
        '
        Me.rbConnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConnect.Location = New System.Drawing.Point(8, 24)
        Me.rbConnect.Name = "rbConnect"
        Me.rbConnect.Size = New System.Drawing.Size(208, 24)
        Me.rbConnect.TabIndex = 0
        Me.rbConnect.Text = "Connect to the EVB"
        '
        'lblChipType
        '
        Me.lblChipType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChipType.Location = New System.Drawing.Point(40, 16)
        Me.lblChipType.Name = "lblChipType"
        Me.lblChipType.Size = New System.Drawing.Size(160, 16)
        Me.lblChipType.TabIndex = 28
        Me.lblChipType.Text = "Select a device"
        '
        'cbxChipType
        '
        Me.cbxChipType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxChipType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChipType.Location = New System.Drawing.Point(40, 32)
        Me.cbxChipType.Name = "cbxChipType"
        Me.cbxChipType.TabIndex = 27
        '
        'gbxSlaveOptions
        '
        Me.gbxSlaveOptions.Controls.Add(Me.Label4)
        Me.gbxSlaveOptions.Controls.Add(Me.Label2)
        Me.gbxSlaveOptions.Controls.Add(Me.cbxUseSlaveDevice)
        Me.gbxSlaveOptions.Controls.Add(Me.nudSlaveAddress)
        Me.gbxSlaveOptions.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxSlaveOptions.Location = New System.Drawing.Point(40, 320)
        Me.gbxSlaveOptions.Name = "gbxSlaveOptions"
        Me.gbxSlaveOptions.Size = New System.Drawing.Size(216, 128)
        Me.gbxSlaveOptions.TabIndex = 29
        Me.gbxSlaveOptions.TabStop = False
        Me.gbxSlaveOptions.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 32)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Slave Address (-1 = DUT)"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 32)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Will the Precision Clock device be used as a slave device on the EVB?"
        '
        'cbxUseSlaveDevice
        '
        Me.cbxUseSlaveDevice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUseSlaveDevice.Location = New System.Drawing.Point(8, 56)
        Me.cbxUseSlaveDevice.Name = "cbxUseSlaveDevice"
        Me.cbxUseSlaveDevice.Size = New System.Drawing.Size(192, 24)
        Me.cbxUseSlaveDevice.TabIndex = 3
        Me.cbxUseSlaveDevice.Text = "Yes! Use the device as a slave."
        '
        'nudSlaveAddress
        '
        Me.nudSlaveAddress.Enabled = False
        Me.nudSlaveAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSlaveAddress.Location = New System.Drawing.Point(104, 96)
        Me.nudSlaveAddress.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudSlaveAddress.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudSlaveAddress.Name = "nudSlaveAddress"
        Me.nudSlaveAddress.Size = New System.Drawing.Size(72, 22)
        Me.nudSlaveAddress.TabIndex = 4
        Me.nudSlaveAddress.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'lblNote
        '
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.Firebrick
        Me.lblNote.Location = New System.Drawing.Point(40, 272)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(272, 32)
        Me.lblNote.TabIndex = 24
        Me.lblNote.Text = "NOTE: If connecting to the EVB, please remove all jumpers from the EVB before cli" & _
            "cking OK."
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(232, 469)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 30
        Me.btnCancel.Text = "Cancel"
        '
        'frmOpenDevice
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(336, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblChipType)
        Me.Controls.Add(Me.cbxChipType)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbxToDo)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.cbxUSBDevices)
        Me.Controls.Add(Me.gbxSlaveOptions)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOpenDevice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Selection and Connection"
        Me.gbxToDo.ResumeLayout(False)
        Me.gbxSlaveOptions.ResumeLayout(False)
        CType(Me.nudSlaveAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
