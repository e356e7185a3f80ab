<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlNCLSWithMath
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblX As System.Windows.Forms.Label
    Friend WithEvents lblEq As System.Windows.Forms.Label
    Friend WithEvents tbxFosc As System.Windows.Forms.TextBox
    Friend WithEvents lblFosc As System.Windows.Forms.Label
    Friend WithEvents lblN1HS As System.Windows.Forms.Label
    Friend WithEvents lblDivide As System.Windows.Forms.Label
    Friend WithEvents tbxN1HS As System.Windows.Forms.TextBox
    Friend WithEvents nudNC_LS As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCkout As System.Windows.Forms.Label
    Friend WithEvents tbxCkout As System.Windows.Forms.TextBox
    Friend WithEvents lblNCn_LS As System.Windows.Forms.Label
    Friend WithEvents lblOutDSPLL As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbxFosc = New System.Windows.Forms.TextBox()
        Me.lblFosc = New System.Windows.Forms.Label()
        Me.lblX = New System.Windows.Forms.Label()
        Me.nudNC_LS = New System.Windows.Forms.NumericUpDown()
        Me.lblEq = New System.Windows.Forms.Label()
        Me.lblCkout = New System.Windows.Forms.Label()
        Me.tbxCkout = New System.Windows.Forms.TextBox()
        Me.lblN1HS = New System.Windows.Forms.Label()
        Me.lblDivide = New System.Windows.Forms.Label()
        Me.tbxN1HS = New System.Windows.Forms.TextBox()
        Me.lblNCn_LS = New System.Windows.Forms.Label()
        Me.lblOutDSPLL = New System.Windows.Forms.Label()
        CType(Me.nudNC_LS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbxFosc
        '
        Me.tbxFosc.Location = New System.Drawing.Point(48, 16)
        Me.tbxFosc.Name = "tbxFosc"
        Me.tbxFosc.ReadOnly = True
        Me.tbxFosc.Size = New System.Drawing.Size(112, 21)
        Me.tbxFosc.TabIndex = 0
        Me.tbxFosc.Text = ""
        '
        'lblFosc
        '
        Me.lblFosc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFosc.Location = New System.Drawing.Point(48, 0)
        Me.lblFosc.Name = "lblFosc"
        Me.lblFosc.Size = New System.Drawing.Size(64, 16)
        Me.lblFosc.TabIndex = 1
        Me.lblFosc.Text = "fosc (GHz)"
        Me.lblFosc.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblX
        '
        Me.lblX.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblX.Location = New System.Drawing.Point(64, 48)
        Me.lblX.Name = "lblX"
        Me.lblX.Size = New System.Drawing.Size(24, 24)
        Me.lblX.TabIndex = 2
        Me.lblX.Text = "X"
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudNC_LS
        '
        Me.nudNC_LS.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudNC_LS.Location = New System.Drawing.Point(96, 48)
        Me.nudNC_LS.Maximum = New Decimal(New Integer() {1048576, 0, 0, 0})
        Me.nudNC_LS.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNC_LS.Name = "nudNC_LS"
        Me.nudNC_LS.Size = New System.Drawing.Size(112, 21)
        Me.nudNC_LS.TabIndex = 8
        Me.nudNC_LS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudNC_LS.ThousandsSeparator = True
        Me.nudNC_LS.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblEq
        '
        Me.lblEq.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEq.Location = New System.Drawing.Point(216, 32)
        Me.lblEq.Name = "lblEq"
        Me.lblEq.Size = New System.Drawing.Size(30, 24)
        Me.lblEq.TabIndex = 10
        Me.lblEq.Text = "="
        Me.lblEq.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCkout
        '
        Me.lblCkout.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCkout.Location = New System.Drawing.Point(248, 16)
        Me.lblCkout.Name = "lblCkout"
        Me.lblCkout.Size = New System.Drawing.Size(100, 24)
        Me.lblCkout.TabIndex = 12
        Me.lblCkout.Text = "CKOUT (MHz)"
        Me.lblCkout.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tbxCkout
        '
        Me.tbxCkout.Location = New System.Drawing.Point(248, 40)
        Me.tbxCkout.Name = "tbxCkout"
        Me.tbxCkout.ReadOnly = True
        Me.tbxCkout.TabIndex = 11
        Me.tbxCkout.Text = ""
        '
        'lblN1HS
        '
        Me.lblN1HS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN1HS.Location = New System.Drawing.Point(8, 72)
        Me.lblN1HS.Name = "lblN1HS"
        Me.lblN1HS.Size = New System.Drawing.Size(56, 16)
        Me.lblN1HS.TabIndex = 13
        Me.lblN1HS.Text = "N1_HS"
        Me.lblN1HS.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblDivide
        '
        Me.lblDivide.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDivide.Location = New System.Drawing.Point(8, 24)
        Me.lblDivide.Name = "lblDivide"
        Me.lblDivide.Size = New System.Drawing.Size(200, 24)
        Me.lblDivide.TabIndex = 14
        Me.lblDivide.Text = "___________________"
        Me.lblDivide.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tbxN1HS
        '
        Me.tbxN1HS.Location = New System.Drawing.Point(8, 48)
        Me.tbxN1HS.Name = "tbxN1HS"
        Me.tbxN1HS.ReadOnly = True
        Me.tbxN1HS.Size = New System.Drawing.Size(48, 21)
        Me.tbxN1HS.TabIndex = 15
        Me.tbxN1HS.Text = ""
        Me.tbxN1HS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNCn_LS
        '
        Me.lblNCn_LS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCn_LS.Location = New System.Drawing.Point(96, 72)
        Me.lblNCn_LS.Name = "lblNCn_LS"
        Me.lblNCn_LS.Size = New System.Drawing.Size(56, 16)
        Me.lblNCn_LS.TabIndex = 16
        Me.lblNCn_LS.Text = "NC_LS"
        Me.lblNCn_LS.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblOutDSPLL
        '
        Me.lblOutDSPLL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutDSPLL.Location = New System.Drawing.Point(248, 0)
        Me.lblOutDSPLL.Name = "lblOutDSPLL"
        Me.lblOutDSPLL.Size = New System.Drawing.Size(104, 16)
        Me.lblOutDSPLL.TabIndex = 33
        Me.lblOutDSPLL.Text = "DSPLL "
        '
        'ctlNCLSWithMath
        '
        Me.Controls.Add(Me.lblOutDSPLL)
        Me.Controls.Add(Me.lblNCn_LS)
        Me.Controls.Add(Me.tbxN1HS)
        Me.Controls.Add(Me.lblN1HS)
        Me.Controls.Add(Me.lblCkout)
        Me.Controls.Add(Me.tbxCkout)
        Me.Controls.Add(Me.lblEq)
        Me.Controls.Add(Me.nudNC_LS)
        Me.Controls.Add(Me.lblX)
        Me.Controls.Add(Me.lblFosc)
        Me.Controls.Add(Me.tbxFosc)
        Me.Controls.Add(Me.lblDivide)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctlNCLSWithMath"
        Me.Size = New System.Drawing.Size(360, 88)
        CType(Me.nudNC_LS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
