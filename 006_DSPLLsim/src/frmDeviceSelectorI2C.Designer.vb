<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeviceSelectorI2C
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbxPartSelector As System.Windows.Forms.GroupBox
    Friend WithEvents rbSi5326 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbSi5319 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSi5324 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rbDisconnect As System.Windows.Forms.RadioButton
    Friend WithEvents rbConnect As System.Windows.Forms.RadioButton
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents cbxUSBDevices As System.Windows.Forms.ComboBox
    Friend WithEvents gbxQuestion As System.Windows.Forms.GroupBox
    Friend WithEvents gbxDownload As System.Windows.Forms.GroupBox
    Friend WithEvents lblNewVersion As System.Windows.Forms.Label
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents llGoToDownload As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSoftwareStatus As System.Windows.Forms.Label
    Friend WithEvents CheckForUpdatesWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblCurrentVersionNoUpdate As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviceSelectorI2C))
        Me.gbxPartSelector = New System.Windows.Forms.GroupBox()
        Me.rbSi5326 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.rbSi5319 = New System.Windows.Forms.RadioButton()
        Me.rbSi5324 = New System.Windows.Forms.RadioButton()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbxQuestion = New System.Windows.Forms.GroupBox()
        Me.rbDisconnect = New System.Windows.Forms.RadioButton()
        Me.rbConnect = New System.Windows.Forms.RadioButton()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.cbxUSBDevices = New System.Windows.Forms.ComboBox()
        Me.gbxDownload = New System.Windows.Forms.GroupBox()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.llGoToDownload = New System.Windows.Forms.LinkLabel()
        Me.lblSoftwareStatus = New System.Windows.Forms.Label()
        Me.lblCurrentVersionNoUpdate = New System.Windows.Forms.Label()
        Me.CheckForUpdatesWorker = New System.ComponentModel.BackgroundWorker()
        Me.gbxPartSelector.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.gbxQuestion.SuspendLayout()
        Me.gbxDownload.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxPartSelector
        '
        Me.gbxPartSelector.BackColor = System.Drawing.Color.White
        Me.gbxPartSelector.Controls.Add(Me.rbSi5326)
        Me.gbxPartSelector.Controls.Add(Me.rbSi5319)
        Me.gbxPartSelector.Controls.Add(Me.rbSi5324)
        Me.gbxPartSelector.Controls.Add(Me.PictureBox1)
        Me.gbxPartSelector.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxPartSelector.Location = New System.Drawing.Point(8, 8)
        Me.gbxPartSelector.Name = "gbxPartSelector"
        Me.gbxPartSelector.Size = New System.Drawing.Size(800, 245)
        Me.gbxPartSelector.TabIndex = 2
        Me.gbxPartSelector.TabStop = False
        Me.gbxPartSelector.Text = "Select a device from the list."
        '
        'rbSi5326
        '
        Me.rbSi5326.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSi5326.Location = New System.Drawing.Point(24, 188)
        Me.rbSi5326.Name = "rbSi5326"
        Me.rbSi5326.Size = New System.Drawing.Size(152, 24)
        Me.rbSi5326.TabIndex = 7
        Me.rbSi5326.Text = "Si5376"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(56, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(728, 203)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'rbSi5319
        '
        Me.rbSi5319.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSi5319.Location = New System.Drawing.Point(24, 148)
        Me.rbSi5319.Name = "rbSi5319"
        Me.rbSi5319.Size = New System.Drawing.Size(152, 32)
        Me.rbSi5319.TabIndex = 10
        Me.rbSi5319.Text = "Si5375"
        '
        'rbSi5324
        '
        Me.rbSi5324.Checked = True
        Me.rbSi5324.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSi5324.Location = New System.Drawing.Point(24, 114)
        Me.rbSi5324.Name = "rbSi5324"
        Me.rbSi5324.Size = New System.Drawing.Size(152, 32)
        Me.rbSi5324.TabIndex = 11
        Me.rbSi5324.TabStop = True
        Me.rbSi5324.Text = "Si5374"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(608, 461)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(712, 461)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.gbxQuestion)
        Me.Panel1.Controls.Add(Me.lblInfo)
        Me.Panel1.Controls.Add(Me.cbxUSBDevices)
        Me.Panel1.Controls.Add(Me.gbxPartSelector)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(816, 386)
        Me.Panel1.TabIndex = 6
        '
        'gbxQuestion
        '
        Me.gbxQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxQuestion.Controls.Add(Me.rbDisconnect)
        Me.gbxQuestion.Controls.Add(Me.rbConnect)
        Me.gbxQuestion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxQuestion.Location = New System.Drawing.Point(552, 269)
        Me.gbxQuestion.Name = "gbxQuestion"
        Me.gbxQuestion.Size = New System.Drawing.Size(248, 96)
        Me.gbxQuestion.TabIndex = 31
        Me.gbxQuestion.TabStop = False
        Me.gbxQuestion.Text = "What would you like to do?"
        '
        'rbDisconnect
        '
        Me.rbDisconnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDisconnect.Location = New System.Drawing.Point(8, 56)
        Me.rbDisconnect.Name = "rbDisconnect"
        Me.rbDisconnect.Size = New System.Drawing.Size(216, 32)
        Me.rbDisconnect.TabIndex = 1
        Me.rbDisconnect.Text = "Do not connect to the EVB"
        '
        'rbConnect
        '
        Me.rbConnect.Checked = True
        Me.rbConnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConnect.Location = New System.Drawing.Point(8, 24)
        Me.rbConnect.Name = "rbConnect"
        Me.rbConnect.Size = New System.Drawing.Size(184, 24)
        Me.rbConnect.TabIndex = 0
        Me.rbConnect.TabStop = True
        Me.rbConnect.Text = "Connect to the EVB"
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(24, 257)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(448, 88)
        Me.lblInfo.TabIndex = 30
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbxUSBDevices
        '
        Me.cbxUSBDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUSBDevices.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUSBDevices.Location = New System.Drawing.Point(288, 350)
        Me.cbxUSBDevices.Name = "cbxUSBDevices"
        Me.cbxUSBDevices.Size = New System.Drawing.Size(184, 22)
        Me.cbxUSBDevices.TabIndex = 29
        '
        'gbxDownload
        '
        Me.gbxDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxDownload.Controls.Add(Me.lblNewVersion)
        Me.gbxDownload.Controls.Add(Me.lblCurrentVersion)
        Me.gbxDownload.Controls.Add(Me.llGoToDownload)
        Me.gbxDownload.Controls.Add(Me.lblSoftwareStatus)
        Me.gbxDownload.Location = New System.Drawing.Point(32, 402)
        Me.gbxDownload.Name = "gbxDownload"
        Me.gbxDownload.Size = New System.Drawing.Size(376, 80)
        Me.gbxDownload.TabIndex = 40
        Me.gbxDownload.TabStop = False
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNewVersion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewVersion.ForeColor = System.Drawing.Color.Black
        Me.lblNewVersion.Location = New System.Drawing.Point(200, 56)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(136, 16)
        Me.lblNewVersion.TabIndex = 8
        Me.lblNewVersion.Text = "New Version:"
        Me.lblNewVersion.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentVersion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentVersion.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentVersion.Location = New System.Drawing.Point(8, 56)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(136, 16)
        Me.lblCurrentVersion.TabIndex = 7
        Me.lblCurrentVersion.Text = "Current Version:"
        Me.lblCurrentVersion.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'llGoToDownload
        '
        Me.llGoToDownload.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llGoToDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.llGoToDownload.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llGoToDownload.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llGoToDownload.Location = New System.Drawing.Point(8, 32)
        Me.llGoToDownload.Name = "llGoToDownload"
        Me.llGoToDownload.Size = New System.Drawing.Size(320, 16)
        Me.llGoToDownload.TabIndex = 5
        Me.llGoToDownload.TabStop = True
        Me.llGoToDownload.Text = "Click to go to the software download webpage."
        Me.llGoToDownload.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'lblSoftwareStatus
        '
        Me.lblSoftwareStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSoftwareStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftwareStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSoftwareStatus.Location = New System.Drawing.Point(8, 16)
        Me.lblSoftwareStatus.Name = "lblSoftwareStatus"
        Me.lblSoftwareStatus.Size = New System.Drawing.Size(344, 16)
        Me.lblSoftwareStatus.TabIndex = 6
        Me.lblSoftwareStatus.Text = "There is a new version of software available to download!"
        Me.lblSoftwareStatus.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCurrentVersionNoUpdate
        '
        Me.lblCurrentVersionNoUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentVersionNoUpdate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentVersionNoUpdate.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentVersionNoUpdate.Location = New System.Drawing.Point(32, 404)
        Me.lblCurrentVersionNoUpdate.Name = "lblCurrentVersionNoUpdate"
        Me.lblCurrentVersionNoUpdate.Size = New System.Drawing.Size(317, 40)
        Me.lblCurrentVersionNoUpdate.TabIndex = 41
        Me.lblCurrentVersionNoUpdate.Text = "Software Version:"
        Me.lblCurrentVersionNoUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmDeviceSelectorI2C
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(832, 490)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbxDownload)
        Me.Controls.Add(Me.lblCurrentVersionNoUpdate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDeviceSelectorI2C"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device and EVB Selection"
        Me.gbxPartSelector.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.gbxQuestion.ResumeLayout(False)
        Me.gbxDownload.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
