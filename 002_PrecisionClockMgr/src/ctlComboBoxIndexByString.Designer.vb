<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlComboBoxIndexByString
	Inherits System.Windows.Forms.UserControl

   'UserControl overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
       If disposing AndAlso (Not components Is Nothing) Then
           components.Dispose()
       End If
       MyBase.Dispose(disposing)
   End Sub

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
   Friend WithEvents lblControlText As System.Windows.Forms.Label
   Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
       Me.components = New System.ComponentModel.Container()
       Me.ComboBox1 = New System.Windows.Forms.ComboBox()
       Me.lblControlText = New System.Windows.Forms.Label()
       Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
       Me.SuspendLayout()
       '
       'ComboBox1
       '
       Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                   Or System.Windows.Forms.AnchorStyles.Left) _
                   Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
       Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
       Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.ComboBox1.Location = New System.Drawing.Point(0, 16)
       Me.ComboBox1.Name = "ComboBox1"
       Me.ComboBox1.TabIndex = 0
       '
       'lblControlText
       '
       Me.lblControlText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                   Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
       Me.lblControlText.Location = New System.Drawing.Point(0, 0)
       Me.lblControlText.Name = "lblControlText"
       Me.lblControlText.Size = New System.Drawing.Size(120, 16)
       Me.lblControlText.TabIndex = 1
       Me.lblControlText.Text = "Control Text"
       Me.lblControlText.TextAlign = System.Drawing.ContentAlignment.BottomLeft
       '
       'ctlComboBoxIndexByString
       '
       Me.Controls.Add(Me.lblControlText)
       Me.Controls.Add(Me.ComboBox1)
       Me.Name = "ctlComboBoxIndexByString"
       Me.Size = New System.Drawing.Size(120, 40)
       Me.ResumeLayout(False)

   End Sub

End Class
