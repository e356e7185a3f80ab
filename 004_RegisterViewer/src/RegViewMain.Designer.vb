<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegViewMain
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents dgMap As System.Windows.Forms.DataGrid
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents sbpStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnReadAll As System.Windows.Forms.Button
    Friend WithEvents rbDecimal As System.Windows.Forms.RadioButton
    Friend WithEvents rbHex As System.Windows.Forms.RadioButton
    Friend WithEvents sbpAddrCol As System.Windows.Forms.StatusBarPanel
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents gbxColFormat As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpOption As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents mnuEnableLogging As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewLogFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectUSB As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents LoadFormTimer As System.Windows.Forms.Timer
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearLogFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFirmware As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReset As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICAL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPinReset As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommunication As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSPI As System.Windows.Forms.MenuItem
    Friend WithEvents mnuI2C As System.Windows.Forms.MenuItem
    Friend WithEvents mnuI2CAddr As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGetLatest As System.Windows.Forms.MenuItem
    Friend WithEvents sbpLetter As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuDSPLL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuD As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICALAll As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RegViewMain))
        Me.dgMap = New System.Windows.Forms.DataGrid
        Me.btnReadAll = New System.Windows.Forms.Button
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.sbpStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbpAddrCol = New System.Windows.Forms.StatusBarPanel
        Me.sbpLetter = New System.Windows.Forms.StatusBarPanel
        Me.rbDecimal = New System.Windows.Forms.RadioButton
        Me.rbHex = New System.Windows.Forms.RadioButton
        Me.gbxColFormat = New System.Windows.Forms.GroupBox
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuEnableLogging = New System.Windows.Forms.MenuItem
        Me.mnuViewLogFile = New System.Windows.Forms.MenuItem
        Me.mnuClearLogFile = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuSelectUSB = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuPinReset = New System.Windows.Forms.MenuItem
        Me.mnuReset = New System.Windows.Forms.MenuItem
        Me.mnuICAL = New System.Windows.Forms.MenuItem
        Me.mnuCommunication = New System.Windows.Forms.MenuItem
        Me.mnuSPI = New System.Windows.Forms.MenuItem
        Me.mnuI2C = New System.Windows.Forms.MenuItem
        Me.mnuI2CAddr = New System.Windows.Forms.MenuItem
        Me.mnuDSPLL = New System.Windows.Forms.MenuItem
        Me.mnuA = New System.Windows.Forms.MenuItem
        Me.mnuB = New System.Windows.Forms.MenuItem
        Me.mnuC = New System.Windows.Forms.MenuItem
        Me.mnuD = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpOption = New System.Windows.Forms.MenuItem
        Me.mnuGetLatest = New System.Windows.Forms.MenuItem
        Me.mnuFirmware = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.LoadFormTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mnuICALAll = New System.Windows.Forms.MenuItem
        CType(Me.dgMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpAddrCol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpLetter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxColFormat.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgMap
        '
        Me.dgMap.AllowSorting = False
        Me.dgMap.AlternatingBackColor = System.Drawing.SystemColors.Info
        Me.dgMap.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMap.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.dgMap.CaptionVisible = False
        Me.dgMap.DataMember = ""
        Me.dgMap.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgMap.HeaderFont = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgMap.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgMap.Location = New System.Drawing.Point(8, 8)
        Me.dgMap.Name = "dgMap"
        Me.dgMap.PreferredColumnWidth = 35
        Me.dgMap.ReadOnly = True
        Me.dgMap.RowHeadersVisible = False
        Me.dgMap.RowHeaderWidth = 15
        Me.dgMap.Size = New System.Drawing.Size(1128, 320)
        Me.dgMap.TabIndex = 1
        '
        'btnReadAll
        '
        Me.btnReadAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReadAll.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadAll.Location = New System.Drawing.Point(1160, 280)
        Me.btnReadAll.Name = "btnReadAll"
        Me.btnReadAll.Size = New System.Drawing.Size(80, 32)
        Me.btnReadAll.TabIndex = 10
        Me.btnReadAll.Text = "Read All"
        '
        'StatusBar
        '
        Me.StatusBar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.Location = New System.Drawing.Point(0, 341)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpStatus, Me.sbpAddrCol, Me.sbpLetter})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(1264, 20)
        Me.StatusBar.TabIndex = 11
        '
        'sbpStatus
        '
        Me.sbpStatus.Width = 500
        '
        'sbpAddrCol
        '
        Me.sbpAddrCol.Text = "Address columns are in decimal."
        Me.sbpAddrCol.Width = 200
        '
        'rbDecimal
        '
        Me.rbDecimal.Location = New System.Drawing.Point(8, 16)
        Me.rbDecimal.Name = "rbDecimal"
        Me.rbDecimal.Size = New System.Drawing.Size(88, 16)
        Me.rbDecimal.TabIndex = 12
        Me.rbDecimal.Text = "Decimal"
        '
        'rbHex
        '
        Me.rbHex.Checked = True
        Me.rbHex.Location = New System.Drawing.Point(8, 32)
        Me.rbHex.Name = "rbHex"
        Me.rbHex.Size = New System.Drawing.Size(80, 16)
        Me.rbHex.TabIndex = 13
        Me.rbHex.TabStop = True
        Me.rbHex.Text = "Hex"
        '
        'gbxColFormat
        '
        Me.gbxColFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxColFormat.Controls.Add(Me.rbDecimal)
        Me.gbxColFormat.Controls.Add(Me.rbHex)
        Me.gbxColFormat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxColFormat.Location = New System.Drawing.Point(1144, 80)
        Me.gbxColFormat.Name = "gbxColFormat"
        Me.gbxColFormat.Size = New System.Drawing.Size(112, 56)
        Me.gbxColFormat.TabIndex = 18
        Me.gbxColFormat.TabStop = False
        Me.gbxColFormat.Text = "Data Format"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "txt"
        Me.SaveFileDialog.Filter = "Text Files (*.txt)|*.txt|CSV Files (*.csv)|*.csv|All Files (*.*)|*.*"
        Me.SaveFileDialog.Title = "Export register map to a text file"
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuOptions, Me.mnuCommunication, Me.mnuDSPLL, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSave, Me.mnuPrint, Me.MenuItem2, Me.mnuEnableLogging, Me.mnuViewLogFile, Me.mnuClearLogFile, Me.MenuItem4, Me.mnuSelectUSB, Me.MenuItem1, Me.mnuExit})
        Me.mnuFile.Text = "File"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 0
        Me.mnuSave.Text = "Save..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 1
        Me.mnuPrint.Text = "Print"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'mnuEnableLogging
        '
        Me.mnuEnableLogging.Index = 3
        Me.mnuEnableLogging.RadioCheck = True
        Me.mnuEnableLogging.Text = "Enable Logging"
        '
        'mnuViewLogFile
        '
        Me.mnuViewLogFile.Index = 4
        Me.mnuViewLogFile.Text = "View Log File..."
        '
        'mnuClearLogFile
        '
        Me.mnuClearLogFile.Index = 5
        Me.mnuClearLogFile.Text = "Clear Log File"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 6
        Me.MenuItem4.Text = "-"
        '
        'mnuSelectUSB
        '
        Me.mnuSelectUSB.Index = 7
        Me.mnuSelectUSB.Text = "Select EVB..."
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 8
        Me.MenuItem1.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 9
        Me.mnuExit.Text = "Exit"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 1
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPinReset, Me.mnuReset, Me.mnuICAL, Me.mnuICALAll})
        Me.mnuOptions.Text = "Options"
        '
        'mnuPinReset
        '
        Me.mnuPinReset.Index = 0
        Me.mnuPinReset.Text = "Pin Reset"
        '
        'mnuReset
        '
        Me.mnuReset.Index = 1
        Me.mnuReset.Text = "Register Reset"
        '
        'mnuICAL
        '
        Me.mnuICAL.Index = 2
        Me.mnuICAL.Text = "ICAL"
        '
        'mnuCommunication
        '
        Me.mnuCommunication.Index = 2
        Me.mnuCommunication.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSPI, Me.mnuI2C, Me.mnuI2CAddr})
        Me.mnuCommunication.Text = "Communication"
        '
        'mnuSPI
        '
        Me.mnuSPI.Checked = True
        Me.mnuSPI.Index = 0
        Me.mnuSPI.RadioCheck = True
        Me.mnuSPI.Text = "SPI"
        '
        'mnuI2C
        '
        Me.mnuI2C.Index = 1
        Me.mnuI2C.RadioCheck = True
        Me.mnuI2C.Text = "I2C"
        '
        'mnuI2CAddr
        '
        Me.mnuI2CAddr.Index = 2
        Me.mnuI2CAddr.Text = "I2C Address..."
        '
        'mnuDSPLL
        '
        Me.mnuDSPLL.Index = 3
        Me.mnuDSPLL.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuA, Me.mnuB, Me.mnuC, Me.mnuD})
        Me.mnuDSPLL.Text = "DSPLL"
        '
        'mnuA
        '
        Me.mnuA.Checked = True
        Me.mnuA.Index = 0
        Me.mnuA.RadioCheck = True
        Me.mnuA.Text = "A"
        '
        'mnuB
        '
        Me.mnuB.Index = 1
        Me.mnuB.RadioCheck = True
        Me.mnuB.Text = "B"
        '
        'mnuC
        '
        Me.mnuC.Index = 2
        Me.mnuC.RadioCheck = True
        Me.mnuC.Text = "C"
        '
        'mnuD
        '
        Me.mnuD.Index = 3
        Me.mnuD.RadioCheck = True
        Me.mnuD.Text = "D"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 4
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpOption, Me.mnuGetLatest, Me.mnuFirmware, Me.mnuAbout})
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpOption
        '
        Me.mnuHelpOption.Index = 0
        Me.mnuHelpOption.Text = "Help..."
        '
        'mnuGetLatest
        '
        Me.mnuGetLatest.Index = 1
        Me.mnuGetLatest.Text = "Get Latest Version..."
        '
        'mnuFirmware
        '
        Me.mnuFirmware.Index = 2
        Me.mnuFirmware.Text = "Query EVB Information..."
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 3
        Me.mnuAbout.Text = "About..."
        '
        'MainPanel
        '
        Me.MainPanel.AutoScroll = True
        Me.MainPanel.AutoScrollMinSize = New System.Drawing.Size(2, 2)
        Me.MainPanel.Controls.Add(Me.gbxColFormat)
        Me.MainPanel.Controls.Add(Me.btnReadAll)
        Me.MainPanel.Controls.Add(Me.dgMap)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1264, 341)
        Me.MainPanel.TabIndex = 25
        '
        'mnuICALAll
        '
        Me.mnuICALAll.Index = 3
        Me.mnuICALAll.Text = "ICAL All DSPLLs"
        '
        'RegViewMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1264, 361)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.StatusBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu
        Me.Name = "RegViewMain"
        Me.Text = "Register Viewer"
        CType(Me.dgMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpAddrCol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpLetter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxColFormat.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
