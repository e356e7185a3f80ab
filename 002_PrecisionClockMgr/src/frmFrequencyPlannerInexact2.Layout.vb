Partial Public Class frmFrequencyPlannerInexact2
    Inherits Form

    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrequencyPlannerInexact2))
        Me.btnCancel1 = New System.Windows.Forms.Button()
        Me.cbxEnableFSYNC = New System.Windows.Forms.CheckBox()
        Me.btnNextConfiguration = New System.Windows.Forms.Button()
        Me.lblCountOutput = New System.Windows.Forms.Label()
        Me.lblCountInput = New System.Windows.Forms.Label()
        Me.nudCountOutput = New System.Windows.Forms.NumericUpDown()
        Me.nudCountInput = New System.Windows.Forms.NumericUpDown()
        Me.btnCancel2 = New System.Windows.Forms.Button()
        Me.btnNextInputs = New System.Windows.Forms.Button()
        Me.pInputsSub = New System.Windows.Forms.Panel()
        Me.lblHintRatio2 = New System.Windows.Forms.Label()
        Me.lblSi5319Note = New System.Windows.Forms.Label()
        Me.lblInputClocksDirections = New System.Windows.Forms.Label()
        Me.CtlRatioIn4 = New PrecisionClockMgr.ctlRatioWithMath()
        Me.CtlRatioIn3 = New PrecisionClockMgr.ctlRatioWithMath()
        Me.CtlRatioIn2 = New PrecisionClockMgr.ctlRatioWithMath()
        Me.pOutputSub = New System.Windows.Forms.Panel()
        Me.CtlNCLSFsyncWithMath1 = New PrecisionClockMgr.ctlNCLSFsyncWithMath()
        Me.lblHintRatio = New System.Windows.Forms.Label()
        Me.CtlRatioOut4 = New PrecisionClockMgr.ctlRatioWithMath()
        Me.CtlRatioOut3 = New PrecisionClockMgr.ctlRatioWithMath()
        Me.CtlRatioOut2 = New PrecisionClockMgr.ctlRatioWithMath()
        Me.lblOutputClocksDirections = New System.Windows.Forms.Label()
        Me.CtlRatioOut5 = New PrecisionClockMgr.ctlRatioWithMath()
        Me.btnCancel4 = New System.Windows.Forms.Button()
        Me.btnNextOutputs = New System.Windows.Forms.Button()
        Me.btnCancel3 = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.rtbAnswer = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPartNumber = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pConfiguration = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblXaXbFreq = New System.Windows.Forms.Label()
        Me.cbxXaXbFreqRange = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ctlFreqs = New PrecisionClockMgr.cltRatioWithReduce()
        Me.cbxForceInexact = New System.Windows.Forms.CheckBox()
        Me.pInputs = New System.Windows.Forms.Panel()
        Me.btnBackInputs = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pOutputs = New System.Windows.Forms.Panel()
        Me.btnBackOutputs = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pResults = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnBackResults = New System.Windows.Forms.Button()
        Me.pPossibleFrequencyPlans = New System.Windows.Forms.Panel()
        Me.btnBackPlans = New System.Windows.Forms.Button()
        Me.btnNextPlans = New System.Windows.Forms.Button()
        Me.btnCancelPlans = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblDesiredOutput = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.nudChoice = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgPlans = New System.Windows.Forms.DataGrid()
        Me.lblPossibleDirections = New System.Windows.Forms.Label()
        Me.pSearchRefinements = New System.Windows.Forms.Panel()
        Me.btnBackSearch = New System.Windows.Forms.Button()
        Me.btnNextSearch = New System.Windows.Forms.Button()
        Me.btnCancelSearch = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.minf3_range = New System.Windows.Forms.Label()
        Me.cbxEnableUniqueFosc = New System.Windows.Forms.CheckBox()
        Me.cbxEnableFreeRunMode = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nudMaximumError = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudMinimumF3 = New System.Windows.Forms.NumericUpDown()
        Me.lblSearchDirections = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pN3 = New System.Windows.Forms.Panel()
        Me.btnBackN3 = New System.Windows.Forms.Button()
        Me.btnNextN3 = New System.Windows.Forms.Button()
        Me.btnCancelN3 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblFreeRunNote = New System.Windows.Forms.Label()
        Me.CtlN31 = New PrecisionClockMgr.ctlN3WithMath()
        Me.CtlN34 = New PrecisionClockMgr.ctlN3WithMath()
        Me.CtlN33 = New PrecisionClockMgr.ctlN3WithMath()
        Me.CtlN32 = New PrecisionClockMgr.ctlN3WithMath()
        Me.lblN3Directions = New System.Windows.Forms.Label()
        Me.btnBackNCLS = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CtlNC5LS = New PrecisionClockMgr.ctlNCLSWithMath()
        Me.CtlNC4LS = New PrecisionClockMgr.ctlNCLSWithMath()
        Me.CtlNC3LS = New PrecisionClockMgr.ctlNCLSWithMath()
        Me.CtlNC2LS = New PrecisionClockMgr.ctlNCLSWithMath()
        Me.CtlNC1LS = New PrecisionClockMgr.ctlNCLSWithMath()
        Me.lblNCLSDirections = New System.Windows.Forms.Label()
        Me.btnNextNCLS = New System.Windows.Forms.Button()
        Me.btnCancelNCLS = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pNCLS = New System.Windows.Forms.Panel()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.pCkinrate = New System.Windows.Forms.Panel()
        Me.btnCancelCkinrate = New System.Windows.Forms.Button()
        Me.ckinrate4 = New PrecisionClockMgr.ctlCkinWithRateAndFsout()
        Me.ckinrate3 = New PrecisionClockMgr.ctlCkinWithRateAndFsout()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnBackCkinrate = New System.Windows.Forms.Button()
        Me.btnNextCkinrate = New System.Windows.Forms.Button()
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pInputsSub.SuspendLayout()
        Me.pOutputSub.SuspendLayout()
        Me.pConfiguration.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pInputs.SuspendLayout()
        Me.pOutputs.SuspendLayout()
        Me.pResults.SuspendLayout()
        Me.pPossibleFrequencyPlans.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nudChoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSearchRefinements.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pN3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pNCLS.SuspendLayout()
        Me.pCkinrate.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel1
        '
        Me.btnCancel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel1.Location = New System.Drawing.Point(392, 640)
        Me.btnCancel1.Name = "btnCancel1"
        Me.btnCancel1.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel1.TabIndex = 5
        Me.btnCancel1.Text = "Cancel"
        '
        'cbxEnableFSYNC
        '
        Me.cbxEnableFSYNC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxEnableFSYNC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxEnableFSYNC.Location = New System.Drawing.Point(16, 384)
        Me.cbxEnableFSYNC.Name = "cbxEnableFSYNC"
        Me.cbxEnableFSYNC.Size = New System.Drawing.Size(408, 56)
        Me.cbxEnableFSYNC.TabIndex = 2
        Me.cbxEnableFSYNC.Text = "Click here if the device will be used to realign a frame synchronization pulse wi" & _
            "th an associated high-speed clock."
        '
        'btnNextConfiguration
        '
        Me.btnNextConfiguration.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextConfiguration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextConfiguration.Location = New System.Drawing.Point(264, 640)
        Me.btnNextConfiguration.Name = "btnNextConfiguration"
        Me.btnNextConfiguration.Size = New System.Drawing.Size(88, 23)
        Me.btnNextConfiguration.TabIndex = 4
        Me.btnNextConfiguration.Text = "Next >"
        '
        'lblCountOutput
        '
        Me.lblCountOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountOutput.Location = New System.Drawing.Point(16, 304)
        Me.lblCountOutput.Name = "lblCountOutput"
        Me.lblCountOutput.Size = New System.Drawing.Size(232, 32)
        Me.lblCountOutput.TabIndex = 3
        Me.lblCountOutput.Text = "Specify the number of output clocks."
        Me.lblCountOutput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCountInput
        '
        Me.lblCountInput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountInput.Location = New System.Drawing.Point(16, 240)
        Me.lblCountInput.Name = "lblCountInput"
        Me.lblCountInput.Size = New System.Drawing.Size(232, 32)
        Me.lblCountInput.TabIndex = 2
        Me.lblCountInput.Text = "Specify the number of input clocks."
        Me.lblCountInput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudCountOutput
        '
        Me.nudCountOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCountOutput.Location = New System.Drawing.Point(24, 336)
        Me.nudCountOutput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCountOutput.Name = "nudCountOutput"
        Me.nudCountOutput.Size = New System.Drawing.Size(96, 23)
        Me.nudCountOutput.TabIndex = 1
        Me.nudCountOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCountOutput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudCountInput
        '
        Me.nudCountInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCountInput.Location = New System.Drawing.Point(24, 272)
        Me.nudCountInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCountInput.Name = "nudCountInput"
        Me.nudCountInput.Size = New System.Drawing.Size(96, 21)
        Me.nudCountInput.TabIndex = 1
        Me.nudCountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCountInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCancel2
        '
        Me.btnCancel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel2.Location = New System.Drawing.Point(392, 640)
        Me.btnCancel2.Name = "btnCancel2"
        Me.btnCancel2.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel2.TabIndex = 5
        Me.btnCancel2.Text = "Cancel"
        '
        'btnNextInputs
        '
        Me.btnNextInputs.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextInputs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextInputs.Location = New System.Drawing.Point(264, 640)
        Me.btnNextInputs.Name = "btnNextInputs"
        Me.btnNextInputs.Size = New System.Drawing.Size(88, 23)
        Me.btnNextInputs.TabIndex = 3
        Me.btnNextInputs.Text = "Next >"
        '
        'pInputsSub
        '
        Me.pInputsSub.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pInputsSub.AutoScroll = True
        Me.pInputsSub.Controls.Add(Me.lblHintRatio2)
        Me.pInputsSub.Controls.Add(Me.lblSi5319Note)
        Me.pInputsSub.Controls.Add(Me.lblInputClocksDirections)
        Me.pInputsSub.Controls.Add(Me.CtlRatioIn4)
        Me.pInputsSub.Controls.Add(Me.CtlRatioIn3)
        Me.pInputsSub.Controls.Add(Me.CtlRatioIn2)
        Me.pInputsSub.Location = New System.Drawing.Point(8, 40)
        Me.pInputsSub.Name = "pInputsSub"
        Me.pInputsSub.Size = New System.Drawing.Size(464, 592)
        Me.pInputsSub.TabIndex = 39
        '
        'lblHintRatio2
        '
        Me.lblHintRatio2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHintRatio2.Location = New System.Drawing.Point(8, 520)
        Me.lblHintRatio2.Name = "lblHintRatio2"
        Me.lblHintRatio2.Size = New System.Drawing.Size(440, 64)
        Me.lblHintRatio2.TabIndex = 6
        Me.lblHintRatio2.Text = "Hint goes here."
        Me.lblHintRatio2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSi5319Note
        '
        Me.lblSi5319Note.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSi5319Note.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSi5319Note.Location = New System.Drawing.Point(8, 96)
        Me.lblSi5319Note.Name = "lblSi5319Note"
        Me.lblSi5319Note.Size = New System.Drawing.Size(440, 32)
        Me.lblSi5319Note.TabIndex = 4
        Me.lblSi5319Note.Text = "For the Si5319, there is only one input to configure. Click Next to configure the" & _
            " output clock."
        '
        'lblInputClocksDirections
        '
        Me.lblInputClocksDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInputClocksDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputClocksDirections.Location = New System.Drawing.Point(8, 0)
        Me.lblInputClocksDirections.Name = "lblInputClocksDirections"
        Me.lblInputClocksDirections.Size = New System.Drawing.Size(440, 64)
        Me.lblInputClocksDirections.TabIndex = 3
        Me.lblInputClocksDirections.Text = "Enter the ratios for the input clock(s)."
        '
        'CtlRatioIn4
        '
        Me.CtlRatioIn4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlRatioIn4.InputName = "CKIN1"
        Me.CtlRatioIn4.Location = New System.Drawing.Point(8, 312)
        Me.CtlRatioIn4.Name = "CtlRatioIn4"
        Me.CtlRatioIn4.OutputName = "CKIN4"
        Me.CtlRatioIn4.RatioVisible = False
        Me.CtlRatioIn4.Size = New System.Drawing.Size(440, 112)
        Me.CtlRatioIn4.TabIndex = 2
        '
        'CtlRatioIn3
        '
        Me.CtlRatioIn3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlRatioIn3.InputName = "CKIN1"
        Me.CtlRatioIn3.Location = New System.Drawing.Point(8, 192)
        Me.CtlRatioIn3.Name = "CtlRatioIn3"
        Me.CtlRatioIn3.OutputName = "CKIN3"
        Me.CtlRatioIn3.RatioVisible = False
        Me.CtlRatioIn3.Size = New System.Drawing.Size(440, 112)
        Me.CtlRatioIn3.TabIndex = 1
        '
        'CtlRatioIn2
        '
        Me.CtlRatioIn2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlRatioIn2.InputName = "CKIN1"
        Me.CtlRatioIn2.Location = New System.Drawing.Point(8, 72)
        Me.CtlRatioIn2.Name = "CtlRatioIn2"
        Me.CtlRatioIn2.OutputName = "CKIN2"
        Me.CtlRatioIn2.RatioVisible = False
        Me.CtlRatioIn2.Size = New System.Drawing.Size(440, 112)
        Me.CtlRatioIn2.TabIndex = 0
        '
        'pOutputSub
        '
        Me.pOutputSub.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pOutputSub.AutoScroll = True
        Me.pOutputSub.Controls.Add(Me.CtlNCLSFsyncWithMath1)
        Me.pOutputSub.Controls.Add(Me.lblHintRatio)
        Me.pOutputSub.Controls.Add(Me.CtlRatioOut4)
        Me.pOutputSub.Controls.Add(Me.CtlRatioOut3)
        Me.pOutputSub.Controls.Add(Me.CtlRatioOut2)
        Me.pOutputSub.Controls.Add(Me.lblOutputClocksDirections)
        Me.pOutputSub.Controls.Add(Me.CtlRatioOut5)
        Me.pOutputSub.Location = New System.Drawing.Point(8, 40)
        Me.pOutputSub.Name = "pOutputSub"
        Me.pOutputSub.Size = New System.Drawing.Size(456, 592)
        Me.pOutputSub.TabIndex = 43
        '
        'CtlNCLSFsyncWithMath1
        '
        Me.CtlNCLSFsyncWithMath1.EquationVisible = True
        Me.CtlNCLSFsyncWithMath1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlNCLSFsyncWithMath1.Location = New System.Drawing.Point(128, 360)
        Me.CtlNCLSFsyncWithMath1.LowSpeedDivider = 2
        Me.CtlNCLSFsyncWithMath1.Name = "CtlNCLSFsyncWithMath1"
        Me.CtlNCLSFsyncWithMath1.Size = New System.Drawing.Size(328, 96)
        Me.CtlNCLSFsyncWithMath1.TabIndex = 6
        '
        'lblHintRatio
        '
        Me.lblHintRatio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHintRatio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHintRatio.Location = New System.Drawing.Point(8, 520)
        Me.lblHintRatio.Name = "lblHintRatio"
        Me.lblHintRatio.Size = New System.Drawing.Size(440, 64)
        Me.lblHintRatio.TabIndex = 5
        Me.lblHintRatio.Text = "Hint goes here."
        Me.lblHintRatio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CtlRatioOut4
        '
        Me.CtlRatioOut4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlRatioOut4.InputName = "CKOUT1"
        Me.CtlRatioOut4.Location = New System.Drawing.Point(8, 264)
        Me.CtlRatioOut4.Name = "CtlRatioOut4"
        Me.CtlRatioOut4.OutputName = "CKOUT4"
        Me.CtlRatioOut4.RatioVisible = False
        Me.CtlRatioOut4.Size = New System.Drawing.Size(440, 88)
        Me.CtlRatioOut4.TabIndex = 3
        '
        'CtlRatioOut3
        '
        Me.CtlRatioOut3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlRatioOut3.InputName = "CKOUT1"
        Me.CtlRatioOut3.Location = New System.Drawing.Point(8, 168)
        Me.CtlRatioOut3.Name = "CtlRatioOut3"
        Me.CtlRatioOut3.OutputName = "CKOUT3"
        Me.CtlRatioOut3.RatioVisible = False
        Me.CtlRatioOut3.Size = New System.Drawing.Size(440, 88)
        Me.CtlRatioOut3.TabIndex = 2
        '
        'CtlRatioOut2
        '
        Me.CtlRatioOut2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlRatioOut2.InputName = "CKOUT1"
        Me.CtlRatioOut2.Location = New System.Drawing.Point(8, 72)
        Me.CtlRatioOut2.Name = "CtlRatioOut2"
        Me.CtlRatioOut2.OutputName = "CKOUT2"
        Me.CtlRatioOut2.RatioVisible = False
        Me.CtlRatioOut2.Size = New System.Drawing.Size(440, 88)
        Me.CtlRatioOut2.TabIndex = 1
        '
        'lblOutputClocksDirections
        '
        Me.lblOutputClocksDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOutputClocksDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputClocksDirections.Location = New System.Drawing.Point(8, 0)
        Me.lblOutputClocksDirections.Name = "lblOutputClocksDirections"
        Me.lblOutputClocksDirections.Size = New System.Drawing.Size(440, 64)
        Me.lblOutputClocksDirections.TabIndex = 4
        Me.lblOutputClocksDirections.Text = "Enter the ratio for each output clock."
        '
        'CtlRatioOut5
        '
        Me.CtlRatioOut5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlRatioOut5.InputName = "CKOUT1"
        Me.CtlRatioOut5.Location = New System.Drawing.Point(8, 360)
        Me.CtlRatioOut5.Name = "CtlRatioOut5"
        Me.CtlRatioOut5.OutputName = "CKOUT5"
        Me.CtlRatioOut5.RatioVisible = False
        Me.CtlRatioOut5.Size = New System.Drawing.Size(440, 88)
        Me.CtlRatioOut5.TabIndex = 4
        '
        'btnCancel4
        '
        Me.btnCancel4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel4.Location = New System.Drawing.Point(392, 640)
        Me.btnCancel4.Name = "btnCancel4"
        Me.btnCancel4.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel4.TabIndex = 7
        Me.btnCancel4.Text = "Cancel"
        '
        'btnNextOutputs
        '
        Me.btnNextOutputs.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextOutputs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextOutputs.Location = New System.Drawing.Point(264, 640)
        Me.btnNextOutputs.Name = "btnNextOutputs"
        Me.btnNextOutputs.Size = New System.Drawing.Size(88, 23)
        Me.btnNextOutputs.TabIndex = 5
        Me.btnNextOutputs.Text = "Next >"
        '
        'btnCancel3
        '
        Me.btnCancel3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel3.Location = New System.Drawing.Point(392, 640)
        Me.btnCancel3.Name = "btnCancel3"
        Me.btnCancel3.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel3.TabIndex = 2
        Me.btnCancel3.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(264, 640)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK >"
        '
        'rtbAnswer
        '
        Me.rtbAnswer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbAnswer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbAnswer.Location = New System.Drawing.Point(8, 64)
        Me.rtbAnswer.Name = "rtbAnswer"
        Me.rtbAnswer.ReadOnly = True
        Me.rtbAnswer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbAnswer.Size = New System.Drawing.Size(464, 480)
        Me.rtbAnswer.TabIndex = 2
        Me.rtbAnswer.Text = ""
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(464, 40)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Frequency plan and PLL dividers are shown below."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblPartNumber
        '
        Me.lblPartNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPartNumber.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartNumber.Location = New System.Drawing.Point(216, 560)
        Me.lblPartNumber.Name = "lblPartNumber"
        Me.lblPartNumber.Size = New System.Drawing.Size(256, 24)
        Me.lblPartNumber.TabIndex = 0
        Me.lblPartNumber.Text = "Part Number:"
        Me.lblPartNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(216, 600)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 32)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Would you like to use these settings?"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pConfiguration
        '
        Me.pConfiguration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pConfiguration.Controls.Add(Me.Label3)
        Me.pConfiguration.Controls.Add(Me.btnCancel1)
        Me.pConfiguration.Controls.Add(Me.btnNextConfiguration)
        Me.pConfiguration.Controls.Add(Me.Panel2)
        Me.pConfiguration.Location = New System.Drawing.Point(8, 8)
        Me.pConfiguration.Name = "pConfiguration"
        Me.pConfiguration.Size = New System.Drawing.Size(488, 672)
        Me.pConfiguration.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(280, 32)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Configuration"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.lblXaXbFreq)
        Me.Panel2.Controls.Add(Me.cbxXaXbFreqRange)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.ctlFreqs)
        Me.Panel2.Controls.Add(Me.cbxForceInexact)
        Me.Panel2.Controls.Add(Me.lblCountOutput)
        Me.Panel2.Controls.Add(Me.lblCountInput)
        Me.Panel2.Controls.Add(Me.nudCountInput)
        Me.Panel2.Controls.Add(Me.nudCountOutput)
        Me.Panel2.Controls.Add(Me.cbxEnableFSYNC)
        Me.Panel2.Location = New System.Drawing.Point(8, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(456, 592)
        Me.Panel2.TabIndex = 23
        '
        'lblXaXbFreq
        '
        Me.lblXaXbFreq.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXaXbFreq.Location = New System.Drawing.Point(16, 376)
        Me.lblXaXbFreq.Name = "lblXaXbFreq"
        Me.lblXaXbFreq.Size = New System.Drawing.Size(264, 32)
        Me.lblXaXbFreq.TabIndex = 30
        Me.lblXaXbFreq.Text = "Specify the XA-XB frequency (RATE_REG)."
        Me.lblXaXbFreq.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbxXaXbFreqRange
        '
        Me.cbxXaXbFreqRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxXaXbFreqRange.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxXaXbFreqRange.Location = New System.Drawing.Point(24, 408)
        Me.cbxXaXbFreqRange.Name = "cbxXaXbFreqRange"
        Me.cbxXaXbFreqRange.Size = New System.Drawing.Size(192, 24)
        Me.cbxXaXbFreqRange.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(432, 104)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ctlFreqs
        '
        Me.ctlFreqs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlFreqs.InputName = "CKIN1"
        Me.ctlFreqs.Location = New System.Drawing.Point(8, 112)
        Me.ctlFreqs.Name = "ctlFreqs"
        Me.ctlFreqs.OutputName = "CKOUT1"
        Me.ctlFreqs.RatioVisible = True
        Me.ctlFreqs.Size = New System.Drawing.Size(448, 120)
        Me.ctlFreqs.TabIndex = 23
        '
        'cbxForceInexact
        '
        Me.cbxForceInexact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxForceInexact.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxForceInexact.Location = New System.Drawing.Point(16, 448)
        Me.cbxForceInexact.Name = "cbxForceInexact"
        Me.cbxForceInexact.Size = New System.Drawing.Size(408, 56)
        Me.cbxForceInexact.TabIndex = 22
        Me.cbxForceInexact.Text = "Force inexact mode. This calculates output clock frequency error in ppm for frequ" & _
            "ency plans in which an exact solution is not available."
        '
        'pInputs
        '
        Me.pInputs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pInputs.Controls.Add(Me.btnBackInputs)
        Me.pInputs.Controls.Add(Me.pInputsSub)
        Me.pInputs.Controls.Add(Me.btnNextInputs)
        Me.pInputs.Controls.Add(Me.btnCancel2)
        Me.pInputs.Controls.Add(Me.Label8)
        Me.pInputs.Location = New System.Drawing.Point(8, 8)
        Me.pInputs.Name = "pInputs"
        Me.pInputs.Size = New System.Drawing.Size(488, 672)
        Me.pInputs.TabIndex = 2
        '
        'btnBackInputs
        '
        Me.btnBackInputs.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackInputs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackInputs.Location = New System.Drawing.Point(168, 640)
        Me.btnBackInputs.Name = "btnBackInputs"
        Me.btnBackInputs.Size = New System.Drawing.Size(88, 23)
        Me.btnBackInputs.TabIndex = 4
        Me.btnBackInputs.Text = "< Back"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(232, 24)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Input Clocks"
        '
        'pOutputs
        '
        Me.pOutputs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pOutputs.Controls.Add(Me.btnBackOutputs)
        Me.pOutputs.Controls.Add(Me.pOutputSub)
        Me.pOutputs.Controls.Add(Me.btnCancel4)
        Me.pOutputs.Controls.Add(Me.btnNextOutputs)
        Me.pOutputs.Controls.Add(Me.Label9)
        Me.pOutputs.Location = New System.Drawing.Point(8, 8)
        Me.pOutputs.Name = "pOutputs"
        Me.pOutputs.Size = New System.Drawing.Size(488, 672)
        Me.pOutputs.TabIndex = 3
        '
        'btnBackOutputs
        '
        Me.btnBackOutputs.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackOutputs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackOutputs.Location = New System.Drawing.Point(168, 640)
        Me.btnBackOutputs.Name = "btnBackOutputs"
        Me.btnBackOutputs.Size = New System.Drawing.Size(88, 23)
        Me.btnBackOutputs.TabIndex = 6
        Me.btnBackOutputs.Text = "< Back"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 24)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Output Clocks"
        '
        'pResults
        '
        Me.pResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pResults.Controls.Add(Me.Label6)
        Me.pResults.Controls.Add(Me.btnBackResults)
        Me.pResults.Controls.Add(Me.lblPartNumber)
        Me.pResults.Controls.Add(Me.btnCancel3)
        Me.pResults.Controls.Add(Me.btnOk)
        Me.pResults.Controls.Add(Me.rtbAnswer)
        Me.pResults.Controls.Add(Me.Label5)
        Me.pResults.Controls.Add(Me.Label7)
        Me.pResults.Location = New System.Drawing.Point(8, 8)
        Me.pResults.Name = "pResults"
        Me.pResults.Size = New System.Drawing.Size(488, 672)
        Me.pResults.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(272, 24)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Results"
        '
        'btnBackResults
        '
        Me.btnBackResults.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackResults.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackResults.Location = New System.Drawing.Point(168, 640)
        Me.btnBackResults.Name = "btnBackResults"
        Me.btnBackResults.Size = New System.Drawing.Size(88, 23)
        Me.btnBackResults.TabIndex = 1
        Me.btnBackResults.Text = "< Back"
        '
        'pPossibleFrequencyPlans
        '
        Me.pPossibleFrequencyPlans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pPossibleFrequencyPlans.AutoScroll = True
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnBackPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnNextPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnCancelPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.Label10)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.Panel3)
        Me.pPossibleFrequencyPlans.Location = New System.Drawing.Point(8, 8)
        Me.pPossibleFrequencyPlans.Name = "pPossibleFrequencyPlans"
        Me.pPossibleFrequencyPlans.Size = New System.Drawing.Size(488, 672)
        Me.pPossibleFrequencyPlans.TabIndex = 5
        '
        'btnBackPlans
        '
        Me.btnBackPlans.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackPlans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackPlans.Location = New System.Drawing.Point(168, 640)
        Me.btnBackPlans.Name = "btnBackPlans"
        Me.btnBackPlans.Size = New System.Drawing.Size(88, 23)
        Me.btnBackPlans.TabIndex = 4
        Me.btnBackPlans.Text = "< Back"
        '
        'btnNextPlans
        '
        Me.btnNextPlans.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextPlans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextPlans.Location = New System.Drawing.Point(264, 640)
        Me.btnNextPlans.Name = "btnNextPlans"
        Me.btnNextPlans.Size = New System.Drawing.Size(88, 23)
        Me.btnNextPlans.TabIndex = 3
        Me.btnNextPlans.Text = "Next >"
        '
        'btnCancelPlans
        '
        Me.btnCancelPlans.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancelPlans.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelPlans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelPlans.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelPlans.Name = "btnCancelPlans"
        Me.btnCancelPlans.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelPlans.TabIndex = 5
        Me.btnCancelPlans.Text = "Cancel"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(232, 24)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Possible Frequency Plans"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.lblDesiredOutput)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Controls.Add(Me.nudChoice)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.dgPlans)
        Me.Panel3.Controls.Add(Me.lblPossibleDirections)
        Me.Panel3.Location = New System.Drawing.Point(8, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(464, 584)
        Me.Panel3.TabIndex = 39
        '
        'lblDesiredOutput
        '
        Me.lblDesiredOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesiredOutput.Location = New System.Drawing.Point(8, 64)
        Me.lblDesiredOutput.Name = "lblDesiredOutput"
        Me.lblDesiredOutput.Size = New System.Drawing.Size(336, 24)
        Me.lblDesiredOutput.TabIndex = 9
        Me.lblDesiredOutput.Text = "Desired Output Frequency:  "
        Me.lblDesiredOutput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(344, 88)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save to CSV File..."
        '
        'nudChoice
        '
        Me.nudChoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudChoice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoice.Location = New System.Drawing.Point(312, 560)
        Me.nudChoice.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoice.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoice.Name = "nudChoice"
        Me.nudChoice.Size = New System.Drawing.Size(144, 23)
        Me.nudChoice.TabIndex = 6
        Me.nudChoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoice.ThousandsSeparator = True
        Me.nudChoice.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(112, 520)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 40)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Type in the row number of the desired frequency plan. Click Next to continue with" & _
            " the wizard."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'dgPlans
        '
        Me.dgPlans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPlans.CaptionFont = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPlans.CaptionVisible = False
        Me.dgPlans.DataMember = ""
        Me.dgPlans.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPlans.HeaderFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPlans.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgPlans.Location = New System.Drawing.Point(8, 112)
        Me.dgPlans.Name = "dgPlans"
        Me.dgPlans.PreferredColumnWidth = 150
        Me.dgPlans.ReadOnly = True
        Me.dgPlans.RowHeaderWidth = 15
        Me.dgPlans.Size = New System.Drawing.Size(448, 376)
        Me.dgPlans.TabIndex = 4
        '
        'lblPossibleDirections
        '
        Me.lblPossibleDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPossibleDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossibleDirections.Location = New System.Drawing.Point(8, 0)
        Me.lblPossibleDirections.Name = "lblPossibleDirections"
        Me.lblPossibleDirections.Size = New System.Drawing.Size(448, 64)
        Me.lblPossibleDirections.TabIndex = 3
        Me.lblPossibleDirections.Text = "Here are the possible inexact solutions, sorted with the smallest error between " & _
            "the desired output clock frequency and the calculated output clock frequency firs" & _
            "t."
        '
        'pSearchRefinements
        '
        Me.pSearchRefinements.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSearchRefinements.Controls.Add(Me.btnBackSearch)
        Me.pSearchRefinements.Controls.Add(Me.btnNextSearch)
        Me.pSearchRefinements.Controls.Add(Me.btnCancelSearch)
        Me.pSearchRefinements.Controls.Add(Me.Panel4)
        Me.pSearchRefinements.Controls.Add(Me.Label14)
        Me.pSearchRefinements.Location = New System.Drawing.Point(8, 8)
        Me.pSearchRefinements.Name = "pSearchRefinements"
        Me.pSearchRefinements.Size = New System.Drawing.Size(488, 672)
        Me.pSearchRefinements.TabIndex = 6
        '
        'btnBackSearch
        '
        Me.btnBackSearch.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackSearch.Location = New System.Drawing.Point(168, 640)
        Me.btnBackSearch.Name = "btnBackSearch"
        Me.btnBackSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnBackSearch.TabIndex = 4
        Me.btnBackSearch.Text = "< Back"
        '
        'btnNextSearch
        '
        Me.btnNextSearch.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextSearch.Location = New System.Drawing.Point(264, 640)
        Me.btnNextSearch.Name = "btnNextSearch"
        Me.btnNextSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnNextSearch.TabIndex = 3
        Me.btnNextSearch.Text = "Next >"
        '
        'btnCancelSearch
        '
        Me.btnCancelSearch.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancelSearch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelSearch.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelSearch.Name = "btnCancelSearch"
        Me.btnCancelSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelSearch.TabIndex = 5
        Me.btnCancelSearch.Text = "Cancel"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.AutoScroll = True
        Me.Panel4.Controls.Add(Me.minf3_range)
        Me.Panel4.Controls.Add(Me.cbxEnableUniqueFosc)
        Me.Panel4.Controls.Add(Me.cbxEnableFreeRunMode)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.nudMaximumError)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.nudMinimumF3)
        Me.Panel4.Controls.Add(Me.lblSearchDirections)
        Me.Panel4.Location = New System.Drawing.Point(8, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(464, 584)
        Me.Panel4.TabIndex = 39
        '
        'minf3_range
        '
        Me.minf3_range.AutoSize = True
        Me.minf3_range.Location = New System.Drawing.Point(84, 201)
        Me.minf3_range.Name = "minf3_range"
        Me.minf3_range.Size = New System.Drawing.Size(108, 13)
        Me.minf3_range.TabIndex = 11
        Me.minf3_range.Text = "Range: 2KHz - CLKIN"
        '
        'cbxEnableUniqueFosc
        '
        Me.cbxEnableUniqueFosc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxEnableUniqueFosc.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxEnableUniqueFosc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxEnableUniqueFosc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbxEnableUniqueFosc.Location = New System.Drawing.Point(32, 439)
        Me.cbxEnableUniqueFosc.Name = "cbxEnableUniqueFosc"
        Me.cbxEnableUniqueFosc.Size = New System.Drawing.Size(408, 56)
        Me.cbxEnableUniqueFosc.TabIndex = 10
        Me.cbxEnableUniqueFosc.Text = "Enable the search for plans with unique fosc values. If checked this will remove " & _
            "redundant plans with the same fosc values, regardless of the actual divider value" & _
            "s."
        Me.cbxEnableUniqueFosc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'cbxEnableFreeRunMode
        '
        Me.cbxEnableFreeRunMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxEnableFreeRunMode.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxEnableFreeRunMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxEnableFreeRunMode.Location = New System.Drawing.Point(32, 329)
        Me.cbxEnableFreeRunMode.Name = "cbxEnableFreeRunMode"
        Me.cbxEnableFreeRunMode.Size = New System.Drawing.Size(392, 95)
        Me.cbxEnableFreeRunMode.TabIndex = 9
        Me.cbxEnableFreeRunMode.Text = resources.GetString("cbxEnableFreeRunMode.Text")
        Me.cbxEnableFreeRunMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 496)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 88)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Note: Please wait a few moments after clicking Next for the calculation to comple" & _
            "te. If the output frequency is low in value, this calculation may take many minu" & _
            "tes."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(32, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(424, 56)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "What is the maximum error (ppm) between the desired CKOUT1 frequency and the calcu" & _
            "lated CKOUT1 frequency to use in the search?"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudMaximumError
        '
        Me.nudMaximumError.DecimalPlaces = 8
        Me.nudMaximumError.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMaximumError.Location = New System.Drawing.Point(80, 288)
        Me.nudMaximumError.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudMaximumError.Minimum = New Decimal(New Integer() {1, 0, 0, 524288})
        Me.nudMaximumError.Name = "nudMaximumError"
        Me.nudMaximumError.Size = New System.Drawing.Size(120, 23)
        Me.nudMaximumError.TabIndex = 6
        Me.nudMaximumError.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMaximumError.ThousandsSeparator = True
        Me.nudMaximumError.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(424, 48)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "What is the minimum f3 (kHz) frequency value to use in the search?"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudMinimumF3
        '
        Me.nudMinimumF3.DecimalPlaces = 3
        Me.nudMinimumF3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMinimumF3.Location = New System.Drawing.Point(80, 176)
        Me.nudMinimumF3.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nudMinimumF3.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudMinimumF3.Name = "nudMinimumF3"
        Me.nudMinimumF3.Size = New System.Drawing.Size(120, 23)
        Me.nudMinimumF3.TabIndex = 4
        Me.nudMinimumF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMinimumF3.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'lblSearchDirections
        '
        Me.lblSearchDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSearchDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchDirections.Location = New System.Drawing.Point(8, 8)
        Me.lblSearchDirections.Name = "lblSearchDirections"
        Me.lblSearchDirections.Size = New System.Drawing.Size(440, 96)
        Me.lblSearchDirections.TabIndex = 3
        Me.lblSearchDirections.Text = "Enter the search refinements for the inexact mode frequency planning. This will h" & _
            "elp reduce the number of possible frequency plans."
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(288, 24)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Search Parameters"
        '
        'pN3
        '
        Me.pN3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pN3.Controls.Add(Me.btnBackN3)
        Me.pN3.Controls.Add(Me.btnNextN3)
        Me.pN3.Controls.Add(Me.btnCancelN3)
        Me.pN3.Controls.Add(Me.Label20)
        Me.pN3.Controls.Add(Me.Panel5)
        Me.pN3.Location = New System.Drawing.Point(8, 8)
        Me.pN3.Name = "pN3"
        Me.pN3.Size = New System.Drawing.Size(488, 672)
        Me.pN3.TabIndex = 7
        '
        'btnBackN3
        '
        Me.btnBackN3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackN3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackN3.Location = New System.Drawing.Point(168, 640)
        Me.btnBackN3.Name = "btnBackN3"
        Me.btnBackN3.Size = New System.Drawing.Size(88, 23)
        Me.btnBackN3.TabIndex = 4
        Me.btnBackN3.Text = "< Back"
        '
        'btnNextN3
        '
        Me.btnNextN3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextN3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextN3.Location = New System.Drawing.Point(264, 640)
        Me.btnNextN3.Name = "btnNextN3"
        Me.btnNextN3.Size = New System.Drawing.Size(88, 23)
        Me.btnNextN3.TabIndex = 3
        Me.btnNextN3.Text = "Next >"
        '
        'btnCancelN3
        '
        Me.btnCancelN3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancelN3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelN3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelN3.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelN3.Name = "btnCancelN3"
        Me.btnCancelN3.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelN3.TabIndex = 5
        Me.btnCancelN3.Text = "Cancel"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(288, 24)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Other N3 Values"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.AutoScroll = True
        Me.Panel5.Controls.Add(Me.lblFreeRunNote)
        Me.Panel5.Controls.Add(Me.CtlN31)
        Me.Panel5.Controls.Add(Me.CtlN34)
        Me.Panel5.Controls.Add(Me.CtlN33)
        Me.Panel5.Controls.Add(Me.CtlN32)
        Me.Panel5.Controls.Add(Me.lblN3Directions)
        Me.Panel5.Location = New System.Drawing.Point(8, 40)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(464, 584)
        Me.Panel5.TabIndex = 39
        '
        'lblFreeRunNote
        '
        Me.lblFreeRunNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreeRunNote.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreeRunNote.Location = New System.Drawing.Point(8, 456)
        Me.lblFreeRunNote.Name = "lblFreeRunNote"
        Me.lblFreeRunNote.Size = New System.Drawing.Size(440, 104)
        Me.lblFreeRunNote.TabIndex = 8
        Me.lblFreeRunNote.Text = resources.GetString("lblFreeRunNote.Text")
        Me.lblFreeRunNote.Visible = False
        '
        'CtlN31
        '
        Me.CtlN31.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N31
        Me.CtlN31.EquationReadOnly = True
        Me.CtlN31.EquationVisible = True
        Me.CtlN31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlN31.Location = New System.Drawing.Point(16, 56)
        Me.CtlN31.N3 = 1
        Me.CtlN31.Name = "CtlN31"
        Me.CtlN31.Size = New System.Drawing.Size(440, 80)
        Me.CtlN31.TabIndex = 7
        '
        'CtlN34
        '
        Me.CtlN34.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N34
        Me.CtlN34.EquationReadOnly = False
        Me.CtlN34.EquationVisible = True
        Me.CtlN34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlN34.Location = New System.Drawing.Point(16, 344)
        Me.CtlN34.N3 = 1
        Me.CtlN34.Name = "CtlN34"
        Me.CtlN34.Size = New System.Drawing.Size(440, 80)
        Me.CtlN34.TabIndex = 6
        '
        'CtlN33
        '
        Me.CtlN33.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N33
        Me.CtlN33.EquationReadOnly = False
        Me.CtlN33.EquationVisible = True
        Me.CtlN33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlN33.Location = New System.Drawing.Point(16, 248)
        Me.CtlN33.N3 = 1
        Me.CtlN33.Name = "CtlN33"
        Me.CtlN33.Size = New System.Drawing.Size(440, 80)
        Me.CtlN33.TabIndex = 5
        '
        'CtlN32
        '
        Me.CtlN32.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.CtlN32.EquationReadOnly = False
        Me.CtlN32.EquationVisible = True
        Me.CtlN32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlN32.Location = New System.Drawing.Point(16, 152)
        Me.CtlN32.N3 = 1
        Me.CtlN32.Name = "CtlN32"
        Me.CtlN32.Size = New System.Drawing.Size(440, 80)
        Me.CtlN32.TabIndex = 4
        '
        'lblN3Directions
        '
        Me.lblN3Directions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblN3Directions.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN3Directions.Location = New System.Drawing.Point(8, 8)
        Me.lblN3Directions.Name = "lblN3Directions"
        Me.lblN3Directions.Size = New System.Drawing.Size(440, 48)
        Me.lblN3Directions.TabIndex = 3
        Me.lblN3Directions.Text = "Enter the N3 values based on the calculated f3. N31 has already been calculated i" & _
            "n previous steps."
        '
        'btnBackNCLS
        '
        Me.btnBackNCLS.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackNCLS.Location = New System.Drawing.Point(168, 640)
        Me.btnBackNCLS.Name = "btnBackNCLS"
        Me.btnBackNCLS.Size = New System.Drawing.Size(88, 23)
        Me.btnBackNCLS.TabIndex = 4
        Me.btnBackNCLS.Text = "< Back"
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.Controls.Add(Me.CtlNC5LS)
        Me.Panel6.Controls.Add(Me.CtlNC4LS)
        Me.Panel6.Controls.Add(Me.CtlNC3LS)
        Me.Panel6.Controls.Add(Me.CtlNC2LS)
        Me.Panel6.Controls.Add(Me.CtlNC1LS)
        Me.Panel6.Controls.Add(Me.lblNCLSDirections)
        Me.Panel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(8, 39)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(464, 584)
        Me.Panel6.TabIndex = 39
        '
        'CtlNC5LS
        '
        Me.CtlNC5LS.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT5
        Me.CtlNC5LS.EquationReadOnly = False
        Me.CtlNC5LS.EquationVisible = True
        Me.CtlNC5LS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlNC5LS.Location = New System.Drawing.Point(48, 456)
        Me.CtlNC5LS.LowSpeedDivider = 2
        Me.CtlNC5LS.Name = "CtlNC5LS"
        Me.CtlNC5LS.Size = New System.Drawing.Size(360, 88)
        Me.CtlNC5LS.TabIndex = 8
        '
        'CtlNC4LS
        '
        Me.CtlNC4LS.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT4
        Me.CtlNC4LS.EquationReadOnly = False
        Me.CtlNC4LS.EquationVisible = True
        Me.CtlNC4LS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlNC4LS.Location = New System.Drawing.Point(48, 360)
        Me.CtlNC4LS.LowSpeedDivider = 2
        Me.CtlNC4LS.Name = "CtlNC4LS"
        Me.CtlNC4LS.Size = New System.Drawing.Size(360, 88)
        Me.CtlNC4LS.TabIndex = 7
        '
        'CtlNC3LS
        '
        Me.CtlNC3LS.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT3
        Me.CtlNC3LS.EquationReadOnly = False
        Me.CtlNC3LS.EquationVisible = True
        Me.CtlNC3LS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlNC3LS.Location = New System.Drawing.Point(48, 264)
        Me.CtlNC3LS.LowSpeedDivider = 2
        Me.CtlNC3LS.Name = "CtlNC3LS"
        Me.CtlNC3LS.Size = New System.Drawing.Size(360, 88)
        Me.CtlNC3LS.TabIndex = 6
        '
        'CtlNC2LS
        '
        Me.CtlNC2LS.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.CtlNC2LS.EquationReadOnly = False
        Me.CtlNC2LS.EquationVisible = True
        Me.CtlNC2LS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlNC2LS.Location = New System.Drawing.Point(48, 160)
        Me.CtlNC2LS.LowSpeedDivider = 2
        Me.CtlNC2LS.Name = "CtlNC2LS"
        Me.CtlNC2LS.Size = New System.Drawing.Size(360, 96)
        Me.CtlNC2LS.TabIndex = 5
        '
        'CtlNC1LS
        '
        Me.CtlNC1LS.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT1
        Me.CtlNC1LS.EquationReadOnly = True
        Me.CtlNC1LS.EquationVisible = True
        Me.CtlNC1LS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlNC1LS.Location = New System.Drawing.Point(48, 56)
        Me.CtlNC1LS.LowSpeedDivider = 2
        Me.CtlNC1LS.Name = "CtlNC1LS"
        Me.CtlNC1LS.Size = New System.Drawing.Size(360, 96)
        Me.CtlNC1LS.TabIndex = 4
        '
        'lblNCLSDirections
        '
        Me.lblNCLSDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNCLSDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCLSDirections.Location = New System.Drawing.Point(8, 0)
        Me.lblNCLSDirections.Name = "lblNCLSDirections"
        Me.lblNCLSDirections.Size = New System.Drawing.Size(440, 48)
        Me.lblNCLSDirections.TabIndex = 3
        Me.lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc." & _
            " NC1_LS has already been calculated in the previous steps."
        '
        'btnNextNCLS
        '
        Me.btnNextNCLS.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextNCLS.Location = New System.Drawing.Point(264, 640)
        Me.btnNextNCLS.Name = "btnNextNCLS"
        Me.btnNextNCLS.Size = New System.Drawing.Size(88, 23)
        Me.btnNextNCLS.TabIndex = 3
        Me.btnNextNCLS.Text = "Next >"
        '
        'btnCancelNCLS
        '
        Me.btnCancelNCLS.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancelNCLS.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelNCLS.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelNCLS.Name = "btnCancelNCLS"
        Me.btnCancelNCLS.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelNCLS.TabIndex = 5
        Me.btnCancelNCLS.Text = "Cancel"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(288, 24)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "Other NCn_LS Values"
        '
        'pNCLS
        '
        Me.pNCLS.Controls.Add(Me.btnBackNCLS)
        Me.pNCLS.Controls.Add(Me.btnNextNCLS)
        Me.pNCLS.Controls.Add(Me.btnCancelNCLS)
        Me.pNCLS.Controls.Add(Me.Label18)
        Me.pNCLS.Controls.Add(Me.Panel6)
        Me.pNCLS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pNCLS.Location = New System.Drawing.Point(8, 9)
        Me.pNCLS.Name = "pNCLS"
        Me.pNCLS.Size = New System.Drawing.Size(488, 672)
        Me.pNCLS.TabIndex = 8
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "csv"
        Me.SaveFileDialog.Filter = "CSV files|*.csv|All files|*.*"
        Me.SaveFileDialog.Title = "Enter the name of the file to save"
        '
        'pCkinrate
        '
        Me.pCkinrate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pCkinrate.Controls.Add(Me.btnCancelCkinrate)
        Me.pCkinrate.Controls.Add(Me.ckinrate4)
        Me.pCkinrate.Controls.Add(Me.ckinrate3)
        Me.pCkinrate.Controls.Add(Me.Label4)
        Me.pCkinrate.Controls.Add(Me.btnBackCkinrate)
        Me.pCkinrate.Controls.Add(Me.btnNextCkinrate)
        Me.pCkinrate.Location = New System.Drawing.Point(8, 8)
        Me.pCkinrate.Name = "pCkinrate"
        Me.pCkinrate.Size = New System.Drawing.Size(488, 672)
        Me.pCkinrate.TabIndex = 9
        '
        'btnCancelCkinrate
        '
        Me.btnCancelCkinrate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancelCkinrate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelCkinrate.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelCkinrate.Name = "btnCancelCkinrate"
        Me.btnCancelCkinrate.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelCkinrate.TabIndex = 10
        Me.btnCancelCkinrate.Text = "Cancel"
        '
        'ckinrate4
        '
        Me.ckinrate4.Location = New System.Drawing.Point(24, 200)
        Me.ckinrate4.Name = "ckinrate4"
        Me.ckinrate4.Size = New System.Drawing.Size(432, 80)
        Me.ckinrate4.TabIndex = 9
        '
        'ckinrate3
        '
        Me.ckinrate3.Location = New System.Drawing.Point(24, 104)
        Me.ckinrate3.Name = "ckinrate3"
        Me.ckinrate3.Size = New System.Drawing.Size(432, 80)
        Me.ckinrate3.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(312, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Configure CLKIN3RATE and CLKIN4RATE"
        '
        'btnBackCkinrate
        '
        Me.btnBackCkinrate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBackCkinrate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackCkinrate.Location = New System.Drawing.Point(168, 640)
        Me.btnBackCkinrate.Name = "btnBackCkinrate"
        Me.btnBackCkinrate.Size = New System.Drawing.Size(88, 23)
        Me.btnBackCkinrate.TabIndex = 6
        Me.btnBackCkinrate.Text = "< Back"
        '
        'btnNextCkinrate
        '
        Me.btnNextCkinrate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnNextCkinrate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextCkinrate.Location = New System.Drawing.Point(264, 640)
        Me.btnNextCkinrate.Name = "btnNextCkinrate"
        Me.btnNextCkinrate.Size = New System.Drawing.Size(88, 23)
        Me.btnNextCkinrate.TabIndex = 5
        Me.btnNextCkinrate.Text = "Next >"
        '
        'frmFrequencyPlannerInexact2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(504, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.pConfiguration)
        Me.Controls.Add(Me.pNCLS)
        Me.Controls.Add(Me.pN3)
        Me.Controls.Add(Me.pSearchRefinements)
        Me.Controls.Add(Me.pCkinrate)
        Me.Controls.Add(Me.pPossibleFrequencyPlans)
        Me.Controls.Add(Me.pOutputs)
        Me.Controls.Add(Me.pResults)
        Me.Controls.Add(Me.pInputs)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFrequencyPlannerInexact2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = FORM_TITLE
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pInputsSub.ResumeLayout(False)
        Me.pOutputSub.ResumeLayout(False)
        Me.pConfiguration.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pInputs.ResumeLayout(False)
        Me.pOutputs.ResumeLayout(False)
        Me.pResults.ResumeLayout(False)
        Me.pPossibleFrequencyPlans.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.nudChoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSearchRefinements.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pN3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pNCLS.ResumeLayout(False)
        Me.pCkinrate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
