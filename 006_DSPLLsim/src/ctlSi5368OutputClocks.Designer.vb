<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSi5368OutputClocks
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbxIndependent = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPhaseOffsetResNs = New System.Windows.Forms.Label()
        Me.lblSkew2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSkew1 = New System.Windows.Forms.Label()
        Me.numSkew2 = New PrecisionClockMgr.ctlNumberBox()
        Me.numSkew1 = New PrecisionClockMgr.ctlNumberBox()
        Me.cbxHLOGSi5319 = New PrecisionClockMgr.ctlComboBox()
        Me.cbxCkoutAlwaysOn = New System.Windows.Forms.CheckBox()
        Me.lblNoInc = New System.Windows.Forms.Label()
        Me.gbxPolarity = New System.Windows.Forms.GroupBox()
        Me.cbxIntPol = New PrecisionClockMgr.ctlComboBox()
        Me.cbxLOLPol = New PrecisionClockMgr.ctlComboBox()
        Me.gbxSignalFormat = New System.Windows.Forms.GroupBox()
        Me.cbxSignalFormat2 = New PrecisionClockMgr.ctlComboBox()
        Me.cbxCMOSCurrentDrive = New PrecisionClockMgr.ctlComboBox()
        Me.cbxSignalFormat1 = New PrecisionClockMgr.ctlComboBox()
        Me.gbxHoldLogic = New System.Windows.Forms.GroupBox()
        Me.cbxHoldLogic2 = New PrecisionClockMgr.ctlComboBox()
        Me.cbxHoldLogic1 = New PrecisionClockMgr.ctlComboBox()
        Me.gbxLatency = New System.Windows.Forms.GroupBox()
        Me.numFine = New PrecisionClockMgr.ctlNumberBox()
        Me.numCoarse = New PrecisionClockMgr.ctlNumberBox()
        Me.btnDec = New System.Windows.Forms.Button()
        Me.cbxIncDecPin = New System.Windows.Forms.CheckBox()
        Me.btnInc = New System.Windows.Forms.Button()
        Me.cbxSleep = New System.Windows.Forms.CheckBox()
        Me.cbxSqIcal = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.gbxIndependent.SuspendLayout()
        Me.gbxPolarity.SuspendLayout()
        Me.gbxSignalFormat.SuspendLayout()
        Me.gbxHoldLogic.SuspendLayout()
        Me.gbxLatency.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.gbxIndependent)
        Me.Panel1.Controls.Add(Me.cbxHLOGSi5319)
        Me.Panel1.Controls.Add(Me.cbxCkoutAlwaysOn)
        Me.Panel1.Controls.Add(Me.lblNoInc)
        Me.Panel1.Controls.Add(Me.gbxPolarity)
        Me.Panel1.Controls.Add(Me.gbxSignalFormat)
        Me.Panel1.Controls.Add(Me.gbxHoldLogic)
        Me.Panel1.Controls.Add(Me.gbxLatency)
        Me.Panel1.Controls.Add(Me.cbxSleep)
        Me.Panel1.Controls.Add(Me.cbxSqIcal)
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(910, 322)
        Me.Panel1.TabIndex = 7
        '
        'gbxIndependent
        '
        Me.gbxIndependent.Controls.Add(Me.Label1)
        Me.gbxIndependent.Controls.Add(Me.lblPhaseOffsetResNs)
        Me.gbxIndependent.Controls.Add(Me.lblSkew2)
        Me.gbxIndependent.Controls.Add(Me.Label3)
        Me.gbxIndependent.Controls.Add(Me.lblSkew1)
        Me.gbxIndependent.Controls.Add(Me.numSkew2)
        Me.gbxIndependent.Controls.Add(Me.numSkew1)
        Me.gbxIndependent.Location = New System.Drawing.Point(632, 8)
        Me.gbxIndependent.Name = "gbxIndependent"
        Me.gbxIndependent.Size = New System.Drawing.Size(256, 160)
        Me.gbxIndependent.TabIndex = 34
        Me.gbxIndependent.TabStop = False
        Me.gbxIndependent.Text = "Independent Skew"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(8, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Phase Offset Resolution (ns)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblPhaseOffsetResNs
        '
        Me.lblPhaseOffsetResNs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPhaseOffsetResNs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhaseOffsetResNs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPhaseOffsetResNs.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPhaseOffsetResNs.Location = New System.Drawing.Point(168, 128)
        Me.lblPhaseOffsetResNs.Name = "lblPhaseOffsetResNs"
        Me.lblPhaseOffsetResNs.Size = New System.Drawing.Size(72, 16)
        Me.lblPhaseOffsetResNs.TabIndex = 75
        Me.lblPhaseOffsetResNs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSkew2
        '
        Me.lblSkew2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkew2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkew2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSkew2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSkew2.Location = New System.Drawing.Point(168, 88)
        Me.lblSkew2.Name = "lblSkew2"
        Me.lblSkew2.Size = New System.Drawing.Size(72, 16)
        Me.lblSkew2.TabIndex = 71
        Me.lblSkew2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Location = New System.Drawing.Point(168, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Actual (ns)"
        '
        'lblSkew1
        '
        Me.lblSkew1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkew1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkew1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSkew1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSkew1.Location = New System.Drawing.Point(168, 48)
        Me.lblSkew1.Name = "lblSkew1"
        Me.lblSkew1.Size = New System.Drawing.Size(72, 16)
        Me.lblSkew1.TabIndex = 69
        Me.lblSkew1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numSkew2
        '
        Me.numSkew2.ControlDecimalPlaces = 0
        Me.numSkew2.ControlEnable = True
        Me.numSkew2.ControlHexadecimal = False
        Me.numSkew2.ControlIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSkew2.ControlMax = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSkew2.ControlMaximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSkew2.ControlMin = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.numSkew2.ControlMinimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.numSkew2.ControlReadOnly = False
        Me.numSkew2.ControlText = "CKOUT2"
        Me.numSkew2.ControlToolTip = ""
        Me.numSkew2.ControlValue = 0L
        Me.numSkew2.ControlValueDouble = 0.0R
        Me.numSkew2.ControlVisible = True
        Me.numSkew2.Location = New System.Drawing.Point(16, 72)
        Me.numSkew2.Name = "numSkew2"
        Me.numSkew2.Size = New System.Drawing.Size(120, 40)
        Me.numSkew2.TabIndex = 65
        '
        'numSkew1
        '
        Me.numSkew1.ControlDecimalPlaces = 0
        Me.numSkew1.ControlEnable = True
        Me.numSkew1.ControlHexadecimal = False
        Me.numSkew1.ControlIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSkew1.ControlMax = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSkew1.ControlMaximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numSkew1.ControlMin = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.numSkew1.ControlMinimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.numSkew1.ControlReadOnly = False
        Me.numSkew1.ControlText = "CKOUT1"
        Me.numSkew1.ControlToolTip = ""
        Me.numSkew1.ControlValue = 0L
        Me.numSkew1.ControlValueDouble = 0.0R
        Me.numSkew1.ControlVisible = True
        Me.numSkew1.Location = New System.Drawing.Point(16, 32)
        Me.numSkew1.Name = "numSkew1"
        Me.numSkew1.Size = New System.Drawing.Size(120, 40)
        Me.numSkew1.TabIndex = 64
        '
        'cbxHLOGSi5319
        '
        Me.cbxHLOGSi5319.ControlEnabled = True
        Me.cbxHLOGSi5319.ControlText = "HLOG1"
        Me.cbxHLOGSi5319.ControlToolTip = ""
        Me.cbxHLOGSi5319.ControlVisible = True
        Me.cbxHLOGSi5319.Location = New System.Drawing.Point(232, 8)
        Me.cbxHLOGSi5319.Name = "cbxHLOGSi5319"
        Me.cbxHLOGSi5319.SelectedIndex = -1
        Me.cbxHLOGSi5319.Size = New System.Drawing.Size(192, 40)
        Me.cbxHLOGSi5319.TabIndex = 69
        '
        'cbxCkoutAlwaysOn
        '
        Me.cbxCkoutAlwaysOn.Location = New System.Drawing.Point(240, 168)
        Me.cbxCkoutAlwaysOn.Name = "cbxCkoutAlwaysOn"
        Me.cbxCkoutAlwaysOn.Size = New System.Drawing.Size(168, 16)
        Me.cbxCkoutAlwaysOn.TabIndex = 68
        Me.cbxCkoutAlwaysOn.Text = "CKOUT_ALWAYS_ON"
        '
        'lblNoInc
        '
        Me.lblNoInc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoInc.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblNoInc.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoInc.Location = New System.Drawing.Point(704, 280)
        Me.lblNoInc.Name = "lblNoInc"
        Me.lblNoInc.Size = New System.Drawing.Size(184, 32)
        Me.lblNoInc.TabIndex = 67
        Me.lblNoInc.Text = "INC is not available with frequency plans that have N1_HS = 4."
        Me.lblNoInc.Visible = False
        '
        'gbxPolarity
        '
        Me.gbxPolarity.Controls.Add(Me.cbxIntPol)
        Me.gbxPolarity.Controls.Add(Me.cbxLOLPol)
        Me.gbxPolarity.Location = New System.Drawing.Point(448, 8)
        Me.gbxPolarity.Name = "gbxPolarity"
        Me.gbxPolarity.Size = New System.Drawing.Size(176, 144)
        Me.gbxPolarity.TabIndex = 63
        Me.gbxPolarity.TabStop = False
        Me.gbxPolarity.Text = "Polarity"
        '
        'cbxIntPol
        '
        Me.cbxIntPol.ControlEnabled = True
        Me.cbxIntPol.ControlText = "INT_POL"
        Me.cbxIntPol.ControlToolTip = ""
        Me.cbxIntPol.ControlVisible = True
        Me.cbxIntPol.Location = New System.Drawing.Point(16, 72)
        Me.cbxIntPol.Name = "cbxIntPol"
        Me.cbxIntPol.SelectedIndex = -1
        Me.cbxIntPol.Size = New System.Drawing.Size(144, 40)
        Me.cbxIntPol.TabIndex = 39
        '
        'cbxLOLPol
        '
        Me.cbxLOLPol.ControlEnabled = True
        Me.cbxLOLPol.ControlText = "LOL_POL"
        Me.cbxLOLPol.ControlToolTip = ""
        Me.cbxLOLPol.ControlVisible = True
        Me.cbxLOLPol.Location = New System.Drawing.Point(16, 32)
        Me.cbxLOLPol.Name = "cbxLOLPol"
        Me.cbxLOLPol.SelectedIndex = -1
        Me.cbxLOLPol.Size = New System.Drawing.Size(144, 40)
        Me.cbxLOLPol.TabIndex = 38
        '
        'gbxSignalFormat
        '
        Me.gbxSignalFormat.Controls.Add(Me.cbxSignalFormat2)
        Me.gbxSignalFormat.Controls.Add(Me.cbxCMOSCurrentDrive)
        Me.gbxSignalFormat.Controls.Add(Me.cbxSignalFormat1)
        Me.gbxSignalFormat.Location = New System.Drawing.Point(5, 8)
        Me.gbxSignalFormat.Name = "gbxSignalFormat"
        Me.gbxSignalFormat.Size = New System.Drawing.Size(205, 176)
        Me.gbxSignalFormat.TabIndex = 62
        Me.gbxSignalFormat.TabStop = False
        Me.gbxSignalFormat.Text = "Signal Format"
        '
        'cbxSignalFormat2
        '
        Me.cbxSignalFormat2.ControlEnabled = True
        Me.cbxSignalFormat2.ControlText = "SFOUT2"
        Me.cbxSignalFormat2.ControlToolTip = ""
        Me.cbxSignalFormat2.ControlVisible = True
        Me.cbxSignalFormat2.Location = New System.Drawing.Point(9, 56)
        Me.cbxSignalFormat2.Name = "cbxSignalFormat2"
        Me.cbxSignalFormat2.SelectedIndex = -1
        Me.cbxSignalFormat2.Size = New System.Drawing.Size(183, 40)
        Me.cbxSignalFormat2.TabIndex = 41
        '
        'cbxCMOSCurrentDrive
        '
        Me.cbxCMOSCurrentDrive.ControlEnabled = True
        Me.cbxCMOSCurrentDrive.ControlText = "CMOS Drive Strength (2.5V/1.8V)"
        Me.cbxCMOSCurrentDrive.ControlToolTip = ""
        Me.cbxCMOSCurrentDrive.ControlVisible = True
        Me.cbxCMOSCurrentDrive.Location = New System.Drawing.Point(9, 120)
        Me.cbxCMOSCurrentDrive.Name = "cbxCMOSCurrentDrive"
        Me.cbxCMOSCurrentDrive.SelectedIndex = -1
        Me.cbxCMOSCurrentDrive.Size = New System.Drawing.Size(183, 40)
        Me.cbxCMOSCurrentDrive.TabIndex = 35
        '
        'cbxSignalFormat1
        '
        Me.cbxSignalFormat1.ControlEnabled = True
        Me.cbxSignalFormat1.ControlText = "SFOUT1"
        Me.cbxSignalFormat1.ControlToolTip = ""
        Me.cbxSignalFormat1.ControlVisible = True
        Me.cbxSignalFormat1.Location = New System.Drawing.Point(9, 16)
        Me.cbxSignalFormat1.Name = "cbxSignalFormat1"
        Me.cbxSignalFormat1.SelectedIndex = -1
        Me.cbxSignalFormat1.Size = New System.Drawing.Size(183, 40)
        Me.cbxSignalFormat1.TabIndex = 40
        '
        'gbxHoldLogic
        '
        Me.gbxHoldLogic.Controls.Add(Me.cbxHoldLogic2)
        Me.gbxHoldLogic.Controls.Add(Me.cbxHoldLogic1)
        Me.gbxHoldLogic.Location = New System.Drawing.Point(216, 8)
        Me.gbxHoldLogic.Name = "gbxHoldLogic"
        Me.gbxHoldLogic.Size = New System.Drawing.Size(224, 112)
        Me.gbxHoldLogic.TabIndex = 61
        Me.gbxHoldLogic.TabStop = False
        Me.gbxHoldLogic.Text = "Hold Logic"
        '
        'cbxHoldLogic2
        '
        Me.cbxHoldLogic2.ControlEnabled = True
        Me.cbxHoldLogic2.ControlText = "HLOG2"
        Me.cbxHoldLogic2.ControlToolTip = ""
        Me.cbxHoldLogic2.ControlVisible = True
        Me.cbxHoldLogic2.Location = New System.Drawing.Point(16, 56)
        Me.cbxHoldLogic2.Name = "cbxHoldLogic2"
        Me.cbxHoldLogic2.SelectedIndex = -1
        Me.cbxHoldLogic2.Size = New System.Drawing.Size(192, 40)
        Me.cbxHoldLogic2.TabIndex = 37
        '
        'cbxHoldLogic1
        '
        Me.cbxHoldLogic1.ControlEnabled = True
        Me.cbxHoldLogic1.ControlText = "HLOG1"
        Me.cbxHoldLogic1.ControlToolTip = ""
        Me.cbxHoldLogic1.ControlVisible = True
        Me.cbxHoldLogic1.Location = New System.Drawing.Point(16, 16)
        Me.cbxHoldLogic1.Name = "cbxHoldLogic1"
        Me.cbxHoldLogic1.SelectedIndex = -1
        Me.cbxHoldLogic1.Size = New System.Drawing.Size(192, 40)
        Me.cbxHoldLogic1.TabIndex = 36
        '
        'gbxLatency
        '
        Me.gbxLatency.Controls.Add(Me.numFine)
        Me.gbxLatency.Controls.Add(Me.numCoarse)
        Me.gbxLatency.Controls.Add(Me.btnDec)
        Me.gbxLatency.Controls.Add(Me.cbxIncDecPin)
        Me.gbxLatency.Controls.Add(Me.btnInc)
        Me.gbxLatency.Location = New System.Drawing.Point(488, 160)
        Me.gbxLatency.Name = "gbxLatency"
        Me.gbxLatency.Size = New System.Drawing.Size(208, 152)
        Me.gbxLatency.TabIndex = 60
        Me.gbxLatency.TabStop = False
        Me.gbxLatency.Text = "old -- Latency"
        Me.gbxLatency.Visible = False
        '
        'numFine
        '
        Me.numFine.ControlDecimalPlaces = 0
        Me.numFine.ControlEnable = True
        Me.numFine.ControlHexadecimal = True
        Me.numFine.ControlIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numFine.ControlMax = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numFine.ControlMaximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numFine.ControlMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numFine.ControlMinimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numFine.ControlReadOnly = False
        Me.numFine.ControlText = "FLAT and FLAT_VALID"
        Me.numFine.ControlToolTip = ""
        Me.numFine.ControlValue = 0L
        Me.numFine.ControlValueDouble = 0.0R
        Me.numFine.ControlVisible = True
        Me.numFine.Location = New System.Drawing.Point(8, 56)
        Me.numFine.Name = "numFine"
        Me.numFine.Size = New System.Drawing.Size(192, 40)
        Me.numFine.TabIndex = 64
        '
        'numCoarse
        '
        Me.numCoarse.ControlDecimalPlaces = 0
        Me.numCoarse.ControlEnable = True
        Me.numCoarse.ControlHexadecimal = True
        Me.numCoarse.ControlIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCoarse.ControlMax = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numCoarse.ControlMaximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numCoarse.ControlMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numCoarse.ControlMinimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numCoarse.ControlReadOnly = False
        Me.numCoarse.ControlText = "CLAT"
        Me.numCoarse.ControlToolTip = ""
        Me.numCoarse.ControlValue = 0L
        Me.numCoarse.ControlValueDouble = 0.0R
        Me.numCoarse.ControlVisible = True
        Me.numCoarse.Location = New System.Drawing.Point(8, 16)
        Me.numCoarse.Name = "numCoarse"
        Me.numCoarse.Size = New System.Drawing.Size(192, 40)
        Me.numCoarse.TabIndex = 63
        '
        'btnDec
        '
        Me.btnDec.Location = New System.Drawing.Point(24, 120)
        Me.btnDec.Name = "btnDec"
        Me.btnDec.Size = New System.Drawing.Size(56, 23)
        Me.btnDec.TabIndex = 57
        Me.btnDec.Text = "< DEC"
        '
        'cbxIncDecPin
        '
        Me.cbxIncDecPin.Location = New System.Drawing.Point(8, 96)
        Me.cbxIncDecPin.Name = "cbxIncDecPin"
        Me.cbxIncDecPin.Size = New System.Drawing.Size(192, 16)
        Me.cbxIncDecPin.TabIndex = 53
        Me.cbxIncDecPin.Text = "INCDEC_PIN"
        '
        'btnInc
        '
        Me.btnInc.Location = New System.Drawing.Point(96, 120)
        Me.btnInc.Name = "btnInc"
        Me.btnInc.Size = New System.Drawing.Size(56, 23)
        Me.btnInc.TabIndex = 56
        Me.btnInc.Text = "INC >"
        '
        'cbxSleep
        '
        Me.cbxSleep.Location = New System.Drawing.Point(288, 272)
        Me.cbxSleep.Name = "cbxSleep"
        Me.cbxSleep.Size = New System.Drawing.Size(168, 16)
        Me.cbxSleep.TabIndex = 55
        Me.cbxSleep.Text = "SLEEP"
        Me.cbxSleep.Visible = False
        '
        'cbxSqIcal
        '
        Me.cbxSqIcal.Location = New System.Drawing.Point(240, 144)
        Me.cbxSqIcal.Name = "cbxSqIcal"
        Me.cbxSqIcal.Size = New System.Drawing.Size(168, 16)
        Me.cbxSqIcal.TabIndex = 54
        Me.cbxSqIcal.Text = "SQ_ICAL"
        '
        'ctlSi5368OutputClocks
        '
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ctlSi5368OutputClocks"
        Me.Size = New System.Drawing.Size(910, 330)
        Me.Panel1.ResumeLayout(False)
        Me.gbxIndependent.ResumeLayout(False)
        Me.gbxPolarity.ResumeLayout(False)
        Me.gbxSignalFormat.ResumeLayout(False)
        Me.gbxHoldLogic.ResumeLayout(False)
        Me.gbxLatency.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbxCMOSCurrentDrive As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxHoldLogic1 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxHoldLogic2 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxSignalFormat2 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxSignalFormat1 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents gbxLatency As System.Windows.Forms.GroupBox
    Friend WithEvents gbxHoldLogic As System.Windows.Forms.GroupBox
    Friend WithEvents gbxSignalFormat As System.Windows.Forms.GroupBox
    Friend WithEvents cbxLOLPol As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxIntPol As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxSleep As System.Windows.Forms.CheckBox
    Friend WithEvents cbxSqIcal As System.Windows.Forms.CheckBox
    Friend WithEvents cbxIncDecPin As System.Windows.Forms.CheckBox
    Friend WithEvents numCoarse As PrecisionClockMgr.ctlNumberBox
    Friend WithEvents numSkew1 As PrecisionClockMgr.ctlNumberBox
    Friend WithEvents numSkew2 As PrecisionClockMgr.ctlNumberBox
    Friend WithEvents numFine As PrecisionClockMgr.ctlNumberBox
    Friend WithEvents gbxPolarity As System.Windows.Forms.GroupBox
    Friend WithEvents btnDec As System.Windows.Forms.Button
    Friend WithEvents btnInc As System.Windows.Forms.Button
    Friend WithEvents lblNoInc As System.Windows.Forms.Label
    Friend WithEvents gbxIndependent As System.Windows.Forms.GroupBox
    Friend WithEvents cbxCkoutAlwaysOn As System.Windows.Forms.CheckBox
    Friend WithEvents cbxHLOGSi5319 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSkew1 As System.Windows.Forms.Label
    Friend WithEvents lblSkew2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPhaseOffsetResNs As System.Windows.Forms.Label

End Class
