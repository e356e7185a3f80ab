<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cltSi5368General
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbxA2 = New PrecisionClockMgr.ctlComboBoxIndexByString()
        Me.ctlRateReg = New PrecisionClockMgr.ctlComboBox()
        Me.cbxFastLock = New PrecisionClockMgr.ctlComboBox()
        Me.gbxLatency = New System.Windows.Forms.GroupBox()
        Me.lblClatActual = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblClatBits = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblClatResVal = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFlatActual = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblFlatBits = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFlatResVal = New System.Windows.Forms.Label()
        Me.lblFlatRes = New System.Windows.Forms.Label()
        Me.numFine = New PrecisionClockMgr.ctlNumberBox()
        Me.lblNoInc = New System.Windows.Forms.Label()
        Me.numCoarse = New PrecisionClockMgr.ctlNumberBox()
        Me.btnIcal = New System.Windows.Forms.Button()
        Me.lblIcalNote = New System.Windows.Forms.Label()
        Me.cbxLoopBandwidth = New PrecisionClockMgr.ctlComboBox()
        Me.gbxDigitalHold = New System.Windows.Forms.GroupBox()
        Me.cbxDholdMode = New PrecisionClockMgr.ctlComboBox()
        Me.cbxHistoryDelay = New PrecisionClockMgr.ctlComboBox()
        Me.cbxHistoryAverage = New PrecisionClockMgr.ctlComboBox()
        Me.cbxDholdSi5319 = New PrecisionClockMgr.ctlComboBox()
        Me.cbxHitless = New PrecisionClockMgr.ctlComboBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.gbxLatency.SuspendLayout()
        Me.gbxDigitalHold.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.cbxA2)
        Me.Panel1.Controls.Add(Me.ctlRateReg)
        Me.Panel1.Controls.Add(Me.cbxFastLock)
        Me.Panel1.Controls.Add(Me.gbxLatency)
        Me.Panel1.Controls.Add(Me.btnIcal)
        Me.Panel1.Controls.Add(Me.lblIcalNote)
        Me.Panel1.Controls.Add(Me.cbxLoopBandwidth)
        Me.Panel1.Controls.Add(Me.gbxDigitalHold)
        Me.Panel1.Controls.Add(Me.cbxDholdSi5319)
        Me.Panel1.Controls.Add(Me.cbxHitless)
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(904, 288)
        Me.Panel1.TabIndex = 6
        '
        'cbxA2
        '
        Me.cbxA2.ControlEnabled = False
        Me.cbxA2.ControlText = "A2"
        Me.cbxA2.ControlToolTip = ""
        Me.cbxA2.ControlVisible = True
        Me.cbxA2.Location = New System.Drawing.Point(24, 128)
        Me.cbxA2.Name = "cbxA2"
        Me.cbxA2.SelectedIndex = -1
        Me.cbxA2.Size = New System.Drawing.Size(248, 40)
        Me.cbxA2.TabIndex = 64
        Me.cbxA2.Visible = False
        '
        'ctlRateReg
        '
        Me.ctlRateReg.ControlEnabled = False
        Me.ctlRateReg.ControlText = "Rate Reg"
        Me.ctlRateReg.ControlToolTip = ""
        Me.ctlRateReg.ControlVisible = True
        Me.ctlRateReg.Location = New System.Drawing.Point(24, 80)
        Me.ctlRateReg.Name = "ctlRateReg"
        Me.ctlRateReg.SelectedIndex = -1
        Me.ctlRateReg.Size = New System.Drawing.Size(248, 40)
        Me.ctlRateReg.TabIndex = 63
        '
        'cbxFastLock
        '
        Me.cbxFastLock.ControlEnabled = True
        Me.cbxFastLock.ControlText = "Fast Lock"
        Me.cbxFastLock.ControlToolTip = ""
        Me.cbxFastLock.ControlVisible = True
        Me.cbxFastLock.Location = New System.Drawing.Point(24, 184)
        Me.cbxFastLock.Name = "cbxFastLock"
        Me.cbxFastLock.SelectedIndex = -1
        Me.cbxFastLock.Size = New System.Drawing.Size(248, 40)
        Me.cbxFastLock.TabIndex = 62
        '
        'gbxLatency
        '
        Me.gbxLatency.Controls.Add(Me.lblClatActual)
        Me.gbxLatency.Controls.Add(Me.Label6)
        Me.gbxLatency.Controls.Add(Me.lblClatBits)
        Me.gbxLatency.Controls.Add(Me.Label8)
        Me.gbxLatency.Controls.Add(Me.lblClatResVal)
        Me.gbxLatency.Controls.Add(Me.Label10)
        Me.gbxLatency.Controls.Add(Me.Label4)
        Me.gbxLatency.Controls.Add(Me.Label1)
        Me.gbxLatency.Controls.Add(Me.lblFlatActual)
        Me.gbxLatency.Controls.Add(Me.Label3)
        Me.gbxLatency.Controls.Add(Me.lblFlatBits)
        Me.gbxLatency.Controls.Add(Me.Label2)
        Me.gbxLatency.Controls.Add(Me.lblFlatResVal)
        Me.gbxLatency.Controls.Add(Me.lblFlatRes)
        Me.gbxLatency.Controls.Add(Me.numFine)
        Me.gbxLatency.Controls.Add(Me.lblNoInc)
        Me.gbxLatency.Controls.Add(Me.numCoarse)
        Me.gbxLatency.Location = New System.Drawing.Point(568, 8)
        Me.gbxLatency.Name = "gbxLatency"
        Me.gbxLatency.Size = New System.Drawing.Size(312, 192)
        Me.gbxLatency.TabIndex = 61
        Me.gbxLatency.TabStop = False
        Me.gbxLatency.Text = "Latency"
        '
        'lblClatActual
        '
        Me.lblClatActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClatActual.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClatActual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClatActual.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClatActual.Location = New System.Drawing.Point(80, 64)
        Me.lblClatActual.Name = "lblClatActual"
        Me.lblClatActual.Size = New System.Drawing.Size(64, 16)
        Me.lblClatActual.TabIndex = 82
        Me.lblClatActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Actual"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblClatBits
        '
        Me.lblClatBits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClatBits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClatBits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClatBits.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClatBits.Location = New System.Drawing.Point(80, 88)
        Me.lblClatBits.Name = "lblClatBits"
        Me.lblClatBits.Size = New System.Drawing.Size(64, 16)
        Me.lblClatBits.TabIndex = 80
        Me.lblClatBits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.Location = New System.Drawing.Point(8, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "Binary"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblClatResVal
        '
        Me.lblClatResVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClatResVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClatResVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClatResVal.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClatResVal.Location = New System.Drawing.Point(80, 112)
        Me.lblClatResVal.Name = "lblClatResVal"
        Me.lblClatResVal.Size = New System.Drawing.Size(64, 16)
        Me.lblClatResVal.TabIndex = 78
        Me.lblClatResVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.Location = New System.Drawing.Point(8, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "Resolution"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Location = New System.Drawing.Point(80, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "(ns)"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(232, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 16)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "(ps)"
        '
        'lblFlatActual
        '
        Me.lblFlatActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFlatActual.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlatActual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlatActual.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFlatActual.Location = New System.Drawing.Point(232, 64)
        Me.lblFlatActual.Name = "lblFlatActual"
        Me.lblFlatActual.Size = New System.Drawing.Size(64, 16)
        Me.lblFlatActual.TabIndex = 74
        Me.lblFlatActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Location = New System.Drawing.Point(160, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Actual"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblFlatBits
        '
        Me.lblFlatBits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFlatBits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlatBits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlatBits.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFlatBits.Location = New System.Drawing.Point(232, 88)
        Me.lblFlatBits.Name = "lblFlatBits"
        Me.lblFlatBits.Size = New System.Drawing.Size(64, 16)
        Me.lblFlatBits.TabIndex = 72
        Me.lblFlatBits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Location = New System.Drawing.Point(160, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Binary"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblFlatResVal
        '
        Me.lblFlatResVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFlatResVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlatResVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlatResVal.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFlatResVal.Location = New System.Drawing.Point(232, 112)
        Me.lblFlatResVal.Name = "lblFlatResVal"
        Me.lblFlatResVal.Size = New System.Drawing.Size(64, 16)
        Me.lblFlatResVal.TabIndex = 70
        Me.lblFlatResVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlatRes
        '
        Me.lblFlatRes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlatRes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlatRes.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFlatRes.Location = New System.Drawing.Point(160, 112)
        Me.lblFlatRes.Name = "lblFlatRes"
        Me.lblFlatRes.Size = New System.Drawing.Size(64, 16)
        Me.lblFlatRes.TabIndex = 69
        Me.lblFlatRes.Text = "Resolution"
        Me.lblFlatRes.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'numFine
        '
        Me.numFine.ControlDecimalPlaces = 0
        Me.numFine.ControlEnable = True
        Me.numFine.ControlHexadecimal = False
        Me.numFine.ControlIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numFine.ControlMax = New Decimal(New Integer() {110, 0, 0, 0})
        Me.numFine.ControlMaximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.numFine.ControlMin = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.numFine.ControlMinimum = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.numFine.ControlReadOnly = False
        Me.numFine.ControlText = "FLAT and FLAT_VALID"
        Me.numFine.ControlToolTip = ""
        Me.numFine.ControlValue = CType(0, Long)
        Me.numFine.ControlValueDouble = 0.0R
        Me.numFine.ControlVisible = True
        Me.numFine.Location = New System.Drawing.Point(192, 16)
        Me.numFine.Name = "numFine"
        Me.numFine.Size = New System.Drawing.Size(104, 40)
        Me.numFine.TabIndex = 64
        '
        'lblNoInc
        '
        Me.lblNoInc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoInc.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblNoInc.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoInc.Location = New System.Drawing.Point(48, 136)
        Me.lblNoInc.Name = "lblNoInc"
        Me.lblNoInc.Size = New System.Drawing.Size(224, 48)
        Me.lblNoInc.TabIndex = 68
        Me.lblNoInc.Text = "INC is not available with frequency plans that have N1_HS = 4."
        '
        'numCoarse
        '
        Me.numCoarse.ControlDecimalPlaces = 2
        Me.numCoarse.ControlEnable = True
        Me.numCoarse.ControlHexadecimal = False
        Me.numCoarse.ControlIncrement = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numCoarse.ControlMax = New Decimal(New Integer() {254, 0, 0, 65536})
        Me.numCoarse.ControlMaximum = New Decimal(New Integer() {254, 0, 0, 65536})
        Me.numCoarse.ControlMin = New Decimal(New Integer() {254, 0, 0, -2147418112})
        Me.numCoarse.ControlMinimum = New Decimal(New Integer() {254, 0, 0, -2147418112})
        Me.numCoarse.ControlReadOnly = False
        Me.numCoarse.ControlText = "CLAT"
        Me.numCoarse.ControlToolTip = ""
        Me.numCoarse.ControlValue = CType(0, Long)
        Me.numCoarse.ControlValueDouble = 0.0R
        Me.numCoarse.ControlVisible = True
        Me.numCoarse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCoarse.Location = New System.Drawing.Point(40, 16)
        Me.numCoarse.Name = "numCoarse"
        Me.numCoarse.Size = New System.Drawing.Size(104, 40)
        Me.numCoarse.TabIndex = 83
        '
        'btnIcal
        '
        Me.btnIcal.BackColor = System.Drawing.SystemColors.Control
        Me.btnIcal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIcal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnIcal.Location = New System.Drawing.Point(296, 24)
        Me.btnIcal.Name = "btnIcal"
        Me.btnIcal.Size = New System.Drawing.Size(80, 32)
        Me.btnIcal.TabIndex = 45
        Me.btnIcal.Text = "ICAL"
        '
        'lblIcalNote
        '
        Me.lblIcalNote.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblIcalNote.Location = New System.Drawing.Point(24, 56)
        Me.lblIcalNote.Name = "lblIcalNote"
        Me.lblIcalNote.Size = New System.Drawing.Size(264, 16)
        Me.lblIcalNote.TabIndex = 18
        Me.lblIcalNote.Text = "Use ICAL after every BWSEL_REG change."
        Me.ToolTip.SetToolTip(Me.lblIcalNote, "Use the Device > ICAL menu option when in Online mode. See the Family Reference Manual for more information.")
        '
        'cbxLoopBandwidth
        '
        Me.cbxLoopBandwidth.ControlEnabled = True
        Me.cbxLoopBandwidth.ControlText = "BWSEL_REG"
        Me.cbxLoopBandwidth.ControlToolTip = ""
        Me.cbxLoopBandwidth.ControlVisible = True
        Me.cbxLoopBandwidth.Location = New System.Drawing.Point(24, 16)
        Me.cbxLoopBandwidth.Name = "cbxLoopBandwidth"
        Me.cbxLoopBandwidth.SelectedIndex = -1
        Me.cbxLoopBandwidth.Size = New System.Drawing.Size(248, 40)
        Me.cbxLoopBandwidth.TabIndex = 15
        '
        'gbxDigitalHold
        '
        Me.gbxDigitalHold.Controls.Add(Me.cbxDholdMode)
        Me.gbxDigitalHold.Controls.Add(Me.cbxHistoryDelay)
        Me.gbxDigitalHold.Controls.Add(Me.cbxHistoryAverage)
        Me.gbxDigitalHold.Location = New System.Drawing.Point(336, 72)
        Me.gbxDigitalHold.Name = "gbxDigitalHold"
        Me.gbxDigitalHold.Size = New System.Drawing.Size(208, 152)
        Me.gbxDigitalHold.TabIndex = 9
        Me.gbxDigitalHold.TabStop = False
        Me.gbxDigitalHold.Text = "Digital Hold"
        '
        'cbxDholdMode
        '
        Me.cbxDholdMode.ControlEnabled = True
        Me.cbxDholdMode.ControlText = "DHOLD"
        Me.cbxDholdMode.ControlToolTip = ""
        Me.cbxDholdMode.ControlVisible = True
        Me.cbxDholdMode.Location = New System.Drawing.Point(16, 24)
        Me.cbxDholdMode.Name = "cbxDholdMode"
        Me.cbxDholdMode.SelectedIndex = -1
        Me.cbxDholdMode.Size = New System.Drawing.Size(176, 40)
        Me.cbxDholdMode.TabIndex = 21
        '
        'cbxHistoryDelay
        '
        Me.cbxHistoryDelay.ControlEnabled = True
        Me.cbxHistoryDelay.ControlText = "HIST_DEL"
        Me.cbxHistoryDelay.ControlToolTip = ""
        Me.cbxHistoryDelay.ControlVisible = True
        Me.cbxHistoryDelay.Location = New System.Drawing.Point(16, 64)
        Me.cbxHistoryDelay.Name = "cbxHistoryDelay"
        Me.cbxHistoryDelay.SelectedIndex = -1
        Me.cbxHistoryDelay.Size = New System.Drawing.Size(176, 40)
        Me.cbxHistoryDelay.TabIndex = 20
        '
        'cbxHistoryAverage
        '
        Me.cbxHistoryAverage.ControlEnabled = True
        Me.cbxHistoryAverage.ControlText = "HIST_AVG"
        Me.cbxHistoryAverage.ControlToolTip = ""
        Me.cbxHistoryAverage.ControlVisible = True
        Me.cbxHistoryAverage.Location = New System.Drawing.Point(16, 104)
        Me.cbxHistoryAverage.Name = "cbxHistoryAverage"
        Me.cbxHistoryAverage.SelectedIndex = -1
        Me.cbxHistoryAverage.Size = New System.Drawing.Size(176, 40)
        Me.cbxHistoryAverage.TabIndex = 12
        '
        'cbxDholdSi5319
        '
        Me.cbxDholdSi5319.ControlEnabled = True
        Me.cbxDholdSi5319.ControlText = "DHOLD"
        Me.cbxDholdSi5319.ControlToolTip = ""
        Me.cbxDholdSi5319.ControlVisible = True
        Me.cbxDholdSi5319.Location = New System.Drawing.Point(24, 176)
        Me.cbxDholdSi5319.Name = "cbxDholdSi5319"
        Me.cbxDholdSi5319.SelectedIndex = -1
        Me.cbxDholdSi5319.Size = New System.Drawing.Size(248, 40)
        Me.cbxDholdSi5319.TabIndex = 46
        '
        'cbxHitless
        '
        Me.cbxHitless.ControlEnabled = True
        Me.cbxHitless.ControlText = "FXDLY"
        Me.cbxHitless.ControlToolTip = ""
        Me.cbxHitless.ControlVisible = True
        Me.cbxHitless.Location = New System.Drawing.Point(24, 184)
        Me.cbxHitless.Name = "cbxHitless"
        Me.cbxHitless.SelectedIndex = -1
        Me.cbxHitless.Size = New System.Drawing.Size(248, 40)
        Me.cbxHitless.TabIndex = 14
        '
        'cltSi5368General
        '
        Me.Controls.Add(Me.Panel1)
        Me.Name = "cltSi5368General"
        Me.Size = New System.Drawing.Size(904, 296)
        Me.Panel1.ResumeLayout(False)
        Me.gbxLatency.ResumeLayout(False)
        Me.gbxDigitalHold.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbxDigitalHold As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents cbxHistoryAverage As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxHistoryDelay As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxDholdMode As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxHitless As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxLoopBandwidth As PrecisionClockMgr.ctlComboBox
    Friend WithEvents lblIcalNote As System.Windows.Forms.Label
    Friend WithEvents btnIcal As System.Windows.Forms.Button
    Friend WithEvents cbxDholdSi5319 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents gbxLatency As System.Windows.Forms.GroupBox
    Friend WithEvents numFine As PrecisionClockMgr.ctlNumberBox
    Friend WithEvents lblFlatRes As System.Windows.Forms.Label
    Friend WithEvents lblFlatResVal As System.Windows.Forms.Label
    Friend WithEvents lblFlatBits As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFlatActual As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNoInc As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblClatActual As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblClatBits As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblClatResVal As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numCoarse As PrecisionClockMgr.ctlNumberBox
    Friend WithEvents cbxFastLock As PrecisionClockMgr.ctlComboBox
    Friend WithEvents ctlRateReg As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxA2 As PrecisionClockMgr.ctlComboBoxIndexByString
End Class
