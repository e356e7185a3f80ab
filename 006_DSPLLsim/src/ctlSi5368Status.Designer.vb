<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSi5368Status
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ledLos1Int = New PrecisionClockMgr.LEDControl
        Me.ledFos1Int = New PrecisionClockMgr.LEDControl
        Me.ledFos2Int = New PrecisionClockMgr.LEDControl
        Me.ledLos2Int = New PrecisionClockMgr.LEDControl
        Me.ledFos2Flg = New PrecisionClockMgr.LEDControl
        Me.ledLos2Flg = New PrecisionClockMgr.LEDControl
        Me.ledFos1Flg = New PrecisionClockMgr.LEDControl
        Me.ledLos1Flg = New PrecisionClockMgr.LEDControl
        Me.cbxLos1Msk = New System.Windows.Forms.CheckBox
        Me.cbxFos1Msk = New System.Windows.Forms.CheckBox
        Me.cbxFos2Msk = New System.Windows.Forms.CheckBox
        Me.cbxLos2Msk = New System.Windows.Forms.CheckBox
        Me.ledLolInt = New PrecisionClockMgr.LEDControl
        Me.ledLosXInt = New PrecisionClockMgr.LEDControl
        Me.ledLosXFlg = New PrecisionClockMgr.LEDControl
        Me.ledLolFlg = New PrecisionClockMgr.LEDControl
        Me.cbxLosXMsk = New System.Windows.Forms.CheckBox
        Me.cbxLolMsk = New System.Windows.Forms.CheckBox
        Me.cbxC1APin = New System.Windows.Forms.CheckBox
        Me.ledCk1ActvReg = New PrecisionClockMgr.LEDControl
        Me.ledCA = New PrecisionClockMgr.LEDControl
        Me.cbxC2APin = New System.Windows.Forms.CheckBox
        Me.ledCk2ActvReg = New PrecisionClockMgr.LEDControl
        Me.ledLol = New PrecisionClockMgr.LEDControl
        Me.cbxLolPin = New System.Windows.Forms.CheckBox
        Me.gbxLol = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbxFos1En = New System.Windows.Forms.CheckBox
        Me.ctlLOS1_EN = New PrecisionClockMgr.ctlComboBox
        Me.gbxCKIN2 = New System.Windows.Forms.GroupBox
        Me.ctlLOS2_EN = New PrecisionClockMgr.ctlComboBox
        Me.cbxFos2En = New System.Windows.Forms.CheckBox
        Me.gbxOther = New System.Windows.Forms.GroupBox
        Me.ledDigHoldValid = New PrecisionClockMgr.LEDControl
        Me.ledClatProgress = New PrecisionClockMgr.LEDControl
        Me.btnRead = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnClear = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbxInt = New System.Windows.Forms.GroupBox
        Me.ledIRQ = New PrecisionClockMgr.LEDControl
        Me.cbxIntPin2 = New System.Windows.Forms.CheckBox
        Me.ledosc_actv_reg = New PrecisionClockMgr.LEDControl
        Me.ledREF_LOL = New PrecisionClockMgr.LEDControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbxLol.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbxCKIN2.SuspendLayout()
        Me.gbxOther.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbxInt.SuspendLayout()
        Me.SuspendLayout()
        '
        'ledLos1Int
        '
        Me.ledLos1Int.IsReadOnly = True
        Me.ledLos1Int.LEDEnabled = True
        Me.ledLos1Int.LEDIsOn = False
        Me.ledLos1Int.LEDText = "LOS1_INT"
        Me.ledLos1Int.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLos1Int.LEDVisible = True
        Me.ledLos1Int.Location = New System.Drawing.Point(224, 24)
        Me.ledLos1Int.Name = "ledLos1Int"
        Me.ledLos1Int.Size = New System.Drawing.Size(80, 16)
        Me.ledLos1Int.TabIndex = 0
        '
        'ledFos1Int
        '
        Me.ledFos1Int.IsReadOnly = True
        Me.ledFos1Int.LEDEnabled = True
        Me.ledFos1Int.LEDIsOn = False
        Me.ledFos1Int.LEDText = "FOS1_INT"
        Me.ledFos1Int.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledFos1Int.LEDVisible = True
        Me.ledFos1Int.Location = New System.Drawing.Point(224, 40)
        Me.ledFos1Int.Name = "ledFos1Int"
        Me.ledFos1Int.Size = New System.Drawing.Size(80, 16)
        Me.ledFos1Int.TabIndex = 1
        '
        'ledFos2Int
        '
        Me.ledFos2Int.IsReadOnly = True
        Me.ledFos2Int.LEDEnabled = True
        Me.ledFos2Int.LEDIsOn = False
        Me.ledFos2Int.LEDText = "FOS2_INT"
        Me.ledFos2Int.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledFos2Int.LEDVisible = True
        Me.ledFos2Int.Location = New System.Drawing.Point(224, 40)
        Me.ledFos2Int.Name = "ledFos2Int"
        Me.ledFos2Int.Size = New System.Drawing.Size(80, 16)
        Me.ledFos2Int.TabIndex = 3
        '
        'ledLos2Int
        '
        Me.ledLos2Int.IsReadOnly = True
        Me.ledLos2Int.LEDEnabled = True
        Me.ledLos2Int.LEDIsOn = False
        Me.ledLos2Int.LEDText = "LOS2_INT"
        Me.ledLos2Int.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLos2Int.LEDVisible = True
        Me.ledLos2Int.Location = New System.Drawing.Point(224, 24)
        Me.ledLos2Int.Name = "ledLos2Int"
        Me.ledLos2Int.Size = New System.Drawing.Size(80, 16)
        Me.ledLos2Int.TabIndex = 2
        '
        'ledFos2Flg
        '
        Me.ledFos2Flg.IsReadOnly = False
        Me.ledFos2Flg.LEDEnabled = True
        Me.ledFos2Flg.LEDIsOn = False
        Me.ledFos2Flg.LEDText = "FOS2_FLG"
        Me.ledFos2Flg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledFos2Flg.LEDVisible = True
        Me.ledFos2Flg.Location = New System.Drawing.Point(312, 40)
        Me.ledFos2Flg.Name = "ledFos2Flg"
        Me.ledFos2Flg.Size = New System.Drawing.Size(80, 16)
        Me.ledFos2Flg.TabIndex = 11
        '
        'ledLos2Flg
        '
        Me.ledLos2Flg.IsReadOnly = False
        Me.ledLos2Flg.LEDEnabled = True
        Me.ledLos2Flg.LEDIsOn = False
        Me.ledLos2Flg.LEDText = "LOS2_FLG"
        Me.ledLos2Flg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLos2Flg.LEDVisible = True
        Me.ledLos2Flg.Location = New System.Drawing.Point(312, 24)
        Me.ledLos2Flg.Name = "ledLos2Flg"
        Me.ledLos2Flg.Size = New System.Drawing.Size(80, 16)
        Me.ledLos2Flg.TabIndex = 10
        '
        'ledFos1Flg
        '
        Me.ledFos1Flg.IsReadOnly = False
        Me.ledFos1Flg.LEDEnabled = True
        Me.ledFos1Flg.LEDIsOn = False
        Me.ledFos1Flg.LEDText = "FOS1_FLG"
        Me.ledFos1Flg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledFos1Flg.LEDVisible = True
        Me.ledFos1Flg.Location = New System.Drawing.Point(312, 40)
        Me.ledFos1Flg.Name = "ledFos1Flg"
        Me.ledFos1Flg.Size = New System.Drawing.Size(80, 16)
        Me.ledFos1Flg.TabIndex = 9
        '
        'ledLos1Flg
        '
        Me.ledLos1Flg.IsReadOnly = False
        Me.ledLos1Flg.LEDEnabled = True
        Me.ledLos1Flg.LEDIsOn = False
        Me.ledLos1Flg.LEDText = "LOS1_FLG"
        Me.ledLos1Flg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLos1Flg.LEDVisible = True
        Me.ledLos1Flg.Location = New System.Drawing.Point(312, 24)
        Me.ledLos1Flg.Name = "ledLos1Flg"
        Me.ledLos1Flg.Size = New System.Drawing.Size(80, 16)
        Me.ledLos1Flg.TabIndex = 8
        '
        'cbxLos1Msk
        '
        Me.cbxLos1Msk.Location = New System.Drawing.Point(400, 24)
        Me.cbxLos1Msk.Name = "cbxLos1Msk"
        Me.cbxLos1Msk.Size = New System.Drawing.Size(80, 16)
        Me.cbxLos1Msk.TabIndex = 16
        Me.cbxLos1Msk.Text = "LOS1_MSK"
        '
        'cbxFos1Msk
        '
        Me.cbxFos1Msk.Location = New System.Drawing.Point(400, 40)
        Me.cbxFos1Msk.Name = "cbxFos1Msk"
        Me.cbxFos1Msk.Size = New System.Drawing.Size(80, 16)
        Me.cbxFos1Msk.TabIndex = 17
        Me.cbxFos1Msk.Text = "FOS1_MSK"
        '
        'cbxFos2Msk
        '
        Me.cbxFos2Msk.Location = New System.Drawing.Point(400, 40)
        Me.cbxFos2Msk.Name = "cbxFos2Msk"
        Me.cbxFos2Msk.Size = New System.Drawing.Size(80, 16)
        Me.cbxFos2Msk.TabIndex = 19
        Me.cbxFos2Msk.Text = "FOS2_MSK"
        '
        'cbxLos2Msk
        '
        Me.cbxLos2Msk.Location = New System.Drawing.Point(400, 24)
        Me.cbxLos2Msk.Name = "cbxLos2Msk"
        Me.cbxLos2Msk.Size = New System.Drawing.Size(80, 16)
        Me.cbxLos2Msk.TabIndex = 18
        Me.cbxLos2Msk.Text = "LOS2_MSK"
        '
        'ledLolInt
        '
        Me.ledLolInt.IsReadOnly = True
        Me.ledLolInt.LEDEnabled = True
        Me.ledLolInt.LEDIsOn = False
        Me.ledLolInt.LEDText = "LOL_INT"
        Me.ledLolInt.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLolInt.LEDVisible = True
        Me.ledLolInt.Location = New System.Drawing.Point(8, 64)
        Me.ledLolInt.Name = "ledLolInt"
        Me.ledLolInt.Size = New System.Drawing.Size(80, 16)
        Me.ledLolInt.TabIndex = 25
        '
        'ledLosXInt
        '
        Me.ledLosXInt.IsReadOnly = True
        Me.ledLosXInt.LEDEnabled = True
        Me.ledLosXInt.LEDIsOn = False
        Me.ledLosXInt.LEDText = "LOSX_INT"
        Me.ledLosXInt.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLosXInt.LEDVisible = True
        Me.ledLosXInt.Location = New System.Drawing.Point(128, 16)
        Me.ledLosXInt.Name = "ledLosXInt"
        Me.ledLosXInt.Size = New System.Drawing.Size(80, 16)
        Me.ledLosXInt.TabIndex = 26
        '
        'ledLosXFlg
        '
        Me.ledLosXFlg.IsReadOnly = False
        Me.ledLosXFlg.LEDEnabled = True
        Me.ledLosXFlg.LEDIsOn = False
        Me.ledLosXFlg.LEDText = "LOSX_FLG"
        Me.ledLosXFlg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLosXFlg.LEDVisible = True
        Me.ledLosXFlg.Location = New System.Drawing.Point(216, 16)
        Me.ledLosXFlg.Name = "ledLosXFlg"
        Me.ledLosXFlg.Size = New System.Drawing.Size(80, 16)
        Me.ledLosXFlg.TabIndex = 29
        '
        'ledLolFlg
        '
        Me.ledLolFlg.IsReadOnly = False
        Me.ledLolFlg.LEDEnabled = True
        Me.ledLolFlg.LEDIsOn = False
        Me.ledLolFlg.LEDText = "LOL_FLG"
        Me.ledLolFlg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLolFlg.LEDVisible = True
        Me.ledLolFlg.Location = New System.Drawing.Point(8, 88)
        Me.ledLolFlg.Name = "ledLolFlg"
        Me.ledLolFlg.Size = New System.Drawing.Size(80, 16)
        Me.ledLolFlg.TabIndex = 28
        '
        'cbxLosXMsk
        '
        Me.cbxLosXMsk.Location = New System.Drawing.Point(304, 16)
        Me.cbxLosXMsk.Name = "cbxLosXMsk"
        Me.cbxLosXMsk.Size = New System.Drawing.Size(88, 16)
        Me.cbxLosXMsk.TabIndex = 30
        Me.cbxLosXMsk.Text = "LOSX_MSK"
        '
        'cbxLolMsk
        '
        Me.cbxLolMsk.Location = New System.Drawing.Point(8, 112)
        Me.cbxLolMsk.Name = "cbxLolMsk"
        Me.cbxLolMsk.Size = New System.Drawing.Size(80, 16)
        Me.cbxLolMsk.TabIndex = 32
        Me.cbxLolMsk.Text = "LOL_MSK"
        '
        'cbxC1APin
        '
        Me.cbxC1APin.Location = New System.Drawing.Point(488, 40)
        Me.cbxC1APin.Name = "cbxC1APin"
        Me.cbxC1APin.Size = New System.Drawing.Size(104, 16)
        Me.cbxC1APin.TabIndex = 40
        Me.cbxC1APin.Text = "CK1_ACTV_PIN"
        '
        'ledCk1ActvReg
        '
        Me.ledCk1ActvReg.IsReadOnly = True
        Me.ledCk1ActvReg.LEDEnabled = True
        Me.ledCk1ActvReg.LEDIsOn = False
        Me.ledCk1ActvReg.LEDText = "CK1_ACTV_REG"
        Me.ledCk1ActvReg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledCk1ActvReg.LEDVisible = True
        Me.ledCk1ActvReg.Location = New System.Drawing.Point(488, 24)
        Me.ledCk1ActvReg.Name = "ledCk1ActvReg"
        Me.ledCk1ActvReg.Size = New System.Drawing.Size(112, 16)
        Me.ledCk1ActvReg.TabIndex = 39
        '
        'ledCA
        '
        Me.ledCA.IsReadOnly = True
        Me.ledCA.LEDEnabled = True
        Me.ledCA.LEDIsOn = False
        Me.ledCA.LEDText = "CA"
        Me.ledCA.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledCA.LEDVisible = True
        Me.ledCA.Location = New System.Drawing.Point(128, 40)
        Me.ledCA.Name = "ledCA"
        Me.ledCA.Size = New System.Drawing.Size(96, 16)
        Me.ledCA.TabIndex = 41
        '
        'cbxC2APin
        '
        Me.cbxC2APin.Location = New System.Drawing.Point(488, 40)
        Me.cbxC2APin.Name = "cbxC2APin"
        Me.cbxC2APin.Size = New System.Drawing.Size(104, 16)
        Me.cbxC2APin.TabIndex = 43
        Me.cbxC2APin.Text = "CK2_ACTV_PIN"
        '
        'ledCk2ActvReg
        '
        Me.ledCk2ActvReg.IsReadOnly = True
        Me.ledCk2ActvReg.LEDEnabled = True
        Me.ledCk2ActvReg.LEDIsOn = False
        Me.ledCk2ActvReg.LEDText = "CK2_ACTV_REG"
        Me.ledCk2ActvReg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledCk2ActvReg.LEDVisible = True
        Me.ledCk2ActvReg.Location = New System.Drawing.Point(488, 24)
        Me.ledCk2ActvReg.Name = "ledCk2ActvReg"
        Me.ledCk2ActvReg.Size = New System.Drawing.Size(112, 16)
        Me.ledCk2ActvReg.TabIndex = 42
        '
        'ledLol
        '
        Me.ledLol.IsReadOnly = True
        Me.ledLol.LEDEnabled = True
        Me.ledLol.LEDIsOn = False
        Me.ledLol.LEDText = "LOL"
        Me.ledLol.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledLol.LEDVisible = True
        Me.ledLol.Location = New System.Drawing.Point(8, 16)
        Me.ledLol.Name = "ledLol"
        Me.ledLol.Size = New System.Drawing.Size(80, 16)
        Me.ledLol.TabIndex = 51
        '
        'cbxLolPin
        '
        Me.cbxLolPin.Location = New System.Drawing.Point(8, 40)
        Me.cbxLolPin.Name = "cbxLolPin"
        Me.cbxLolPin.Size = New System.Drawing.Size(80, 16)
        Me.cbxLolPin.TabIndex = 52
        Me.cbxLolPin.Text = "LOL_PIN"
        '
        'gbxLol
        '
        Me.gbxLol.Controls.Add(Me.cbxLolMsk)
        Me.gbxLol.Controls.Add(Me.ledLolInt)
        Me.gbxLol.Controls.Add(Me.cbxLolPin)
        Me.gbxLol.Controls.Add(Me.ledLolFlg)
        Me.gbxLol.Controls.Add(Me.ledLol)
        Me.gbxLol.Location = New System.Drawing.Point(432, 136)
        Me.gbxLol.Name = "gbxLol"
        Me.gbxLol.Size = New System.Drawing.Size(104, 136)
        Me.gbxLol.TabIndex = 53
        Me.gbxLol.TabStop = False
        Me.gbxLol.Text = "LOL"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxFos1En)
        Me.GroupBox2.Controls.Add(Me.cbxFos1Msk)
        Me.GroupBox2.Controls.Add(Me.cbxC1APin)
        Me.GroupBox2.Controls.Add(Me.ledCk1ActvReg)
        Me.GroupBox2.Controls.Add(Me.ledFos1Flg)
        Me.GroupBox2.Controls.Add(Me.cbxLos1Msk)
        Me.GroupBox2.Controls.Add(Me.ledLos1Flg)
        Me.GroupBox2.Controls.Add(Me.ledFos1Int)
        Me.GroupBox2.Controls.Add(Me.ledLos1Int)
        Me.GroupBox2.Controls.Add(Me.ctlLOS1_EN)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(624, 64)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CKIN1"
        '
        'cbxFos1En
        '
        Me.cbxFos1En.Location = New System.Drawing.Point(144, 40)
        Me.cbxFos1En.Name = "cbxFos1En"
        Me.cbxFos1En.Size = New System.Drawing.Size(72, 16)
        Me.cbxFos1En.TabIndex = 43
        Me.cbxFos1En.Text = "FOS1_EN"
        '
        'ctlLOS1_EN
        '
        Me.ctlLOS1_EN.ControlEnabled = True
        Me.ctlLOS1_EN.ControlText = "LOS1_EN"
        Me.ctlLOS1_EN.ControlToolTip = ""
        Me.ctlLOS1_EN.ControlVisible = True
        Me.ctlLOS1_EN.Location = New System.Drawing.Point(8, 16)
        Me.ctlLOS1_EN.Name = "ctlLOS1_EN"
        Me.ctlLOS1_EN.SelectedIndex = -1
        Me.ctlLOS1_EN.Size = New System.Drawing.Size(128, 40)
        Me.ctlLOS1_EN.TabIndex = 66
        '
        'gbxCKIN2
        '
        Me.gbxCKIN2.Controls.Add(Me.ctlLOS2_EN)
        Me.gbxCKIN2.Controls.Add(Me.cbxFos2En)
        Me.gbxCKIN2.Controls.Add(Me.cbxC2APin)
        Me.gbxCKIN2.Controls.Add(Me.cbxFos2Msk)
        Me.gbxCKIN2.Controls.Add(Me.cbxLos2Msk)
        Me.gbxCKIN2.Controls.Add(Me.ledFos2Flg)
        Me.gbxCKIN2.Controls.Add(Me.ledLos2Flg)
        Me.gbxCKIN2.Controls.Add(Me.ledFos2Int)
        Me.gbxCKIN2.Controls.Add(Me.ledLos2Int)
        Me.gbxCKIN2.Controls.Add(Me.ledCk2ActvReg)
        Me.gbxCKIN2.Location = New System.Drawing.Point(8, 64)
        Me.gbxCKIN2.Name = "gbxCKIN2"
        Me.gbxCKIN2.Size = New System.Drawing.Size(624, 64)
        Me.gbxCKIN2.TabIndex = 55
        Me.gbxCKIN2.TabStop = False
        Me.gbxCKIN2.Text = "CKIN2"
        '
        'ctlLOS2_EN
        '
        Me.ctlLOS2_EN.ControlEnabled = True
        Me.ctlLOS2_EN.ControlText = "LOS2_EN"
        Me.ctlLOS2_EN.ControlToolTip = ""
        Me.ctlLOS2_EN.ControlVisible = True
        Me.ctlLOS2_EN.Location = New System.Drawing.Point(8, 16)
        Me.ctlLOS2_EN.Name = "ctlLOS2_EN"
        Me.ctlLOS2_EN.SelectedIndex = -1
        Me.ctlLOS2_EN.Size = New System.Drawing.Size(128, 40)
        Me.ctlLOS2_EN.TabIndex = 67
        '
        'cbxFos2En
        '
        Me.cbxFos2En.Location = New System.Drawing.Point(144, 40)
        Me.cbxFos2En.Name = "cbxFos2En"
        Me.cbxFos2En.Size = New System.Drawing.Size(72, 16)
        Me.cbxFos2En.TabIndex = 46
        Me.cbxFos2En.Text = "FOS2_EN"
        '
        'gbxOther
        '
        Me.gbxOther.Controls.Add(Me.ledDigHoldValid)
        Me.gbxOther.Controls.Add(Me.ledLosXFlg)
        Me.gbxOther.Controls.Add(Me.cbxLosXMsk)
        Me.gbxOther.Controls.Add(Me.ledLosXInt)
        Me.gbxOther.Controls.Add(Me.ledClatProgress)
        Me.gbxOther.Controls.Add(Me.ledCA)
        Me.gbxOther.Location = New System.Drawing.Point(8, 136)
        Me.gbxOther.Name = "gbxOther"
        Me.gbxOther.Size = New System.Drawing.Size(408, 64)
        Me.gbxOther.TabIndex = 60
        Me.gbxOther.TabStop = False
        Me.gbxOther.Text = "Other"
        '
        'ledDigHoldValid
        '
        Me.ledDigHoldValid.IsReadOnly = True
        Me.ledDigHoldValid.LEDEnabled = True
        Me.ledDigHoldValid.LEDIsOn = False
        Me.ledDigHoldValid.LEDText = "DIGHOLDVALID"
        Me.ledDigHoldValid.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledDigHoldValid.LEDVisible = True
        Me.ledDigHoldValid.Location = New System.Drawing.Point(8, 40)
        Me.ledDigHoldValid.Name = "ledDigHoldValid"
        Me.ledDigHoldValid.Size = New System.Drawing.Size(112, 16)
        Me.ledDigHoldValid.TabIndex = 64
        '
        'ledClatProgress
        '
        Me.ledClatProgress.IsReadOnly = True
        Me.ledClatProgress.LEDEnabled = True
        Me.ledClatProgress.LEDIsOn = False
        Me.ledClatProgress.LEDText = "CLATPROGRESS"
        Me.ledClatProgress.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledClatProgress.LEDVisible = True
        Me.ledClatProgress.Location = New System.Drawing.Point(8, 16)
        Me.ledClatProgress.Name = "ledClatProgress"
        Me.ledClatProgress.Size = New System.Drawing.Size(112, 16)
        Me.ledClatProgress.TabIndex = 63
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(728, 104)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(112, 32)
        Me.btnRead.TabIndex = 61
        Me.btnRead.Text = "Read Status Only"
        Me.ToolTip.SetToolTip(Me.btnRead, "Since this is designed for speed, it will not update the internal register map o" & _
                              "f the DSPLLsim. Use the read functions in the Device menu for that.")
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(728, 64)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(112, 32)
        Me.btnClear.TabIndex = 62
        Me.btnClear.Text = "Clear All Flag Bits"
        Me.ToolTip.SetToolTip(Me.btnClear, "Sets all bits with 'FLG' to 0.")
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.gbxInt)
        Me.Panel1.Controls.Add(Me.ledosc_actv_reg)
        Me.Panel1.Controls.Add(Me.ledREF_LOL)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.gbxCKIN2)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.gbxOther)
        Me.Panel1.Controls.Add(Me.gbxLol)
        Me.Panel1.Controls.Add(Me.btnRead)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 328)
        Me.Panel1.TabIndex = 64
        '
        'gbxInt
        '
        Me.gbxInt.Controls.Add(Me.ledIRQ)
        Me.gbxInt.Controls.Add(Me.cbxIntPin2)
        Me.gbxInt.Location = New System.Drawing.Point(552, 136)
        Me.gbxInt.Name = "gbxInt"
        Me.gbxInt.Size = New System.Drawing.Size(104, 80)
        Me.gbxInt.TabIndex = 68
        Me.gbxInt.TabStop = False
        Me.gbxInt.Text = "IRQ"
        '
        'ledIRQ
        '
        Me.ledIRQ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledIRQ.IsReadOnly = True
        Me.ledIRQ.LEDEnabled = True
        Me.ledIRQ.LEDIsOn = False
        Me.ledIRQ.LEDText = "IRQ"
        Me.ledIRQ.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledIRQ.LEDVisible = True
        Me.ledIRQ.Location = New System.Drawing.Point(16, 24)
        Me.ledIRQ.Name = "ledIRQ"
        Me.ledIRQ.Size = New System.Drawing.Size(80, 16)
        Me.ledIRQ.TabIndex = 61
        '
        'cbxIntPin2
        '
        Me.cbxIntPin2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxIntPin2.Location = New System.Drawing.Point(16, 48)
        Me.cbxIntPin2.Name = "cbxIntPin2"
        Me.cbxIntPin2.Size = New System.Drawing.Size(80, 16)
        Me.cbxIntPin2.TabIndex = 60
        Me.cbxIntPin2.Text = "INT_PIN"
        '
        'ledosc_actv_reg
        '
        Me.ledosc_actv_reg.IsReadOnly = True
        Me.ledosc_actv_reg.LEDEnabled = True
        Me.ledosc_actv_reg.LEDIsOn = False
        Me.ledosc_actv_reg.LEDText = "OSC_ACTV_REG"
        Me.ledosc_actv_reg.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledosc_actv_reg.LEDVisible = True
        Me.ledosc_actv_reg.Location = New System.Drawing.Point(496, 80)
        Me.ledosc_actv_reg.Name = "ledosc_actv_reg"
        Me.ledosc_actv_reg.Size = New System.Drawing.Size(112, 16)
        Me.ledosc_actv_reg.TabIndex = 67
        '
        'ledREF_LOL
        '
        Me.ledREF_LOL.IsReadOnly = True
        Me.ledREF_LOL.LEDEnabled = True
        Me.ledREF_LOL.LEDIsOn = False
        Me.ledREF_LOL.LEDText = "REF_LOL"
        Me.ledREF_LOL.LEDType = PrecisionClockMgr.LEDControl.LEDColorType.Yellow
        Me.ledREF_LOL.LEDVisible = True
        Me.ledREF_LOL.Location = New System.Drawing.Point(16, 216)
        Me.ledREF_LOL.Name = "ledREF_LOL"
        Me.ledREF_LOL.Size = New System.Drawing.Size(96, 16)
        Me.ledREF_LOL.TabIndex = 66
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(656, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 24)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "Yellow/Checked: bit or pin is one"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(656, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 16)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Gray/Unchecked: bit or pin is zero"
        '
        'ctlSi5368Status
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctlSi5368Status"
        Me.Size = New System.Drawing.Size(872, 336)
        Me.gbxLol.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbxCKIN2.ResumeLayout(False)
        Me.gbxOther.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.gbxInt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxLos1Msk As System.Windows.Forms.CheckBox
    Friend WithEvents cbxFos1Msk As System.Windows.Forms.CheckBox
    Friend WithEvents cbxFos2Msk As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLos2Msk As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLosXMsk As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLolMsk As System.Windows.Forms.CheckBox
    Friend WithEvents cbxC1APin As System.Windows.Forms.CheckBox
    Friend WithEvents cbxC2APin As System.Windows.Forms.CheckBox
    Friend WithEvents cbxLolPin As System.Windows.Forms.CheckBox
    Friend WithEvents ledFos2Flg As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLos2Flg As PrecisionClockMgr.LEDControl
    Friend WithEvents ledFos1Flg As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLos1Flg As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLosXFlg As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLolFlg As PrecisionClockMgr.LEDControl
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ledLos1Int As PrecisionClockMgr.LEDControl
    Friend WithEvents ledFos1Int As PrecisionClockMgr.LEDControl
    Friend WithEvents ledFos2Int As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLos2Int As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLolInt As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLosXInt As PrecisionClockMgr.LEDControl
    Friend WithEvents ledCk1ActvReg As PrecisionClockMgr.LEDControl
    Friend WithEvents ledCk2ActvReg As PrecisionClockMgr.LEDControl
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents ledClatProgress As PrecisionClockMgr.LEDControl
    Friend WithEvents ledDigHoldValid As PrecisionClockMgr.LEDControl
    Friend WithEvents ledLol As PrecisionClockMgr.LEDControl
    Friend WithEvents gbxLol As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbxOther As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbxCKIN2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxFos1En As System.Windows.Forms.CheckBox
    Friend WithEvents cbxFos2En As System.Windows.Forms.CheckBox
    Friend WithEvents ctlLOS1_EN As PrecisionClockMgr.ctlComboBox
    Friend WithEvents ctlLOS2_EN As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxIntPin2 As System.Windows.Forms.CheckBox
    Friend WithEvents ledCA As PrecisionClockMgr.LEDControl
    Friend WithEvents ledIRQ As PrecisionClockMgr.LEDControl
    Friend WithEvents ledREF_LOL As PrecisionClockMgr.LEDControl
    Friend WithEvents ledosc_actv_reg As PrecisionClockMgr.LEDControl
    Friend WithEvents gbxInt As System.Windows.Forms.GroupBox

#End Region

End Class
