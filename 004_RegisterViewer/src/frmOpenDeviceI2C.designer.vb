Imports System.Windows.Forms
Partial Class frmOpenDeviceI2C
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenDeviceI2C))
        Me.btnConnect = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cbxUSBDevices = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.gbxA2 = New System.Windows.Forms.GroupBox
        Me.rbA2_1 = New System.Windows.Forms.RadioButton
        Me.rbA2_0 = New System.Windows.Forms.RadioButton
        Me.gbxI2C = New System.Windows.Forms.GroupBox
        Me.rbD = New System.Windows.Forms.RadioButton
        Me.rbC = New System.Windows.Forms.RadioButton
        Me.rbB = New System.Windows.Forms.RadioButton
        Me.rbA = New System.Windows.Forms.RadioButton
        Me.nudSlaveAddress = New System.Windows.Forms.NumericUpDown
        Me.lblslave = New System.Windows.Forms.Label
        Me.cbxUseSPI = New System.Windows.Forms.CheckBox
        Me.gbxA2.SuspendLayout()
        Me.gbxI2C.SuspendLayout()
        CType(Me.nudSlaveAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnConnect
        '
        Me.btnConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConnect.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnConnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.Location = New System.Drawing.Point(144, 329)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.TabIndex = 0
        Me.btnConnect.Text = "Connect"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(232, 329)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'cbxUSBDevices
        '
        Me.cbxUSBDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUSBDevices.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUSBDevices.Location = New System.Drawing.Point(56, 48)
        Me.cbxUSBDevices.Name = "cbxUSBDevices"
        Me.cbxUSBDevices.Size = New System.Drawing.Size(216, 22)
        Me.cbxUSBDevices.TabIndex = 20
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(56, 16)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(248, 32)
        Me.lblInfo.TabIndex = 21
        Me.lblInfo.Text = "Pick one EVB to use with this program."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gbxA2
        '
        Me.gbxA2.Controls.Add(Me.rbA2_1)
        Me.gbxA2.Controls.Add(Me.rbA2_0)
        Me.gbxA2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxA2.Location = New System.Drawing.Point(216, 112)
        Me.gbxA2.Name = "gbxA2"
        Me.gbxA2.Size = New System.Drawing.Size(112, 64)
        Me.gbxA2.TabIndex = 40
        Me.gbxA2.TabStop = False
        Me.gbxA2.Text = "Configure A2 for I2C"
        Me.gbxA2.Visible = False
        '
        'rbA2_1
        '
        Me.rbA2_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA2_1.Location = New System.Drawing.Point(16, 40)
        Me.rbA2_1.Name = "rbA2_1"
        Me.rbA2_1.Size = New System.Drawing.Size(80, 16)
        Me.rbA2_1.TabIndex = 1
        Me.rbA2_1.Text = "A2 = 1"
        '
        'rbA2_0
        '
        Me.rbA2_0.Checked = True
        Me.rbA2_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA2_0.Location = New System.Drawing.Point(16, 24)
        Me.rbA2_0.Name = "rbA2_0"
        Me.rbA2_0.Size = New System.Drawing.Size(80, 16)
        Me.rbA2_0.TabIndex = 0
        Me.rbA2_0.TabStop = True
        Me.rbA2_0.Text = "A2 = 0"
        '
        'gbxI2C
        '
        Me.gbxI2C.Controls.Add(Me.rbD)
        Me.gbxI2C.Controls.Add(Me.rbC)
        Me.gbxI2C.Controls.Add(Me.rbB)
        Me.gbxI2C.Controls.Add(Me.rbA)
        Me.gbxI2C.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxI2C.Location = New System.Drawing.Point(56, 112)
        Me.gbxI2C.Name = "gbxI2C"
        Me.gbxI2C.Size = New System.Drawing.Size(152, 136)
        Me.gbxI2C.TabIndex = 39
        Me.gbxI2C.TabStop = False
        Me.gbxI2C.Text = "Select the DSPLL."
        '
        'rbD
        '
        Me.rbD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbD.Location = New System.Drawing.Point(16, 96)
        Me.rbD.Name = "rbD"
        Me.rbD.Size = New System.Drawing.Size(92, 24)
        Me.rbD.TabIndex = 4
        Me.rbD.Text = "DSPLL D"
        '
        'rbC
        '
        Me.rbC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbC.Location = New System.Drawing.Point(16, 72)
        Me.rbC.Name = "rbC"
        Me.rbC.Size = New System.Drawing.Size(92, 24)
        Me.rbC.TabIndex = 3
        Me.rbC.Text = "DSPLL C"
        '
        'rbB
        '
        Me.rbB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbB.Location = New System.Drawing.Point(16, 48)
        Me.rbB.Name = "rbB"
        Me.rbB.Size = New System.Drawing.Size(92, 24)
        Me.rbB.TabIndex = 2
        Me.rbB.Text = "DSPLL B"
        '
        'rbA
        '
        Me.rbA.Checked = True
        Me.rbA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA.Location = New System.Drawing.Point(16, 24)
        Me.rbA.Name = "rbA"
        Me.rbA.Size = New System.Drawing.Size(92, 24)
        Me.rbA.TabIndex = 1
        Me.rbA.TabStop = True
        Me.rbA.Text = "DSPLL A"
        '
        'nudSlaveAddress
        '
        Me.nudSlaveAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSlaveAddress.Hexadecimal = True
        Me.nudSlaveAddress.Location = New System.Drawing.Point(56, 288)
        Me.nudSlaveAddress.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudSlaveAddress.Name = "nudSlaveAddress"
        Me.nudSlaveAddress.Size = New System.Drawing.Size(112, 22)
        Me.nudSlaveAddress.TabIndex = 37
        Me.nudSlaveAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblslave
        '
        Me.lblslave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblslave.Location = New System.Drawing.Point(56, 256)
        Me.lblslave.Name = "lblslave"
        Me.lblslave.Size = New System.Drawing.Size(264, 32)
        Me.lblslave.TabIndex = 38
        Me.lblslave.Text = "Or enter an address (0x00 to 0xFF) directly."
        Me.lblslave.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbxUseSPI
        '
        Me.cbxUseSPI.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUseSPI.Location = New System.Drawing.Point(56, 80)
        Me.cbxUseSPI.Name = "cbxUseSPI"
        Me.cbxUseSPI.Size = New System.Drawing.Size(216, 24)
        Me.cbxUseSPI.TabIndex = 41
        Me.cbxUseSPI.Text = "Check to use SPI and not I2C"
        '
        'frmOpenDeviceI2C
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(336, 378)
        Me.Controls.Add(Me.cbxUseSPI)
        Me.Controls.Add(Me.gbxA2)
        Me.Controls.Add(Me.gbxI2C)
        Me.Controls.Add(Me.nudSlaveAddress)
        Me.Controls.Add(Me.lblslave)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.cbxUSBDevices)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnConnect)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(352, 416)
        Me.Name = "frmOpenDeviceI2C"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Selection"
        Me.gbxA2.ResumeLayout(False)
        Me.gbxI2C.ResumeLayout(False)
        CType(Me.nudSlaveAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cbxUSBDevices As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents rbA2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents gbxI2C As System.Windows.Forms.GroupBox
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents nudSlaveAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblslave As System.Windows.Forms.Label
    Friend WithEvents gbxA2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxUseSPI As System.Windows.Forms.CheckBox
End Class
