<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenDeviceI2C
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cbxUSBDevices As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbDisconnect As System.Windows.Forms.RadioButton
    Friend WithEvents rbConnect As System.Windows.Forms.RadioButton
    Friend WithEvents lblChipType As System.Windows.Forms.Label
    Friend WithEvents cbxChipType As System.Windows.Forms.ComboBox
    Friend WithEvents gbxToDo As System.Windows.Forms.GroupBox
    Friend WithEvents gbxI2C As System.Windows.Forms.GroupBox
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbD As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenDeviceI2C))
        Me.btnOK = New System.Windows.Forms.Button
        Me.cbxUSBDevices = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.gbxToDo = New System.Windows.Forms.GroupBox
        Me.rbDisconnect = New System.Windows.Forms.RadioButton
        Me.rbConnect = New System.Windows.Forms.RadioButton
        Me.lblChipType = New System.Windows.Forms.Label
        Me.cbxChipType = New System.Windows.Forms.ComboBox
        Me.gbxI2C = New System.Windows.Forms.GroupBox
        Me.rbD = New System.Windows.Forms.RadioButton
        Me.rbC = New System.Windows.Forms.RadioButton
        Me.rbB = New System.Windows.Forms.RadioButton
        Me.rbA = New System.Windows.Forms.RadioButton
        Me.gbxToDo.SuspendLayout()
        Me.gbxI2C.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(224, 400)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'cbxUSBDevices
        '
        Me.cbxUSBDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUSBDevices.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUSBDevices.Location = New System.Drawing.Point(24, 144)
        Me.cbxUSBDevices.Name = "cbxUSBDevices"
        Me.cbxUSBDevices.Size = New System.Drawing.Size(184, 22)
        Me.cbxUSBDevices.TabIndex = 20
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(24, 56)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(264, 80)
        Me.lblInfo.TabIndex = 21
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gbxToDo
        '
        Me.gbxToDo.Controls.Add(Me.rbDisconnect)
        Me.gbxToDo.Controls.Add(Me.rbConnect)
        Me.gbxToDo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxToDo.Location = New System.Drawing.Point(24, 176)
        Me.gbxToDo.Name = "gbxToDo"
        Me.gbxToDo.Size = New System.Drawing.Size(248, 96)
        Me.gbxToDo.TabIndex = 23
        Me.gbxToDo.TabStop = False
        Me.gbxToDo.Text = "What would you like to do?"
        '
        'rbDisconnect
        '
        Me.rbDisconnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDisconnect.Location = New System.Drawing.Point(8, 48)
        Me.rbDisconnect.Name = "rbDisconnect"
        Me.rbDisconnect.Size = New System.Drawing.Size(232, 40)
        Me.rbDisconnect.TabIndex = 1
        Me.rbDisconnect.Text = "Do not connect to the EVB"
        '
        'rbConnect
        '
        Me.rbConnect.Checked = True
        Me.rbConnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConnect.Location = New System.Drawing.Point(8, 24)
        Me.rbConnect.Name = "rbConnect"
        Me.rbConnect.Size = New System.Drawing.Size(224, 24)
        Me.rbConnect.TabIndex = 0
        Me.rbConnect.TabStop = True
        Me.rbConnect.Text = "Connect to the EVB"
        '
        'lblChipType
        '
        Me.lblChipType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChipType.Location = New System.Drawing.Point(24, 8)
        Me.lblChipType.Name = "lblChipType"
        Me.lblChipType.Size = New System.Drawing.Size(160, 16)
        Me.lblChipType.TabIndex = 28
        Me.lblChipType.Text = "Select the chip type"
        '
        'cbxChipType
        '
        Me.cbxChipType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxChipType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxChipType.Location = New System.Drawing.Point(24, 24)
        Me.cbxChipType.Name = "cbxChipType"
        Me.cbxChipType.TabIndex = 27
        '
        'gbxI2C
        '
        Me.gbxI2C.Controls.Add(Me.rbD)
        Me.gbxI2C.Controls.Add(Me.rbC)
        Me.gbxI2C.Controls.Add(Me.rbB)
        Me.gbxI2C.Controls.Add(Me.rbA)
        Me.gbxI2C.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxI2C.Location = New System.Drawing.Point(24, 280)
        Me.gbxI2C.Name = "gbxI2C"
        Me.gbxI2C.Size = New System.Drawing.Size(152, 128)
        Me.gbxI2C.TabIndex = 32
        Me.gbxI2C.TabStop = False
        Me.gbxI2C.Text = "Select the DSPLL."
        '
        'rbD
        '
        Me.rbD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbD.Location = New System.Drawing.Point(32, 96)
        Me.rbD.Name = "rbD"
        Me.rbD.TabIndex = 4
        Me.rbD.Text = "DSPLL D"
        '
        'rbC
        '
        Me.rbC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbC.Location = New System.Drawing.Point(32, 72)
        Me.rbC.Name = "rbC"
        Me.rbC.TabIndex = 3
        Me.rbC.Text = "DSPLL C"
        '
        'rbB
        '
        Me.rbB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbB.Location = New System.Drawing.Point(32, 48)
        Me.rbB.Name = "rbB"
        Me.rbB.TabIndex = 2
        Me.rbB.Text = "DSPLL B"
        '
        'rbA
        '
        Me.rbA.Checked = True
        Me.rbA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA.Location = New System.Drawing.Point(32, 24)
        Me.rbA.Name = "rbA"
        Me.rbA.TabIndex = 1
        Me.rbA.TabStop = True
        Me.rbA.Text = "DSPLL A"
        '
        'frmOpenDeviceI2C
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbxI2C)
        Me.Controls.Add(Me.lblChipType)
        Me.Controls.Add(Me.cbxChipType)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbxToDo)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.cbxUSBDevices)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(344, 472)
        Me.Name = "frmOpenDeviceI2C"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Selection and Connection"
        Me.gbxToDo.ResumeLayout(False)
        Me.gbxI2C.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
