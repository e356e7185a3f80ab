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

    Friend WithEvents cbxUSBDevices As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbCancel As System.Windows.Forms.RadioButton
    Friend WithEvents rbDisconnect As System.Windows.Forms.RadioButton
    Friend WithEvents rbConnect As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxA As System.Windows.Forms.CheckBox
    Friend WithEvents cbxB As System.Windows.Forms.CheckBox
    Friend WithEvents cbxC As System.Windows.Forms.CheckBox
    Friend WithEvents cbxD As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents rbA2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents gbxA2 As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenDevice))
        Me.btnOK = New System.Windows.Forms.Button
        Me.cbxUSBDevices = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbCancel = New System.Windows.Forms.RadioButton
        Me.rbDisconnect = New System.Windows.Forms.RadioButton
        Me.rbConnect = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbxD = New System.Windows.Forms.CheckBox
        Me.cbxC = New System.Windows.Forms.CheckBox
        Me.cbxB = New System.Windows.Forms.CheckBox
        Me.cbxA = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbD = New System.Windows.Forms.RadioButton
        Me.rbC = New System.Windows.Forms.RadioButton
        Me.rbB = New System.Windows.Forms.RadioButton
        Me.rbA = New System.Windows.Forms.RadioButton
        Me.gbxA2 = New System.Windows.Forms.GroupBox
        Me.rbA2_1 = New System.Windows.Forms.RadioButton
        Me.rbA2_0 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbxA2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(480, 320)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'cbxUSBDevices
        '
        Me.cbxUSBDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUSBDevices.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUSBDevices.Location = New System.Drawing.Point(56, 104)
        Me.cbxUSBDevices.Name = "cbxUSBDevices"
        Me.cbxUSBDevices.Size = New System.Drawing.Size(184, 22)
        Me.cbxUSBDevices.TabIndex = 20
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(16, 8)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(280, 88)
        Me.lblInfo.TabIndex = 21
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbCancel)
        Me.GroupBox1.Controls.Add(Me.rbDisconnect)
        Me.GroupBox1.Controls.Add(Me.rbConnect)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(24, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 112)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "What would you like to do with the EVB?"
        '
        'rbCancel
        '
        Me.rbCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCancel.Location = New System.Drawing.Point(8, 80)
        Me.rbCancel.Name = "rbCancel"
        Me.rbCancel.Size = New System.Drawing.Size(224, 24)
        Me.rbCancel.TabIndex = 2
        Me.rbCancel.Text = "Cancel this operation"
        '
        'rbDisconnect
        '
        Me.rbDisconnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDisconnect.Location = New System.Drawing.Point(8, 48)
        Me.rbDisconnect.Name = "rbDisconnect"
        Me.rbDisconnect.Size = New System.Drawing.Size(256, 32)
        Me.rbDisconnect.TabIndex = 1
        Me.rbDisconnect.Text = "Continue and do not connect to the EVB"
        '
        'rbConnect
        '
        Me.rbConnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConnect.Location = New System.Drawing.Point(8, 24)
        Me.rbConnect.Name = "rbConnect"
        Me.rbConnect.Size = New System.Drawing.Size(224, 24)
        Me.rbConnect.TabIndex = 0
        Me.rbConnect.Text = "Continue and connect to the EVB"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxD)
        Me.GroupBox2.Controls.Add(Me.cbxC)
        Me.GroupBox2.Controls.Add(Me.cbxB)
        Me.GroupBox2.Controls.Add(Me.cbxA)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(320, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 136)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select which DSPLL to apply this frequency plan to:"
        '
        'cbxD
        '
        Me.cbxD.Checked = True
        Me.cbxD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxD.Location = New System.Drawing.Point(56, 104)
        Me.cbxD.Name = "cbxD"
        Me.cbxD.TabIndex = 3
        Me.cbxD.Text = "DSPLL D"
        '
        'cbxC
        '
        Me.cbxC.Checked = True
        Me.cbxC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxC.Location = New System.Drawing.Point(56, 80)
        Me.cbxC.Name = "cbxC"
        Me.cbxC.TabIndex = 2
        Me.cbxC.Text = "DSPLL C"
        '
        'cbxB
        '
        Me.cbxB.Checked = True
        Me.cbxB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxB.Location = New System.Drawing.Point(56, 56)
        Me.cbxB.Name = "cbxB"
        Me.cbxB.TabIndex = 1
        Me.cbxB.Text = "DSPLL B"
        '
        'cbxA
        '
        Me.cbxA.Checked = True
        Me.cbxA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxA.Location = New System.Drawing.Point(56, 32)
        Me.cbxA.Name = "cbxA"
        Me.cbxA.TabIndex = 0
        Me.cbxA.Text = "DSPLL A"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbD)
        Me.GroupBox3.Controls.Add(Me.rbC)
        Me.GroupBox3.Controls.Add(Me.rbB)
        Me.GroupBox3.Controls.Add(Me.rbA)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(320, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 128)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Select which DSPLL to use first:"
        '
        'rbD
        '
        Me.rbD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbD.Location = New System.Drawing.Point(56, 96)
        Me.rbD.Name = "rbD"
        Me.rbD.TabIndex = 3
        Me.rbD.Text = "DSPLL D"
        '
        'rbC
        '
        Me.rbC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbC.Location = New System.Drawing.Point(56, 72)
        Me.rbC.Name = "rbC"
        Me.rbC.TabIndex = 2
        Me.rbC.Text = "DSPLL C"
        '
        'rbB
        '
        Me.rbB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbB.Location = New System.Drawing.Point(56, 48)
        Me.rbB.Name = "rbB"
        Me.rbB.TabIndex = 1
        Me.rbB.Text = "DSPLL B"
        '
        'rbA
        '
        Me.rbA.Checked = True
        Me.rbA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA.Location = New System.Drawing.Point(56, 24)
        Me.rbA.Name = "rbA"
        Me.rbA.TabIndex = 0
        Me.rbA.TabStop = True
        Me.rbA.Text = "DSPLL A"
        '
        'gbxA2
        '
        Me.gbxA2.Controls.Add(Me.rbA2_1)
        Me.gbxA2.Controls.Add(Me.rbA2_0)
        Me.gbxA2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxA2.Location = New System.Drawing.Point(88, 256)
        Me.gbxA2.Name = "gbxA2"
        Me.gbxA2.Size = New System.Drawing.Size(152, 80)
        Me.gbxA2.TabIndex = 28
        Me.gbxA2.TabStop = False
        Me.gbxA2.Text = "Configure A2 for the I2C address control."
        '
        'rbA2_1
        '
        Me.rbA2_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA2_1.Location = New System.Drawing.Point(24, 56)
        Me.rbA2_1.Name = "rbA2_1"
        Me.rbA2_1.Size = New System.Drawing.Size(104, 16)
        Me.rbA2_1.TabIndex = 1
        Me.rbA2_1.Text = "A2 = 1"
        '
        'rbA2_0
        '
        Me.rbA2_0.Checked = True
        Me.rbA2_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA2_0.Location = New System.Drawing.Point(24, 32)
        Me.rbA2_0.Name = "rbA2_0"
        Me.rbA2_0.TabIndex = 0
        Me.rbA2_0.TabStop = True
        Me.rbA2_0.Text = "A2 = 0"
        '
        'frmOpenDevice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbxA2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.cbxUSBDevices)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOpenDevice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device Selection and Connection"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.gbxA2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
