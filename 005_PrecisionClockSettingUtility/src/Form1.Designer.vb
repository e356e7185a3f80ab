Partial Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents sbrStatus As System.Windows.Forms.StatusBar
    Friend WithEvents gbxFormat As System.Windows.Forms.GroupBox
    Friend WithEvents rbHex As System.Windows.Forms.RadioButton
    Friend WithEvents rbDecimal As System.Windows.Forms.RadioButton
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxConnectionStatus As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpReg As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudReadValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudWriteValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents tpPin As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnReadPin As System.Windows.Forms.Button
    Friend WithEvents cbxSettingPin As System.Windows.Forms.ComboBox
    Friend WithEvents nudReadBytePin As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxReadStringPin As System.Windows.Forms.TextBox
    Friend WithEvents cbxWritePinOption As System.Windows.Forms.ComboBox
    Friend WithEvents btnWriteStringPin As System.Windows.Forms.Button
    Friend WithEvents nudWritePin As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnWriteBytePin As System.Windows.Forms.Button
    Friend WithEvents mnuEnableLogging As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewLogFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearLogFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuResetReg As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResetPin As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenRegMap As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveSettings As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenSettings As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDevice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReadAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWriteAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIcal As System.Windows.Forms.MenuItem
    Friend WithEvents tbxRegReadOption As System.Windows.Forms.TextBox
    Friend WithEvents cbxRegWriteOption As System.Windows.Forms.ComboBox
    Friend WithEvents btnRegWriteOption As System.Windows.Forms.Button
    Friend WithEvents gbxRegRead As System.Windows.Forms.GroupBox
    Friend WithEvents gbxRegWriteOption As System.Windows.Forms.GroupBox
    Friend WithEvents gbxRegWriteBits As System.Windows.Forms.GroupBox
    Friend WithEvents gbxPinWriteOption As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbxReadPin As System.Windows.Forms.GroupBox
    Friend WithEvents mnuEVB As System.Windows.Forms.MenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbxSort As System.Windows.Forms.GroupBox
    Friend WithEvents rbRegister As System.Windows.Forms.RadioButton
    Friend WithEvents rbAlpha As System.Windows.Forms.RadioButton
    Friend WithEvents ctlSettingReg As PrecisionClockSettingUtility.ctlSetting
    Friend WithEvents ctlSettingAlpha As PrecisionClockSettingUtility.ctlSetting
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mnuGetLatest As System.Windows.Forms.MenuItem
    Friend WithEvents sbpStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents gbxDSPLL As System.Windows.Forms.GroupBox
    Friend WithEvents mnuBar1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBar2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectDevice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDisconnect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveRegMap As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICALAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenFileAllDSPLLs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveRegMapAllDSPLLs As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.sbrStatus = New System.Windows.Forms.StatusBar
        Me.sbpStatus = New System.Windows.Forms.StatusBarPanel
        Me.gbxFormat = New System.Windows.Forms.GroupBox
        Me.rbDecimal = New System.Windows.Forms.RadioButton
        Me.rbHex = New System.Windows.Forms.RadioButton
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuSelectDevice = New System.Windows.Forms.MenuItem
        Me.mnuDisconnect = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuOpenRegMap = New System.Windows.Forms.MenuItem
        Me.mnuOpenFileAllDSPLLs = New System.Windows.Forms.MenuItem
        Me.mnuSaveRegMap = New System.Windows.Forms.MenuItem
        Me.mnuBar1 = New System.Windows.Forms.MenuItem
        Me.mnuSaveSettings = New System.Windows.Forms.MenuItem
        Me.mnuOpenSettings = New System.Windows.Forms.MenuItem
        Me.mnuBar2 = New System.Windows.Forms.MenuItem
        Me.mnuEnableLogging = New System.Windows.Forms.MenuItem
        Me.mnuViewLogFile = New System.Windows.Forms.MenuItem
        Me.mnuClearLogFile = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuDevice = New System.Windows.Forms.MenuItem
        Me.mnuReadAll = New System.Windows.Forms.MenuItem
        Me.mnuWriteAll = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuResetReg = New System.Windows.Forms.MenuItem
        Me.mnuResetPin = New System.Windows.Forms.MenuItem
        Me.mnuIcal = New System.Windows.Forms.MenuItem
        Me.mnuICALAll = New System.Windows.Forms.MenuItem
        Me.mnuHelpMain = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuGetLatest = New System.Windows.Forms.MenuItem
        Me.mnuEVB = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxConnectionStatus = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpReg = New System.Windows.Forms.TabPage
        Me.ctlSettingAlpha = New PrecisionClockSettingUtility.ctlSetting
        Me.ctlSettingReg = New PrecisionClockSettingUtility.ctlSetting
        Me.gbxSort = New System.Windows.Forms.GroupBox
        Me.rbRegister = New System.Windows.Forms.RadioButton
        Me.rbAlpha = New System.Windows.Forms.RadioButton
        Me.gbxRegWriteBits = New System.Windows.Forms.GroupBox
        Me.btnWrite = New System.Windows.Forms.Button
        Me.nudWriteValue = New System.Windows.Forms.NumericUpDown
        Me.gbxRegWriteOption = New System.Windows.Forms.GroupBox
        Me.btnRegWriteOption = New System.Windows.Forms.Button
        Me.cbxRegWriteOption = New System.Windows.Forms.ComboBox
        Me.gbxRegRead = New System.Windows.Forms.GroupBox
        Me.nudReadValue = New System.Windows.Forms.NumericUpDown
        Me.btnRead = New System.Windows.Forms.Button
        Me.tbxRegReadOption = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tpPin = New System.Windows.Forms.TabPage
        Me.gbxReadPin = New System.Windows.Forms.GroupBox
        Me.nudReadBytePin = New System.Windows.Forms.NumericUpDown
        Me.btnReadPin = New System.Windows.Forms.Button
        Me.tbxReadStringPin = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnWriteBytePin = New System.Windows.Forms.Button
        Me.nudWritePin = New System.Windows.Forms.NumericUpDown
        Me.gbxPinWriteOption = New System.Windows.Forms.GroupBox
        Me.cbxWritePinOption = New System.Windows.Forms.ComboBox
        Me.btnWriteStringPin = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbxSettingPin = New System.Windows.Forms.ComboBox
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.gbxDSPLL = New System.Windows.Forms.GroupBox
        Me.rbD = New System.Windows.Forms.RadioButton
        Me.rbC = New System.Windows.Forms.RadioButton
        Me.rbB = New System.Windows.Forms.RadioButton
        Me.rbA = New System.Windows.Forms.RadioButton
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuSaveRegMapAllDSPLLs = New System.Windows.Forms.MenuItem
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxFormat.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpReg.SuspendLayout()
        Me.gbxSort.SuspendLayout()
        Me.gbxRegWriteBits.SuspendLayout()
        CType(Me.nudWriteValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxRegWriteOption.SuspendLayout()
        Me.gbxRegRead.SuspendLayout()
        CType(Me.nudReadValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPin.SuspendLayout()
        Me.gbxReadPin.SuspendLayout()
        CType(Me.nudReadBytePin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudWritePin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPinWriteOption.SuspendLayout()
        Me.gbxDSPLL.SuspendLayout()
        Me.SuspendLayout()
        '
        'sbrStatus
        '
        Me.sbrStatus.Location = New System.Drawing.Point(0, 387)
        Me.sbrStatus.Name = "sbrStatus"
        Me.sbrStatus.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpStatus})
        Me.sbrStatus.ShowPanels = True
        Me.sbrStatus.Size = New System.Drawing.Size(752, 22)
        Me.sbrStatus.TabIndex = 4
        '
        'sbpStatus
        '
        Me.sbpStatus.Width = 600
        '
        'gbxFormat
        '
        Me.gbxFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxFormat.Controls.Add(Me.rbDecimal)
        Me.gbxFormat.Controls.Add(Me.rbHex)
        Me.gbxFormat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxFormat.Location = New System.Drawing.Point(632, 56)
        Me.gbxFormat.Name = "gbxFormat"
        Me.gbxFormat.Size = New System.Drawing.Size(104, 64)
        Me.gbxFormat.TabIndex = 7
        Me.gbxFormat.TabStop = False
        Me.gbxFormat.Text = "Number Format"
        '
        'rbDecimal
        '
        Me.rbDecimal.Location = New System.Drawing.Point(16, 40)
        Me.rbDecimal.Name = "rbDecimal"
        Me.rbDecimal.Size = New System.Drawing.Size(64, 16)
        Me.rbDecimal.TabIndex = 1
        Me.rbDecimal.Text = "Decimal"
        '
        'rbHex
        '
        Me.rbHex.Checked = True
        Me.rbHex.Location = New System.Drawing.Point(16, 16)
        Me.rbHex.Name = "rbHex"
        Me.rbHex.Size = New System.Drawing.Size(64, 24)
        Me.rbHex.TabIndex = 0
        Me.rbHex.TabStop = True
        Me.rbHex.Text = "Hex"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptions, Me.mnuDevice, Me.mnuHelpMain})
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 0
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSelectDevice, Me.mnuDisconnect, Me.MenuItem7, Me.mnuOpenRegMap, Me.mnuOpenFileAllDSPLLs, Me.mnuSaveRegMap, Me.mnuSaveRegMapAllDSPLLs, Me.mnuBar1, Me.mnuSaveSettings, Me.mnuOpenSettings, Me.mnuBar2, Me.mnuEnableLogging, Me.mnuViewLogFile, Me.mnuClearLogFile, Me.MenuItem4, Me.mnuExit})
        Me.mnuOptions.Text = "Options"
        '
        'mnuSelectDevice
        '
        Me.mnuSelectDevice.Index = 0
        Me.mnuSelectDevice.Text = "Select and Connect..."
        '
        'mnuDisconnect
        '
        Me.mnuDisconnect.Index = 1
        Me.mnuDisconnect.Text = "Disconnect"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        '
        'mnuOpenRegMap
        '
        Me.mnuOpenRegMap.Index = 3
        Me.mnuOpenRegMap.Text = "Open Register Map File..."
        '
        'mnuOpenFileAllDSPLLs
        '
        Me.mnuOpenFileAllDSPLLs.Index = 4
        Me.mnuOpenFileAllDSPLLs.Text = "Open Register Map File - All DSPLLs..."
        '
        'mnuSaveRegMap
        '
        Me.mnuSaveRegMap.Index = 5
        Me.mnuSaveRegMap.Text = "Save Register Map File..."
        '
        'mnuBar1
        '
        Me.mnuBar1.Index = 7
        Me.mnuBar1.Text = "-"
        '
        'mnuSaveSettings
        '
        Me.mnuSaveSettings.Index = 8
        Me.mnuSaveSettings.Text = "Save Settings File..."
        '
        'mnuOpenSettings
        '
        Me.mnuOpenSettings.Index = 9
        Me.mnuOpenSettings.Text = "Open Settings File..."
        '
        'mnuBar2
        '
        Me.mnuBar2.Index = 10
        Me.mnuBar2.Text = "-"
        '
        'mnuEnableLogging
        '
        Me.mnuEnableLogging.Index = 11
        Me.mnuEnableLogging.RadioCheck = True
        Me.mnuEnableLogging.Text = "Enable Logging"
        '
        'mnuViewLogFile
        '
        Me.mnuViewLogFile.Index = 12
        Me.mnuViewLogFile.Text = "View Log File"
        '
        'mnuClearLogFile
        '
        Me.mnuClearLogFile.Index = 13
        Me.mnuClearLogFile.Text = "Clear Log File"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 14
        Me.MenuItem4.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 15
        Me.mnuExit.Text = "Exit"
        '
        'mnuDevice
        '
        Me.mnuDevice.Index = 1
        Me.mnuDevice.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReadAll, Me.mnuWriteAll, Me.MenuItem1, Me.mnuResetReg, Me.mnuResetPin, Me.mnuIcal, Me.mnuICALAll})
        Me.mnuDevice.Text = "Device"
        '
        'mnuReadAll
        '
        Me.mnuReadAll.Index = 0
        Me.mnuReadAll.Text = "Read All"
        '
        'mnuWriteAll
        '
        Me.mnuWriteAll.Index = 1
        Me.mnuWriteAll.Text = "Write All"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'mnuResetReg
        '
        Me.mnuResetReg.Index = 3
        Me.mnuResetReg.Text = "Reset via Register"
        '
        'mnuResetPin
        '
        Me.mnuResetPin.Index = 4
        Me.mnuResetPin.Text = "Reset via Pin"
        '
        'mnuIcal
        '
        Me.mnuIcal.Index = 5
        Me.mnuIcal.Text = "ICAL"
        '
        'mnuICALAll
        '
        Me.mnuICALAll.Index = 6
        Me.mnuICALAll.Text = "ICAL - All DSPLLs"
        '
        'mnuHelpMain
        '
        Me.mnuHelpMain.Index = 2
        Me.mnuHelpMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp, Me.mnuGetLatest, Me.mnuEVB, Me.mnuAbout})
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
        'mnuEVB
        '
        Me.mnuEVB.Index = 2
        Me.mnuEVB.Text = "Query EVB Information..."
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 3
        Me.mnuAbout.Text = "About..."
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(640, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Connection Status"
        '
        'tbxConnectionStatus
        '
        Me.tbxConnectionStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxConnectionStatus.BackColor = System.Drawing.SystemColors.Control
        Me.tbxConnectionStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxConnectionStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxConnectionStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.tbxConnectionStatus.Location = New System.Drawing.Point(640, 24)
        Me.tbxConnectionStatus.Name = "tbxConnectionStatus"
        Me.tbxConnectionStatus.ReadOnly = True
        Me.tbxConnectionStatus.Size = New System.Drawing.Size(88, 21)
        Me.tbxConnectionStatus.TabIndex = 17
        Me.tbxConnectionStatus.Text = "disconnected"
        Me.tbxConnectionStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpReg)
        Me.TabControl1.Controls.Add(Me.tpPin)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(16, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(592, 376)
        Me.TabControl1.TabIndex = 18
        '
        'tpReg
        '
        Me.tpReg.Controls.Add(Me.ctlSettingAlpha)
        Me.tpReg.Controls.Add(Me.ctlSettingReg)
        Me.tpReg.Controls.Add(Me.gbxSort)
        Me.tpReg.Controls.Add(Me.gbxRegWriteBits)
        Me.tpReg.Controls.Add(Me.gbxRegWriteOption)
        Me.tpReg.Controls.Add(Me.gbxRegRead)
        Me.tpReg.Controls.Add(Me.Label1)
        Me.tpReg.Controls.Add(Me.Label2)
        Me.tpReg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpReg.Location = New System.Drawing.Point(4, 22)
        Me.tpReg.Name = "tpReg"
        Me.tpReg.Size = New System.Drawing.Size(584, 350)
        Me.tpReg.TabIndex = 0
        Me.tpReg.Text = "Register"
        '
        'ctlSettingAlpha
        '
        Me.ctlSettingAlpha.CtlEnabled = True
        Me.ctlSettingAlpha.CtlVisible = False
        Me.ctlSettingAlpha.Location = New System.Drawing.Point(32, 32)
        Me.ctlSettingAlpha.Name = "ctlSettingAlpha"
        Me.ctlSettingAlpha.Size = New System.Drawing.Size(376, 24)
        Me.ctlSettingAlpha.TabIndex = 31
        '
        'ctlSettingReg
        '
        Me.ctlSettingReg.CtlEnabled = True
        Me.ctlSettingReg.CtlVisible = False
        Me.ctlSettingReg.Location = New System.Drawing.Point(32, 32)
        Me.ctlSettingReg.Name = "ctlSettingReg"
        Me.ctlSettingReg.Size = New System.Drawing.Size(376, 24)
        Me.ctlSettingReg.TabIndex = 30
        '
        'gbxSort
        '
        Me.gbxSort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxSort.Controls.Add(Me.rbRegister)
        Me.gbxSort.Controls.Add(Me.rbAlpha)
        Me.gbxSort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxSort.Location = New System.Drawing.Point(432, 8)
        Me.gbxSort.Name = "gbxSort"
        Me.gbxSort.Size = New System.Drawing.Size(136, 64)
        Me.gbxSort.TabIndex = 29
        Me.gbxSort.TabStop = False
        Me.gbxSort.Text = "Setting Sort"
        '
        'rbRegister
        '
        Me.rbRegister.Checked = True
        Me.rbRegister.Location = New System.Drawing.Point(8, 40)
        Me.rbRegister.Name = "rbRegister"
        Me.rbRegister.Size = New System.Drawing.Size(120, 16)
        Me.rbRegister.TabIndex = 1
        Me.rbRegister.TabStop = True
        Me.rbRegister.Text = "Register: 0 - 255"
        '
        'rbAlpha
        '
        Me.rbAlpha.Location = New System.Drawing.Point(8, 16)
        Me.rbAlpha.Name = "rbAlpha"
        Me.rbAlpha.Size = New System.Drawing.Size(120, 24)
        Me.rbAlpha.TabIndex = 0
        Me.rbAlpha.Text = "Alphabetical: A - Z"
        '
        'gbxRegWriteBits
        '
        Me.gbxRegWriteBits.Controls.Add(Me.btnWrite)
        Me.gbxRegWriteBits.Controls.Add(Me.nudWriteValue)
        Me.gbxRegWriteBits.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxRegWriteBits.Location = New System.Drawing.Point(24, 144)
        Me.gbxRegWriteBits.Name = "gbxRegWriteBits"
        Me.gbxRegWriteBits.Size = New System.Drawing.Size(288, 56)
        Me.gbxRegWriteBits.TabIndex = 28
        Me.gbxRegWriteBits.TabStop = False
        Me.gbxRegWriteBits.Text = "Write Using Register Value"
        '
        'btnWrite
        '
        Me.btnWrite.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWrite.Location = New System.Drawing.Point(168, 24)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(96, 24)
        Me.btnWrite.TabIndex = 17
        Me.btnWrite.Text = "Write"
        '
        'nudWriteValue
        '
        Me.nudWriteValue.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWriteValue.Location = New System.Drawing.Point(16, 24)
        Me.nudWriteValue.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nudWriteValue.Name = "nudWriteValue"
        Me.nudWriteValue.Size = New System.Drawing.Size(128, 22)
        Me.nudWriteValue.TabIndex = 18
        Me.nudWriteValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbxRegWriteOption
        '
        Me.gbxRegWriteOption.Controls.Add(Me.btnRegWriteOption)
        Me.gbxRegWriteOption.Controls.Add(Me.cbxRegWriteOption)
        Me.gbxRegWriteOption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxRegWriteOption.Location = New System.Drawing.Point(24, 80)
        Me.gbxRegWriteOption.Name = "gbxRegWriteOption"
        Me.gbxRegWriteOption.Size = New System.Drawing.Size(536, 56)
        Me.gbxRegWriteOption.TabIndex = 27
        Me.gbxRegWriteOption.TabStop = False
        Me.gbxRegWriteOption.Text = "Write Using Option"
        '
        'btnRegWriteOption
        '
        Me.btnRegWriteOption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegWriteOption.Location = New System.Drawing.Point(432, 24)
        Me.btnRegWriteOption.Name = "btnRegWriteOption"
        Me.btnRegWriteOption.Size = New System.Drawing.Size(88, 24)
        Me.btnRegWriteOption.TabIndex = 25
        Me.btnRegWriteOption.Text = "Write"
        '
        'cbxRegWriteOption
        '
        Me.cbxRegWriteOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRegWriteOption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxRegWriteOption.Location = New System.Drawing.Point(16, 24)
        Me.cbxRegWriteOption.Name = "cbxRegWriteOption"
        Me.cbxRegWriteOption.Size = New System.Drawing.Size(392, 22)
        Me.cbxRegWriteOption.TabIndex = 24
        '
        'gbxRegRead
        '
        Me.gbxRegRead.Controls.Add(Me.nudReadValue)
        Me.gbxRegRead.Controls.Add(Me.btnRead)
        Me.gbxRegRead.Controls.Add(Me.tbxRegReadOption)
        Me.gbxRegRead.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxRegRead.Location = New System.Drawing.Point(24, 208)
        Me.gbxRegRead.Name = "gbxRegRead"
        Me.gbxRegRead.Size = New System.Drawing.Size(496, 96)
        Me.gbxRegRead.TabIndex = 26
        Me.gbxRegRead.TabStop = False
        Me.gbxRegRead.Text = "Read"
        '
        'nudReadValue
        '
        Me.nudReadValue.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudReadValue.Location = New System.Drawing.Point(24, 24)
        Me.nudReadValue.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nudReadValue.Name = "nudReadValue"
        Me.nudReadValue.ReadOnly = True
        Me.nudReadValue.TabIndex = 19
        Me.nudReadValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRead
        '
        Me.btnRead.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRead.Location = New System.Drawing.Point(384, 48)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(88, 32)
        Me.btnRead.TabIndex = 16
        Me.btnRead.Text = "Read"
        '
        'tbxRegReadOption
        '
        Me.tbxRegReadOption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxRegReadOption.Location = New System.Drawing.Point(24, 48)
        Me.tbxRegReadOption.Multiline = True
        Me.tbxRegReadOption.Name = "tbxRegReadOption"
        Me.tbxRegReadOption.ReadOnly = True
        Me.tbxRegReadOption.Size = New System.Drawing.Size(344, 40)
        Me.tbxRegReadOption.TabIndex = 23
        Me.tbxRegReadOption.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Setting"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(24, 312)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(496, 32)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "The numerical values above are the hex- or decimal-formatted numbers parsed from t" & _
            "he registers for each setting. No conversion has been applied."
        '
        'tpPin
        '
        Me.tpPin.Controls.Add(Me.gbxReadPin)
        Me.tpPin.Controls.Add(Me.GroupBox2)
        Me.tpPin.Controls.Add(Me.gbxPinWriteOption)
        Me.tpPin.Controls.Add(Me.Label5)
        Me.tpPin.Controls.Add(Me.cbxSettingPin)
        Me.tpPin.Location = New System.Drawing.Point(4, 22)
        Me.tpPin.Name = "tpPin"
        Me.tpPin.Size = New System.Drawing.Size(584, 350)
        Me.tpPin.TabIndex = 1
        Me.tpPin.Text = "Pin"
        '
        'gbxReadPin
        '
        Me.gbxReadPin.Controls.Add(Me.nudReadBytePin)
        Me.gbxReadPin.Controls.Add(Me.btnReadPin)
        Me.gbxReadPin.Controls.Add(Me.tbxReadStringPin)
        Me.gbxReadPin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxReadPin.Location = New System.Drawing.Point(24, 208)
        Me.gbxReadPin.Name = "gbxReadPin"
        Me.gbxReadPin.Size = New System.Drawing.Size(296, 80)
        Me.gbxReadPin.TabIndex = 41
        Me.gbxReadPin.TabStop = False
        Me.gbxReadPin.Text = "Read"
        '
        'nudReadBytePin
        '
        Me.nudReadBytePin.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudReadBytePin.Location = New System.Drawing.Point(16, 24)
        Me.nudReadBytePin.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nudReadBytePin.Name = "nudReadBytePin"
        Me.nudReadBytePin.ReadOnly = True
        Me.nudReadBytePin.TabIndex = 27
        Me.nudReadBytePin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnReadPin
        '
        Me.btnReadPin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadPin.Location = New System.Drawing.Point(184, 32)
        Me.btnReadPin.Name = "btnReadPin"
        Me.btnReadPin.Size = New System.Drawing.Size(88, 32)
        Me.btnReadPin.TabIndex = 24
        Me.btnReadPin.Text = "Read  "
        '
        'tbxReadStringPin
        '
        Me.tbxReadStringPin.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxReadStringPin.Location = New System.Drawing.Point(16, 48)
        Me.tbxReadStringPin.Name = "tbxReadStringPin"
        Me.tbxReadStringPin.ReadOnly = True
        Me.tbxReadStringPin.Size = New System.Drawing.Size(120, 22)
        Me.tbxReadStringPin.TabIndex = 29
        Me.tbxReadStringPin.Text = ""
        Me.tbxReadStringPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnWriteBytePin)
        Me.GroupBox2.Controls.Add(Me.nudWritePin)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(24, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 56)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Write Using Register Value"
        '
        'btnWriteBytePin
        '
        Me.btnWriteBytePin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteBytePin.Location = New System.Drawing.Point(168, 24)
        Me.btnWriteBytePin.Name = "btnWriteBytePin"
        Me.btnWriteBytePin.Size = New System.Drawing.Size(96, 24)
        Me.btnWriteBytePin.TabIndex = 34
        Me.btnWriteBytePin.Text = "Write"
        '
        'nudWritePin
        '
        Me.nudWritePin.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudWritePin.Location = New System.Drawing.Point(16, 24)
        Me.nudWritePin.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nudWritePin.Name = "nudWritePin"
        Me.nudWritePin.Size = New System.Drawing.Size(128, 22)
        Me.nudWritePin.TabIndex = 35
        Me.nudWritePin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbxPinWriteOption
        '
        Me.gbxPinWriteOption.Controls.Add(Me.cbxWritePinOption)
        Me.gbxPinWriteOption.Controls.Add(Me.btnWriteStringPin)
        Me.gbxPinWriteOption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxPinWriteOption.Location = New System.Drawing.Point(24, 80)
        Me.gbxPinWriteOption.Name = "gbxPinWriteOption"
        Me.gbxPinWriteOption.Size = New System.Drawing.Size(536, 56)
        Me.gbxPinWriteOption.TabIndex = 39
        Me.gbxPinWriteOption.TabStop = False
        Me.gbxPinWriteOption.Text = "Write Using Option"
        '
        'cbxWritePinOption
        '
        Me.cbxWritePinOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxWritePinOption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxWritePinOption.Location = New System.Drawing.Point(16, 24)
        Me.cbxWritePinOption.Name = "cbxWritePinOption"
        Me.cbxWritePinOption.Size = New System.Drawing.Size(392, 22)
        Me.cbxWritePinOption.TabIndex = 38
        '
        'btnWriteStringPin
        '
        Me.btnWriteStringPin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteStringPin.Location = New System.Drawing.Point(432, 24)
        Me.btnWriteStringPin.Name = "btnWriteStringPin"
        Me.btnWriteStringPin.Size = New System.Drawing.Size(88, 24)
        Me.btnWriteStringPin.TabIndex = 37
        Me.btnWriteStringPin.Text = "Write"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Setting"
        '
        'cbxSettingPin
        '
        Me.cbxSettingPin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSettingPin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxSettingPin.Location = New System.Drawing.Point(32, 32)
        Me.cbxSettingPin.Name = "cbxSettingPin"
        Me.cbxSettingPin.Size = New System.Drawing.Size(504, 22)
        Me.cbxSettingPin.TabIndex = 23
        '
        'Timer1
        '
        Me.Timer1.Interval = 150
        '
        'gbxDSPLL
        '
        Me.gbxDSPLL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxDSPLL.Controls.Add(Me.rbD)
        Me.gbxDSPLL.Controls.Add(Me.rbC)
        Me.gbxDSPLL.Controls.Add(Me.rbB)
        Me.gbxDSPLL.Controls.Add(Me.rbA)
        Me.gbxDSPLL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDSPLL.Location = New System.Drawing.Point(632, 136)
        Me.gbxDSPLL.Name = "gbxDSPLL"
        Me.gbxDSPLL.Size = New System.Drawing.Size(104, 120)
        Me.gbxDSPLL.TabIndex = 19
        Me.gbxDSPLL.TabStop = False
        Me.gbxDSPLL.Text = "DSPLL"
        '
        'rbD
        '
        Me.rbD.Location = New System.Drawing.Point(16, 88)
        Me.rbD.Name = "rbD"
        Me.rbD.Size = New System.Drawing.Size(64, 24)
        Me.rbD.TabIndex = 3
        Me.rbD.Text = "D"
        '
        'rbC
        '
        Me.rbC.Location = New System.Drawing.Point(16, 64)
        Me.rbC.Name = "rbC"
        Me.rbC.Size = New System.Drawing.Size(64, 24)
        Me.rbC.TabIndex = 2
        Me.rbC.Text = "C"
        '
        'rbB
        '
        Me.rbB.Location = New System.Drawing.Point(16, 40)
        Me.rbB.Name = "rbB"
        Me.rbB.Size = New System.Drawing.Size(64, 24)
        Me.rbB.TabIndex = 1
        Me.rbB.Text = "B"
        '
        'rbA
        '
        Me.rbA.Checked = True
        Me.rbA.Location = New System.Drawing.Point(16, 16)
        Me.rbA.Name = "rbA"
        Me.rbA.Size = New System.Drawing.Size(64, 24)
        Me.rbA.TabIndex = 0
        Me.rbA.TabStop = True
        Me.rbA.Text = "A"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = -1
        Me.MenuItem3.Text = ""
        '
        'mnuSaveRegMapAllDSPLLs
        '
        Me.mnuSaveRegMapAllDSPLLs.Index = 6
        Me.mnuSaveRegMapAllDSPLLs.Text = "Save Register Map File - All DSPLLs..."
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(752, 409)
        Me.Controls.Add(Me.gbxDSPLL)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.tbxConnectionStatus)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.sbrStatus)
        Me.Controls.Add(Me.gbxFormat)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Precision Clock Setting Utility"
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxFormat.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpReg.ResumeLayout(False)
        Me.gbxSort.ResumeLayout(False)
        Me.gbxRegWriteBits.ResumeLayout(False)
        CType(Me.nudWriteValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxRegWriteOption.ResumeLayout(False)
        Me.gbxRegRead.ResumeLayout(False)
        CType(Me.nudReadValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPin.ResumeLayout(False)
        Me.gbxReadPin.ResumeLayout(False)
        CType(Me.nudReadBytePin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nudWritePin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPinWriteOption.ResumeLayout(False)
        Me.gbxDSPLL.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
