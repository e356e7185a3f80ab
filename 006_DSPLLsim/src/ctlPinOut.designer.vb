<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPinOut
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents dgSettings As System.Windows.Forms.DataGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgSettings = New System.Windows.Forms.DataGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.dgSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgSettings
        '
        Me.dgSettings.AllowSorting = False
        Me.dgSettings.AlternatingBackColor = System.Drawing.SystemColors.Info
        Me.dgSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.dgSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgSettings.CaptionVisible = False
        Me.dgSettings.DataMember = ""
        Me.dgSettings.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgSettings.Location = New System.Drawing.Point(0, 0)
        Me.dgSettings.Name = "dgSettings"
        Me.dgSettings.PreferredColumnWidth = 100
        Me.dgSettings.ReadOnly = True
        Me.dgSettings.RowHeaderWidth = 10
        Me.dgSettings.Size = New System.Drawing.Size(584, 272)
        Me.dgSettings.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgSettings)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 296)
        Me.Panel1.TabIndex = 1
        '
        'ctlPinOut
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctlPinOut"
        Me.Size = New System.Drawing.Size(624, 298)
        CType(Me.dgSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
