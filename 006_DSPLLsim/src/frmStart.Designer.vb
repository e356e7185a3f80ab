<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents gbxChoice As System.Windows.Forms.GroupBox
    Friend WithEvents rbNew As System.Windows.Forms.RadioButton
    Friend WithEvents rbRead As System.Windows.Forms.RadioButton
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbHelp As System.Windows.Forms.RadioButton
    Friend WithEvents rbNewConfigFreeRun As System.Windows.Forms.RadioButton
    Friend WithEvents rbDefault As System.Windows.Forms.RadioButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmStart))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.rbDefault = New System.Windows.Forms.RadioButton()
        Me.rbRead = New System.Windows.Forms.RadioButton()
        Me.rbNew = New System.Windows.Forms.RadioButton()
        Me.rbHelp = New System.Windows.Forms.RadioButton()
        Me.rbNewConfigFreeRun = New System.Windows.Forms.RadioButton()
        Me.gbxChoice = New System.Windows.Forms.GroupBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.gbxChoice.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select the operation"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rbDefault
        '
        Me.rbDefault.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbDefault.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDefault.Location = New System.Drawing.Point(16, 128)
        Me.rbDefault.Name = "rbDefault"
        Me.rbDefault.Size = New System.Drawing.Size(296, 24)
        Me.rbDefault.TabIndex = 2
        Me.rbDefault.Text = "Use the default frequency plan"
        Me.ToolTip1.SetToolTip(Me.rbDefault, "Load the DSPLLs with the default plans only.")
        '
        'rbRead
        '
        Me.rbRead.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbRead.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRead.Location = New System.Drawing.Point(16, 168)
        Me.rbRead.Name = "rbRead"
        Me.rbRead.Size = New System.Drawing.Size(296, 24)
        Me.rbRead.TabIndex = 1
        Me.rbRead.Text = "Get frequency plan from file"
        Me.ToolTip1.SetToolTip(Me.rbRead, "Use the contents of the plan file to load the program")
        '
        'rbNew
        '
        Me.rbNew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNew.Checked = True
        Me.rbNew.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNew.Location = New System.Drawing.Point(16, 29)
        Me.rbNew.Name = "rbNew"
        Me.rbNew.Size = New System.Drawing.Size(296, 24)
        Me.rbNew.TabIndex = 0
        Me.rbNew.TabStop = True
        Me.rbNew.Text = "Create a new frequency plan"
        Me.ToolTip1.SetToolTip(Me.rbNew, "Create a new device configuration using a wizard.")
        '
        'rbHelp
        '
        Me.rbHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbHelp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHelp.Location = New System.Drawing.Point(16, 208)
        Me.rbHelp.Name = "rbHelp"
        Me.rbHelp.Size = New System.Drawing.Size(296, 24)
        Me.rbHelp.TabIndex = 4
        Me.rbHelp.Text = "Open the online help"
        Me.ToolTip1.SetToolTip(Me.rbHelp, "Open the online help file")
        '
        'rbNewConfigFreeRun
        '
        Me.rbNewConfigFreeRun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNewConfigFreeRun.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNewConfigFreeRun.Location = New System.Drawing.Point(16, 72)
        Me.rbNewConfigFreeRun.Name = "rbNewConfigFreeRun"
        Me.rbNewConfigFreeRun.Size = New System.Drawing.Size(304, 40)
        Me.rbNewConfigFreeRun.TabIndex = 5
        Me.rbNewConfigFreeRun.Text = "Create a new frequency plan with free run mode enabled"
        Me.ToolTip1.SetToolTip(Me.rbNewConfigFreeRun, "Create a new device configuration using a wizard.")
        '
        'gbxChoice
        '
        Me.gbxChoice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxChoice.Controls.Add(Me.rbNewConfigFreeRun)
        Me.gbxChoice.Controls.Add(Me.rbHelp)
        Me.gbxChoice.Controls.Add(Me.rbRead)
        Me.gbxChoice.Controls.Add(Me.rbNew)
        Me.gbxChoice.Controls.Add(Me.rbDefault)
        Me.gbxChoice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxChoice.Location = New System.Drawing.Point(32, 56)
        Me.gbxChoice.Name = "gbxChoice"
        Me.gbxChoice.Size = New System.Drawing.Size(328, 248)
        Me.gbxChoice.TabIndex = 4
        Me.gbxChoice.TabStop = False
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(192, 325)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(288, 325)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'frmStart
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(392, 354)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.gbxChoice)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DSPLLsim Operation"
        Me.gbxChoice.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
