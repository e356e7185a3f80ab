<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSi5368InputClocks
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbxManualClock As System.Windows.Forms.GroupBox
    Friend WithEvents cbxActiveClock As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxManualClockSelection As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxPriorityClock1 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxPinPolarity As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxInputClockSwitch As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxPriorityClock2 As PrecisionClockMgr.ctlComboBox
    Friend WithEvents gbxFos As System.Windows.Forms.GroupBox
    Friend WithEvents cbxClkin1rate As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxClkin2rate As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxFosRefSel As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxFosEn As System.Windows.Forms.CheckBox
    Friend WithEvents cbxFosThr As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxValTime As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxBypass As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxCkselPin As PrecisionClockMgr.ctlComboBoxIndexByString
    Friend WithEvents gbxAutoControl As System.Windows.Forms.GroupBox
    Friend WithEvents cbxLockt As PrecisionClockMgr.ctlComboBox
    Friend WithEvents cbxClockSelectSi5319 As PrecisionClockMgr.ctlComboBoxIndexByString

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbxClockSelectSi5319 = New PrecisionClockMgr.ctlComboBoxIndexByString
        Me.cbxLockt = New PrecisionClockMgr.ctlComboBox
        Me.cbxBypass = New PrecisionClockMgr.ctlComboBox
        Me.cbxValTime = New PrecisionClockMgr.ctlComboBox
        Me.gbxFos = New System.Windows.Forms.GroupBox
        Me.cbxFosThr = New PrecisionClockMgr.ctlComboBox
        Me.cbxFosEn = New System.Windows.Forms.CheckBox
        Me.cbxFosRefSel = New PrecisionClockMgr.ctlComboBox
        Me.cbxClkin2rate = New PrecisionClockMgr.ctlComboBox
        Me.cbxClkin1rate = New PrecisionClockMgr.ctlComboBox
        Me.cbxInputClockSwitch = New PrecisionClockMgr.ctlComboBox
        Me.cbxPinPolarity = New PrecisionClockMgr.ctlComboBox
        Me.gbxAutoControl = New System.Windows.Forms.GroupBox
        Me.cbxPriorityClock2 = New PrecisionClockMgr.ctlComboBox
        Me.cbxPriorityClock1 = New PrecisionClockMgr.ctlComboBox
        Me.gbxManualClock = New System.Windows.Forms.GroupBox
        Me.cbxCkselPin = New PrecisionClockMgr.ctlComboBoxIndexByString
        Me.cbxManualClockSelection = New PrecisionClockMgr.ctlComboBox
        Me.cbxActiveClock = New PrecisionClockMgr.ctlComboBox
        Me.Panel1.SuspendLayout()
        Me.gbxFos.SuspendLayout()
        Me.gbxAutoControl.SuspendLayout()
        Me.gbxManualClock.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.cbxClockSelectSi5319)
        Me.Panel1.Controls.Add(Me.cbxLockt)
        Me.Panel1.Controls.Add(Me.cbxBypass)
        Me.Panel1.Controls.Add(Me.cbxValTime)
        Me.Panel1.Controls.Add(Me.gbxFos)
        Me.Panel1.Controls.Add(Me.cbxInputClockSwitch)
        Me.Panel1.Controls.Add(Me.cbxPinPolarity)
        Me.Panel1.Controls.Add(Me.gbxAutoControl)
        Me.Panel1.Controls.Add(Me.gbxManualClock)
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 322)
        Me.Panel1.TabIndex = 7
        '
        'cbxClockSelectSi5319
        '
        Me.cbxClockSelectSi5319.ControlEnabled = True
        Me.cbxClockSelectSi5319.ControlText = "CS"
        Me.cbxClockSelectSi5319.ControlToolTip = ""
        Me.cbxClockSelectSi5319.ControlVisible = True
        Me.cbxClockSelectSi5319.Location = New System.Drawing.Point(40, 64)
        Me.cbxClockSelectSi5319.Name = "cbxClockSelectSi5319"
        Me.cbxClockSelectSi5319.SelectedIndex = -1
        Me.cbxClockSelectSi5319.Size = New System.Drawing.Size(216, 40)
        Me.cbxClockSelectSi5319.TabIndex = 44
        '
        'cbxLockt
        '
        Me.cbxLockt.ControlEnabled = True
        Me.cbxLockt.ControlText = "LOCKT"
        Me.cbxLockt.ControlToolTip = ""
        Me.cbxLockt.ControlVisible = True
        Me.cbxLockt.Location = New System.Drawing.Point(320, 64)
        Me.cbxLockt.Name = "cbxLockt"
        Me.cbxLockt.SelectedIndex = -1
        Me.cbxLockt.Size = New System.Drawing.Size(216, 40)
        Me.cbxLockt.TabIndex = 43
        '
        'cbxBypass
        '
        Me.cbxBypass.ControlEnabled = True
        Me.cbxBypass.ControlText = "BYPASS_REG"
        Me.cbxBypass.ControlToolTip = ""
        Me.cbxBypass.ControlVisible = True
        Me.cbxBypass.Location = New System.Drawing.Point(40, 16)
        Me.cbxBypass.Name = "cbxBypass"
        Me.cbxBypass.SelectedIndex = -1
        Me.cbxBypass.Size = New System.Drawing.Size(216, 40)
        Me.cbxBypass.TabIndex = 42
        '
        'cbxValTime
        '
        Me.cbxValTime.ControlEnabled = True
        Me.cbxValTime.ControlText = "VALTIME"
        Me.cbxValTime.ControlToolTip = ""
        Me.cbxValTime.ControlVisible = True
        Me.cbxValTime.Location = New System.Drawing.Point(320, 16)
        Me.cbxValTime.Name = "cbxValTime"
        Me.cbxValTime.SelectedIndex = -1
        Me.cbxValTime.Size = New System.Drawing.Size(216, 40)
        Me.cbxValTime.TabIndex = 40
        '
        'gbxFos
        '
        Me.gbxFos.Controls.Add(Me.cbxFosThr)
        Me.gbxFos.Controls.Add(Me.cbxFosEn)
        Me.gbxFos.Controls.Add(Me.cbxFosRefSel)
        Me.gbxFos.Controls.Add(Me.cbxClkin2rate)
        Me.gbxFos.Controls.Add(Me.cbxClkin1rate)
        Me.gbxFos.Location = New System.Drawing.Point(600, 8)
        Me.gbxFos.Name = "gbxFos"
        Me.gbxFos.Size = New System.Drawing.Size(248, 232)
        Me.gbxFos.TabIndex = 39
        Me.gbxFos.TabStop = False
        Me.gbxFos.Text = "FOS"
        '
        'cbxFosThr
        '
        Me.cbxFosThr.ControlEnabled = True
        Me.cbxFosThr.ControlText = "FOS_THR"
        Me.cbxFosThr.ControlToolTip = ""
        Me.cbxFosThr.ControlVisible = True
        Me.cbxFosThr.Location = New System.Drawing.Point(16, 80)
        Me.cbxFosThr.Name = "cbxFosThr"
        Me.cbxFosThr.SelectedIndex = -1
        Me.cbxFosThr.Size = New System.Drawing.Size(216, 40)
        Me.cbxFosThr.TabIndex = 42
        '
        'cbxFosEn
        '
        Me.cbxFosEn.Location = New System.Drawing.Point(16, 16)
        Me.cbxFosEn.Name = "cbxFosEn"
        Me.cbxFosEn.Size = New System.Drawing.Size(168, 24)
        Me.cbxFosEn.TabIndex = 41
        Me.cbxFosEn.Text = "FOS_EN"
        '
        'cbxFosRefSel
        '
        Me.cbxFosRefSel.ControlEnabled = True
        Me.cbxFosRefSel.ControlText = "FOSREFSEL"
        Me.cbxFosRefSel.ControlToolTip = ""
        Me.cbxFosRefSel.ControlVisible = True
        Me.cbxFosRefSel.Location = New System.Drawing.Point(16, 40)
        Me.cbxFosRefSel.Name = "cbxFosRefSel"
        Me.cbxFosRefSel.SelectedIndex = -1
        Me.cbxFosRefSel.Size = New System.Drawing.Size(216, 40)
        Me.cbxFosRefSel.TabIndex = 40
        '
        'cbxClkin2rate
        '
        Me.cbxClkin2rate.ControlEnabled = True
        Me.cbxClkin2rate.ControlText = "CLKIN2RATE"
        Me.cbxClkin2rate.ControlToolTip = ""
        Me.cbxClkin2rate.ControlVisible = True
        Me.cbxClkin2rate.Location = New System.Drawing.Point(16, 176)
        Me.cbxClkin2rate.Name = "cbxClkin2rate"
        Me.cbxClkin2rate.SelectedIndex = -1
        Me.cbxClkin2rate.Size = New System.Drawing.Size(216, 40)
        Me.cbxClkin2rate.TabIndex = 37
        '
        'cbxClkin1rate
        '
        Me.cbxClkin1rate.ControlEnabled = True
        Me.cbxClkin1rate.ControlText = "CLKIN1RATE"
        Me.cbxClkin1rate.ControlToolTip = ""
        Me.cbxClkin1rate.ControlVisible = True
        Me.cbxClkin1rate.Location = New System.Drawing.Point(16, 136)
        Me.cbxClkin1rate.Name = "cbxClkin1rate"
        Me.cbxClkin1rate.SelectedIndex = -1
        Me.cbxClkin1rate.Size = New System.Drawing.Size(216, 40)
        Me.cbxClkin1rate.TabIndex = 36
        '
        'cbxInputClockSwitch
        '
        Me.cbxInputClockSwitch.ControlEnabled = True
        Me.cbxInputClockSwitch.ControlText = "AUTOSEL_REG"
        Me.cbxInputClockSwitch.ControlToolTip = ""
        Me.cbxInputClockSwitch.ControlVisible = True
        Me.cbxInputClockSwitch.Location = New System.Drawing.Point(40, 64)
        Me.cbxInputClockSwitch.Name = "cbxInputClockSwitch"
        Me.cbxInputClockSwitch.SelectedIndex = -1
        Me.cbxInputClockSwitch.Size = New System.Drawing.Size(216, 40)
        Me.cbxInputClockSwitch.TabIndex = 38
        '
        'cbxPinPolarity
        '
        Me.cbxPinPolarity.ControlEnabled = True
        Me.cbxPinPolarity.ControlText = "CK_ACTV_POL"
        Me.cbxPinPolarity.ControlToolTip = ""
        Me.cbxPinPolarity.ControlVisible = True
        Me.cbxPinPolarity.Location = New System.Drawing.Point(40, 112)
        Me.cbxPinPolarity.Name = "cbxPinPolarity"
        Me.cbxPinPolarity.SelectedIndex = -1
        Me.cbxPinPolarity.Size = New System.Drawing.Size(216, 40)
        Me.cbxPinPolarity.TabIndex = 37
        '
        'gbxAutoControl
        '
        Me.gbxAutoControl.Controls.Add(Me.cbxPriorityClock2)
        Me.gbxAutoControl.Controls.Add(Me.cbxPriorityClock1)
        Me.gbxAutoControl.Location = New System.Drawing.Point(312, 112)
        Me.gbxAutoControl.Name = "gbxAutoControl"
        Me.gbxAutoControl.Size = New System.Drawing.Size(248, 128)
        Me.gbxAutoControl.TabIndex = 33
        Me.gbxAutoControl.TabStop = False
        Me.gbxAutoControl.Text = "Automatic Clock Control"
        '
        'cbxPriorityClock2
        '
        Me.cbxPriorityClock2.ControlEnabled = True
        Me.cbxPriorityClock2.ControlText = "CK_PRIOR2"
        Me.cbxPriorityClock2.ControlToolTip = ""
        Me.cbxPriorityClock2.ControlVisible = True
        Me.cbxPriorityClock2.Location = New System.Drawing.Point(16, 64)
        Me.cbxPriorityClock2.Name = "cbxPriorityClock2"
        Me.cbxPriorityClock2.SelectedIndex = -1
        Me.cbxPriorityClock2.Size = New System.Drawing.Size(216, 40)
        Me.cbxPriorityClock2.TabIndex = 37
        '
        'cbxPriorityClock1
        '
        Me.cbxPriorityClock1.ControlEnabled = True
        Me.cbxPriorityClock1.ControlText = "CK_PRIOR1"
        Me.cbxPriorityClock1.ControlToolTip = ""
        Me.cbxPriorityClock1.ControlVisible = True
        Me.cbxPriorityClock1.Location = New System.Drawing.Point(16, 24)
        Me.cbxPriorityClock1.Name = "cbxPriorityClock1"
        Me.cbxPriorityClock1.SelectedIndex = -1
        Me.cbxPriorityClock1.Size = New System.Drawing.Size(216, 40)
        Me.cbxPriorityClock1.TabIndex = 36
        '
        'gbxManualClock
        '
        Me.gbxManualClock.Controls.Add(Me.cbxCkselPin)
        Me.gbxManualClock.Controls.Add(Me.cbxManualClockSelection)
        Me.gbxManualClock.Controls.Add(Me.cbxActiveClock)
        Me.gbxManualClock.Location = New System.Drawing.Point(24, 160)
        Me.gbxManualClock.Name = "gbxManualClock"
        Me.gbxManualClock.Size = New System.Drawing.Size(248, 144)
        Me.gbxManualClock.TabIndex = 32
        Me.gbxManualClock.TabStop = False
        Me.gbxManualClock.Text = "Manual Clock Control"
        '
        'cbxCkselPin
        '
        Me.cbxCkselPin.ControlEnabled = True
        Me.cbxCkselPin.ControlText = "CS"
        Me.cbxCkselPin.ControlToolTip = ""
        Me.cbxCkselPin.ControlVisible = True
        Me.cbxCkselPin.Location = New System.Drawing.Point(16, 96)
        Me.cbxCkselPin.Name = "cbxCkselPin"
        Me.cbxCkselPin.SelectedIndex = -1
        Me.cbxCkselPin.Size = New System.Drawing.Size(216, 40)
        Me.cbxCkselPin.TabIndex = 36
        '
        'cbxManualClockSelection
        '
        Me.cbxManualClockSelection.ControlEnabled = True
        Me.cbxManualClockSelection.ControlText = "CKSEL_PIN"
        Me.cbxManualClockSelection.ControlToolTip = ""
        Me.cbxManualClockSelection.ControlVisible = True
        Me.cbxManualClockSelection.Location = New System.Drawing.Point(16, 16)
        Me.cbxManualClockSelection.Name = "cbxManualClockSelection"
        Me.cbxManualClockSelection.SelectedIndex = -1
        Me.cbxManualClockSelection.Size = New System.Drawing.Size(216, 40)
        Me.cbxManualClockSelection.TabIndex = 35
        '
        'cbxActiveClock
        '
        Me.cbxActiveClock.ControlEnabled = True
        Me.cbxActiveClock.ControlText = "CKSEL_REG"
        Me.cbxActiveClock.ControlToolTip = ""
        Me.cbxActiveClock.ControlVisible = True
        Me.cbxActiveClock.Location = New System.Drawing.Point(16, 56)
        Me.cbxActiveClock.Name = "cbxActiveClock"
        Me.cbxActiveClock.SelectedIndex = -1
        Me.cbxActiveClock.Size = New System.Drawing.Size(216, 40)
        Me.cbxActiveClock.TabIndex = 34
        '
        'ctlSi5368InputClocks
        '
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ctlSi5368InputClocks"
        Me.Size = New System.Drawing.Size(900, 330)
        Me.Panel1.ResumeLayout(False)
        Me.gbxFos.ResumeLayout(False)
        Me.gbxAutoControl.ResumeLayout(False)
        Me.gbxManualClock.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
