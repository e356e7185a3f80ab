Option Strict Off
Option Explicit On

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents pbxBlockDiagram As System.Windows.Forms.PictureBox
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tpInputClocks As System.Windows.Forms.TabPage
    Friend WithEvents sbMain As System.Windows.Forms.StatusBar
    Friend WithEvents rtbCurrent As System.Windows.Forms.RichTextBox
    Friend WithEvents pTop As System.Windows.Forms.Panel
    Friend WithEvents tpFsync As System.Windows.Forms.TabPage
    Friend WithEvents tpOutputClocks As System.Windows.Forms.TabPage
    Friend WithEvents tpRegisterMap As System.Windows.Forms.TabPage
    Friend WithEvents sbpConnectionStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpOperationStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDevice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReadAll As System.Windows.Forms.MenuItem
    Friend WithEvents pLogo As System.Windows.Forms.Panel
    Friend WithEvents tpPin As System.Windows.Forms.TabPage
    Friend WithEvents tpStatus As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReadTab As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWriteAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPollingEnable As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPollingDisable As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuIcal As System.Windows.Forms.MenuItem
    Friend WithEvents mnuQueryBoard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGetLatest As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEEPROM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWriteEeprom As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveEepromToFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAllMap As System.Windows.Forms.MenuItem
    Friend WithEvents rbDeviceA As System.Windows.Forms.RadioButton
    Friend WithEvents rbDeviceB As System.Windows.Forms.RadioButton
    Friend WithEvents rbDeviceC As System.Windows.Forms.RadioButton
    Friend WithEvents rbDeviceD As System.Windows.Forms.RadioButton
    Friend WithEvents gbxDevice As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuSelectDevice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewPlan As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICALAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOffline As System.Windows.Forms.MenuItem
    Friend WithEvents pbarLoading As ProgressBar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.tpGeneral = New System.Windows.Forms.TabPage
        Me.tpInputClocks = New System.Windows.Forms.TabPage
        Me.tpOutputClocks = New System.Windows.Forms.TabPage
        Me.tpFsync = New System.Windows.Forms.TabPage
        Me.tpStatus = New System.Windows.Forms.TabPage
        Me.tpRegisterMap = New System.Windows.Forms.TabPage
        Me.tpPin = New System.Windows.Forms.TabPage
        Me.pTop = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbxDevice = New System.Windows.Forms.GroupBox
        Me.rbDeviceD = New System.Windows.Forms.RadioButton
        Me.rbDeviceB = New System.Windows.Forms.RadioButton
        Me.rbDeviceA = New System.Windows.Forms.RadioButton
        Me.rbDeviceC = New System.Windows.Forms.RadioButton
        Me.rtbCurrent = New System.Windows.Forms.RichTextBox
        Me.pbxBlockDiagram = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuSelectDevice = New System.Windows.Forms.MenuItem
        Me.mnuNewPlan = New System.Windows.Forms.MenuItem
        Me.mnuOffline = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.mnuSaveAllMap = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuDevice = New System.Windows.Forms.MenuItem
        Me.mnuReadTab = New System.Windows.Forms.MenuItem
        Me.mnuReadAll = New System.Windows.Forms.MenuItem
        Me.mnuWriteAll = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuIcal = New System.Windows.Forms.MenuItem
        Me.mnuICALAll = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuPollingEnable = New System.Windows.Forms.MenuItem
        Me.mnuPollingDisable = New System.Windows.Forms.MenuItem
        Me.mnuEEPROM = New System.Windows.Forms.MenuItem
        Me.mnuWriteEeprom = New System.Windows.Forms.MenuItem
        Me.mnuSaveEepromToFile = New System.Windows.Forms.MenuItem
        Me.mnuHelpMain = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuGetLatest = New System.Windows.Forms.MenuItem
        Me.mnuQueryBoard = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.sbMain = New System.Windows.Forms.StatusBar
        Me.sbpConnectionStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbpOperationStatus = New System.Windows.Forms.StatusBarPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pLogo = New System.Windows.Forms.Panel
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.pbarLoading = New System.Windows.Forms.ProgressBar
        Me.pTop.SuspendLayout()
        Me.gbxDevice.SuspendLayout()
        CType(Me.pbxBlockDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpConnectionStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpOperationStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcMain
        '
        Me.tcMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcMain.Location = New System.Drawing.Point(8, 360)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(920, 360)
        Me.tcMain.TabIndex = 0
        Me.tcMain.Visible = False
        '
        'tpGeneral
        '
        Me.tpGeneral.AutoScroll = True
        Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(912, 334)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "General"
        '
        'tpInputClocks
        '
        Me.tpInputClocks.Location = New System.Drawing.Point(4, 22)
        Me.tpInputClocks.Name = "tpInputClocks"
        Me.tpInputClocks.Size = New System.Drawing.Size(912, 334)
        Me.tpInputClocks.TabIndex = 1
        Me.tpInputClocks.Text = "Input Clocks"
        '
        'tpOutputClocks
        '
        Me.tpOutputClocks.Location = New System.Drawing.Point(4, 22)
        Me.tpOutputClocks.Name = "tpOutputClocks"
        Me.tpOutputClocks.Size = New System.Drawing.Size(912, 334)
        Me.tpOutputClocks.TabIndex = 2
        Me.tpOutputClocks.Text = "Output Clocks"
        '
        'tpFsync
        '
        Me.tpFsync.Location = New System.Drawing.Point(4, 22)
        Me.tpFsync.Name = "tpFsync"
        Me.tpFsync.Size = New System.Drawing.Size(912, 334)
        Me.tpFsync.TabIndex = 4
        Me.tpFsync.Text = "FSYNC"
        '
        'tpStatus
        '
        Me.tpStatus.Location = New System.Drawing.Point(4, 22)
        Me.tpStatus.Name = "tpStatus"
        Me.tpStatus.Size = New System.Drawing.Size(912, 334)
        Me.tpStatus.TabIndex = 6
        Me.tpStatus.Text = "Status"
        '
        'tpRegisterMap
        '
        Me.tpRegisterMap.Location = New System.Drawing.Point(4, 22)
        Me.tpRegisterMap.Name = "tpRegisterMap"
        Me.tpRegisterMap.Size = New System.Drawing.Size(912, 334)
        Me.tpRegisterMap.TabIndex = 3
        Me.tpRegisterMap.Text = "Register Map"
        '
        'tpPin
        '
        Me.tpPin.Location = New System.Drawing.Point(4, 22)
        Me.tpPin.Name = "tpPin"
        Me.tpPin.Size = New System.Drawing.Size(912, 334)
        Me.tpPin.TabIndex = 5
        Me.tpPin.Text = "Pin Out"
        '
        'pTop
        '
        Me.pTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pTop.AutoScroll = True
        Me.pTop.Controls.Add(Me.Label1)
        Me.pTop.Controls.Add(Me.gbxDevice)
        Me.pTop.Controls.Add(Me.rtbCurrent)
        Me.pTop.Controls.Add(Me.pbxBlockDiagram)
        Me.pTop.Location = New System.Drawing.Point(8, 0)
        Me.pTop.Name = "pTop"
        Me.pTop.Size = New System.Drawing.Size(920, 352)
        Me.pTop.TabIndex = 1
        Me.pTop.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(480, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 24)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Selected DSPLL "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gbxDevice
        '
        Me.gbxDevice.BackColor = System.Drawing.Color.Black
        Me.gbxDevice.Controls.Add(Me.rbDeviceD)
        Me.gbxDevice.Controls.Add(Me.rbDeviceB)
        Me.gbxDevice.Controls.Add(Me.rbDeviceA)
        Me.gbxDevice.Controls.Add(Me.rbDeviceC)
        Me.gbxDevice.Location = New System.Drawing.Point(528, 104)
        Me.gbxDevice.Name = "gbxDevice"
        Me.gbxDevice.Size = New System.Drawing.Size(224, 128)
        Me.gbxDevice.TabIndex = 5
        Me.gbxDevice.TabStop = False
        '
        'rbDeviceD
        '
        Me.rbDeviceD.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDeviceD.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.rbDeviceD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDeviceD.Location = New System.Drawing.Point(0, 64)
        Me.rbDeviceD.Name = "rbDeviceD"
        Me.rbDeviceD.Size = New System.Drawing.Size(112, 64)
        Me.rbDeviceD.TabIndex = 7
        Me.rbDeviceD.Text = "DSPLL D"
        Me.rbDeviceD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDeviceD.UseVisualStyleBackColor = False
        '
        'rbDeviceB
        '
        Me.rbDeviceB.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDeviceB.BackColor = System.Drawing.Color.Bisque
        Me.rbDeviceB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDeviceB.Location = New System.Drawing.Point(112, 0)
        Me.rbDeviceB.Name = "rbDeviceB"
        Me.rbDeviceB.Size = New System.Drawing.Size(112, 64)
        Me.rbDeviceB.TabIndex = 5
        Me.rbDeviceB.Text = "DSPLL B"
        Me.rbDeviceB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDeviceB.UseVisualStyleBackColor = False
        '
        'rbDeviceA
        '
        Me.rbDeviceA.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDeviceA.BackColor = System.Drawing.Color.LightBlue
        Me.rbDeviceA.Checked = True
        Me.rbDeviceA.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDeviceA.Location = New System.Drawing.Point(0, 0)
        Me.rbDeviceA.Name = "rbDeviceA"
        Me.rbDeviceA.Size = New System.Drawing.Size(112, 64)
        Me.rbDeviceA.TabIndex = 4
        Me.rbDeviceA.TabStop = True
        Me.rbDeviceA.Text = "DSPLL A"
        Me.rbDeviceA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDeviceA.UseVisualStyleBackColor = False
        '
        'rbDeviceC
        '
        Me.rbDeviceC.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDeviceC.BackColor = System.Drawing.Color.Pink
        Me.rbDeviceC.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDeviceC.Location = New System.Drawing.Point(112, 64)
        Me.rbDeviceC.Name = "rbDeviceC"
        Me.rbDeviceC.Size = New System.Drawing.Size(112, 64)
        Me.rbDeviceC.TabIndex = 6
        Me.rbDeviceC.Text = "DSPLL C"
        Me.rbDeviceC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDeviceC.UseVisualStyleBackColor = False
        '
        'rtbCurrent
        '
        Me.rtbCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rtbCurrent.BackColor = System.Drawing.Color.LightBlue
        Me.rtbCurrent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCurrent.Location = New System.Drawing.Point(0, 8)
        Me.rtbCurrent.Name = "rtbCurrent"
        Me.rtbCurrent.ReadOnly = True
        Me.rtbCurrent.Size = New System.Drawing.Size(360, 336)
        Me.rtbCurrent.TabIndex = 1
        Me.rtbCurrent.Text = ""
        Me.rtbCurrent.WordWrap = False
        '
        'pbxBlockDiagram
        '
        Me.pbxBlockDiagram.BackColor = System.Drawing.Color.White
        Me.pbxBlockDiagram.Image = CType(resources.GetObject("pbxBlockDiagram.Image"), System.Drawing.Image)
        Me.pbxBlockDiagram.Location = New System.Drawing.Point(480, 24)
        Me.pbxBlockDiagram.Name = "pbxBlockDiagram"
        Me.pbxBlockDiagram.Size = New System.Drawing.Size(312, 312)
        Me.pbxBlockDiagram.TabIndex = 0
        Me.pbxBlockDiagram.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuDevice, Me.mnuEEPROM, Me.mnuHelpMain})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSelectDevice, Me.mnuNewPlan, Me.mnuOffline, Me.MenuItem12, Me.mnuSaveAllMap, Me.MenuItem8, Me.mnuExit})
        Me.mnuFile.Text = "Options"
        '
        'mnuSelectDevice
        '
        Me.mnuSelectDevice.Index = 0
        Me.mnuSelectDevice.Text = "Initialize..."
        '
        'mnuNewPlan
        '
        Me.mnuNewPlan.Index = 1
        Me.mnuNewPlan.Text = "Enter New Frequency Plan..."
        '
        'mnuOffline
        '
        Me.mnuOffline.Index = 2
        Me.mnuOffline.Text = "Disconnect from EVB"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "-"
        '
        'mnuSaveAllMap
        '
        Me.mnuSaveAllMap.Index = 4
        Me.mnuSaveAllMap.Text = "Save Plans to Register Map File... "
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 6
        Me.mnuExit.Text = "Exit"
        '
        'mnuDevice
        '
        Me.mnuDevice.Index = 1
        Me.mnuDevice.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReadTab, Me.mnuReadAll, Me.mnuWriteAll, Me.MenuItem7, Me.mnuIcal, Me.mnuICALAll, Me.MenuItem6, Me.mnuPollingEnable, Me.mnuPollingDisable})
        Me.mnuDevice.Text = "Device"
        '
        'mnuReadTab
        '
        Me.mnuReadTab.Index = 0
        Me.mnuReadTab.Text = "Read Current Tab"
        '
        'mnuReadAll
        '
        Me.mnuReadAll.Index = 1
        Me.mnuReadAll.Text = "Read All"
        '
        'mnuWriteAll
        '
        Me.mnuWriteAll.Index = 2
        Me.mnuWriteAll.Text = "Write All"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "-"
        '
        'mnuIcal
        '
        Me.mnuIcal.Index = 4
        Me.mnuIcal.Text = "ICAL"
        '
        'mnuICALAll
        '
        Me.mnuICALAll.Index = 5
        Me.mnuICALAll.Text = "ICAL - All DSPLLs"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 6
        Me.MenuItem6.Text = "-"
        Me.MenuItem6.Visible = False
        '
        'mnuPollingEnable
        '
        Me.mnuPollingEnable.Index = 7
        Me.mnuPollingEnable.RadioCheck = True
        Me.mnuPollingEnable.Text = "Enable Polling..."
        Me.mnuPollingEnable.Visible = False
        '
        'mnuPollingDisable
        '
        Me.mnuPollingDisable.Checked = True
        Me.mnuPollingDisable.Index = 8
        Me.mnuPollingDisable.RadioCheck = True
        Me.mnuPollingDisable.Text = "Disable Polling"
        Me.mnuPollingDisable.Visible = False
        '
        'mnuEEPROM
        '
        Me.mnuEEPROM.Index = 2
        Me.mnuEEPROM.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWriteEeprom, Me.mnuSaveEepromToFile})
        Me.mnuEEPROM.Text = "EEPROM"
        '
        'mnuWriteEeprom
        '
        Me.mnuWriteEeprom.Index = 0
        Me.mnuWriteEeprom.Text = "Write EERPOM..."
        '
        'mnuSaveEepromToFile
        '
        Me.mnuSaveEepromToFile.Index = 1
        Me.mnuSaveEepromToFile.Text = "Save EEPROM to File..."
        '
        'mnuHelpMain
        '
        Me.mnuHelpMain.Index = 3
        Me.mnuHelpMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp, Me.mnuGetLatest, Me.mnuQueryBoard, Me.mnuAbout})
        Me.mnuHelpMain.Text = "Help"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "Help..."
        '
        'mnuGetLatest
        '
        Me.mnuGetLatest.Index = 1
        Me.mnuGetLatest.Text = "Get Latest Version..."
        '
        'mnuQueryBoard
        '
        Me.mnuQueryBoard.Index = 2
        Me.mnuQueryBoard.Text = "Query EVB Information..."
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 3
        Me.mnuAbout.Text = "About..."
        '
        'sbMain
        '
        Me.sbMain.Location = New System.Drawing.Point(0, 723)
        Me.sbMain.Name = "sbMain"
        Me.sbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpConnectionStatus, Me.sbpOperationStatus})
        Me.sbMain.ShowPanels = True
        Me.sbMain.Size = New System.Drawing.Size(936, 22)
        Me.sbMain.TabIndex = 2
        '
        'sbpConnectionStatus
        '
        Me.sbpConnectionStatus.Name = "sbpConnectionStatus"
        '
        'sbpOperationStatus
        '
        Me.sbpOperationStatus.Name = "sbpOperationStatus"
        Me.sbpOperationStatus.Text = "Ready"
        Me.sbpOperationStatus.Width = 400
        '
        'pLogo
        '
        Me.pLogo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pLogo.BackColor = System.Drawing.Color.White
        Me.pLogo.Location = New System.Drawing.Point(8, 8)
        Me.pLogo.Name = "pLogo"
        Me.pLogo.Size = New System.Drawing.Size(344, 704)
        Me.pLogo.TabIndex = 4
        Me.pLogo.Visible = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "XML files|*.xml|Text files|*.txt|All files|*.*"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "XML files|*.xml|Text files|*.txt|All files|*.*"
        '
        'pbarLoading
        '
        Me.pbarLoading.Location = New System.Drawing.Point(296, 344)
        Me.pbarLoading.Name = "pbarLoading"
        Me.pbarLoading.Size = New System.Drawing.Size(368, 23)
        Me.pbarLoading.TabIndex = 7
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(936, 745)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me.pTop)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.pLogo)
        Me.Controls.Add(Me.pbarLoading)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "DSPLLsim"
        Me.pTop.ResumeLayout(False)
        Me.gbxDevice.ResumeLayout(False)
        CType(Me.pbxBlockDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpConnectionStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpOperationStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
