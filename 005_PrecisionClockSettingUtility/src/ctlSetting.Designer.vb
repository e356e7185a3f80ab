<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSetting
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents box As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.box = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'box
        '
        Me.box.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.box.Location = New System.Drawing.Point(0, 0)
        Me.box.MaxDropDownItems = 24
        Me.box.Name = "box"
        Me.box.Size = New System.Drawing.Size(128, 21)
        Me.box.TabIndex = 0
        '
        'ctlSetting
        '
        Me.Controls.Add(Me.box)
        Me.Name = "ctlSetting"
        Me.Size = New System.Drawing.Size(128, 24)
        Me.ResumeLayout(False)

    End Sub
End Class
