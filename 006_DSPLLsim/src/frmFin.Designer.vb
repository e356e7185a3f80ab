Partial Class frmFin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOk As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents nudCountInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCountOutput As System.Windows.Forms.NumericUpDown
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFin))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOk = New System.Windows.Forms.Button()
        Me.lblOutputs = New System.Windows.Forms.Label()
        Me.lblInputs = New System.Windows.Forms.Label()
        Me.nudCountInput = New System.Windows.Forms.NumericUpDown()
        Me.nudFin = New System.Windows.Forms.NumericUpDown()
        Me.lblFreq = New System.Windows.Forms.Label()
        Me.nudCountOutput = New System.Windows.Forms.NumericUpDown()
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 64)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "How would you like the device configured?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(152, 280)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK"
        '
        'lblOutputs
        '
        Me.lblOutputs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputs.Location = New System.Drawing.Point(24, 216)
        Me.lblOutputs.Name = "lblOutputs"
        Me.lblOutputs.Size = New System.Drawing.Size(216, 24)
        Me.lblOutputs.TabIndex = 26
        Me.lblOutputs.Text = "Specify the number of output clocks."
        Me.lblOutputs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblInputs
        '
        Me.lblInputs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputs.Location = New System.Drawing.Point(24, 152)
        Me.lblInputs.Name = "lblInputs"
        Me.lblInputs.Size = New System.Drawing.Size(208, 24)
        Me.lblInputs.TabIndex = 25
        Me.lblInputs.Text = "Specify the number of input clocks."
        Me.lblInputs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudCountInput
        '
        Me.nudCountInput.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCountInput.Location = New System.Drawing.Point(24, 176)
        Me.nudCountInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCountInput.Name = "nudCountInput"
        Me.nudCountInput.Size = New System.Drawing.Size(96, 22)
        Me.nudCountInput.TabIndex = 24
        Me.nudCountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCountInput.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nudFin
        '
        Me.nudFin.DecimalPlaces = 6
        Me.nudFin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFin.Location = New System.Drawing.Point(24, 112)
        Me.nudFin.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.nudFin.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudFin.Name = "nudFin"
        Me.nudFin.TabIndex = 22
        Me.nudFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFin.Value = New Decimal(New Integer() {1944, 0, 0, 131072})
        '
        'lblFreq
        '
        Me.lblFreq.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreq.Location = New System.Drawing.Point(16, 80)
        Me.lblFreq.Name = "lblFreq"
        Me.lblFreq.Size = New System.Drawing.Size(232, 32)
        Me.lblFreq.TabIndex = 27
        Me.lblFreq.Text = "What is the frequency of CKIN1 (MHz)?"
        Me.lblFreq.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudCountOutput
        '
        Me.nudCountOutput.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCountOutput.Location = New System.Drawing.Point(24, 240)
        Me.nudCountOutput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCountOutput.Name = "nudCountOutput"
        Me.nudCountOutput.Size = New System.Drawing.Size(96, 22)
        Me.nudCountOutput.TabIndex = 23
        Me.nudCountOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCountOutput.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'frmFin
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(256, 317)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblOutputs)
        Me.Controls.Add(Me.lblInputs)
        Me.Controls.Add(Me.nudCountInput)
        Me.Controls.Add(Me.nudFin)
        Me.Controls.Add(Me.lblFreq)
        Me.Controls.Add(Me.nudCountOutput)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DSPLLsim"
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFreq As System.Windows.Forms.Label
    Friend WithEvents lblOutputs As System.Windows.Forms.Label
    Friend WithEvents lblInputs As System.Windows.Forms.Label
End Class
