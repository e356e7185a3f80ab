<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrequencyPlannerSi537x
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pConfiguration As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnNextConfiguration As System.Windows.Forms.Button
    Friend WithEvents pSubConfiguration As System.Windows.Forms.Panel
    Friend WithEvents lblXaXbFreq As System.Windows.Forms.Label
    Friend WithEvents cbxXaXbFreqRange As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ctlFreqs As PrecisionClockMgr.cltRatioWithReduce
    Friend WithEvents cbxForceInexact As System.Windows.Forms.CheckBox
    Friend WithEvents lblCountOutput As System.Windows.Forms.Label
    Friend WithEvents lblCountInput As System.Windows.Forms.Label
    Friend WithEvents nudCountInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCountOutput As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pDSPLLSelection As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxD As System.Windows.Forms.CheckBox
    Friend WithEvents cbxC As System.Windows.Forms.CheckBox
    Friend WithEvents cbxB As System.Windows.Forms.CheckBox
    Friend WithEvents cbxA As System.Windows.Forms.CheckBox
    Friend WithEvents pNCLS As System.Windows.Forms.Panel
    Friend WithEvents btnBackNCLS As System.Windows.Forms.Button
    Friend WithEvents pSubNCLS As System.Windows.Forms.Panel
    Friend WithEvents ctlNCLSD As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents ctlNCLSC As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents ctlNCLSB As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents ctlNCLSA As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents btnNextNCLS As System.Windows.Forms.Button
    Friend WithEvents btnCancelNCLS As System.Windows.Forms.Button
    Friend WithEvents lblNC2LS As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancelSelection As System.Windows.Forms.Button
    Friend WithEvents btnNextSelection As System.Windows.Forms.Button
    Friend WithEvents btnBackConfiguration As System.Windows.Forms.Button
    Friend WithEvents pN3 As System.Windows.Forms.Panel
    Friend WithEvents btnBackN3 As System.Windows.Forms.Button
    Friend WithEvents pSubN32 As System.Windows.Forms.Panel
    Friend WithEvents ctlN3A As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents ctlN3B As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents ctlN3C As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents ctlN3D As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents btnNextN3 As System.Windows.Forms.Button
    Friend WithEvents btnCancelN3 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pSearchRefinements As System.Windows.Forms.Panel
    Friend WithEvents btnBackSearch As System.Windows.Forms.Button
    Friend WithEvents btnNextSearch As System.Windows.Forms.Button
    Friend WithEvents btnCancelSearch As System.Windows.Forms.Button
    Friend WithEvents lblSearchParams As System.Windows.Forms.Label
    Friend WithEvents pSubSearch As System.Windows.Forms.Panel
    Friend WithEvents cbxEnableUniqueFosc As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEnableFreeRunMode As System.Windows.Forms.CheckBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents nudMaximumError As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents nudMinimumF3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSearchDirections As System.Windows.Forms.Label
    Friend WithEvents pPossibleFrequencyPlans As System.Windows.Forms.Panel
    Friend WithEvents btnBackPlans As System.Windows.Forms.Button
    Friend WithEvents btnNextPlans As System.Windows.Forms.Button
    Friend WithEvents btnCancelPlans As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pSubPlans As System.Windows.Forms.Panel
    Friend WithEvents lblDesiredOutput As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dgPlans As System.Windows.Forms.DataGrid
    Friend WithEvents lblPossibleDirections As System.Windows.Forms.Label
    Friend WithEvents pResults As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnBackResults As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents rtbAnswer As System.Windows.Forms.RichTextBox
    Friend WithEvents lblResultsInfo As System.Windows.Forms.Label
    Friend WithEvents lblLike As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCancelConfiguration As System.Windows.Forms.Button
    Friend WithEvents btnCancelResults As System.Windows.Forms.Button
    Friend WithEvents nudChoiceD As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudChoiceC As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudChoiceB As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbxDSPLLPlansSelect As System.Windows.Forms.GroupBox
    Friend WithEvents rbPlanD As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlanC As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlanB As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlanA As System.Windows.Forms.RadioButton
    Friend WithEvents nudChoiceA As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents nudMaxN1Count As System.Windows.Forms.NumericUpDown
    Friend WithEvents useFreqBinning As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label17 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrequencyPlannerSi537x))
        Me.pConfiguration = New System.Windows.Forms.Panel
        Me.btnBackConfiguration = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnCancelConfiguration = New System.Windows.Forms.Button
        Me.btnNextConfiguration = New System.Windows.Forms.Button
        Me.pSubConfiguration = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblXaXbFreq = New System.Windows.Forms.Label
        Me.cbxXaXbFreqRange = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbxForceInexact = New System.Windows.Forms.CheckBox
        Me.lblCountOutput = New System.Windows.Forms.Label
        Me.lblCountInput = New System.Windows.Forms.Label
        Me.nudCountInput = New System.Windows.Forms.NumericUpDown
        Me.nudCountOutput = New System.Windows.Forms.NumericUpDown
        Me.pDSPLLSelection = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnCancelSelection = New System.Windows.Forms.Button
        Me.btnNextSelection = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbD = New System.Windows.Forms.RadioButton
        Me.rbC = New System.Windows.Forms.RadioButton
        Me.rbB = New System.Windows.Forms.RadioButton
        Me.rbA = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbxD = New System.Windows.Forms.CheckBox
        Me.cbxC = New System.Windows.Forms.CheckBox
        Me.cbxB = New System.Windows.Forms.CheckBox
        Me.cbxA = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pNCLS = New System.Windows.Forms.Panel
        Me.btnBackNCLS = New System.Windows.Forms.Button
        Me.pSubNCLS = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnNextNCLS = New System.Windows.Forms.Button
        Me.btnCancelNCLS = New System.Windows.Forms.Button
        Me.lblNC2LS = New System.Windows.Forms.Label
        Me.pN3 = New System.Windows.Forms.Panel
        Me.btnBackN3 = New System.Windows.Forms.Button
        Me.btnNextN3 = New System.Windows.Forms.Button
        Me.btnCancelN3 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.pSubN32 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.pSearchRefinements = New System.Windows.Forms.Panel
        Me.btnBackSearch = New System.Windows.Forms.Button
        Me.btnNextSearch = New System.Windows.Forms.Button
        Me.btnCancelSearch = New System.Windows.Forms.Button
        Me.lblSearchParams = New System.Windows.Forms.Label
        Me.pSubSearch = New System.Windows.Forms.Panel
        Me.useFreqBinning = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.nudMaxN1Count = New System.Windows.Forms.NumericUpDown
        Me.cbxEnableUniqueFosc = New System.Windows.Forms.CheckBox
        Me.cbxEnableFreeRunMode = New System.Windows.Forms.CheckBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.nudMaximumError = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.nudMinimumF3 = New System.Windows.Forms.NumericUpDown
        Me.lblSearchDirections = New System.Windows.Forms.Label
        Me.pPossibleFrequencyPlans = New System.Windows.Forms.Panel
        Me.btnBackPlans = New System.Windows.Forms.Button
        Me.btnNextPlans = New System.Windows.Forms.Button
        Me.btnCancelPlans = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.pSubPlans = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.nudChoiceD = New System.Windows.Forms.NumericUpDown
        Me.nudChoiceC = New System.Windows.Forms.NumericUpDown
        Me.nudChoiceB = New System.Windows.Forms.NumericUpDown
        Me.gbxDSPLLPlansSelect = New System.Windows.Forms.GroupBox
        Me.rbPlanD = New System.Windows.Forms.RadioButton
        Me.rbPlanC = New System.Windows.Forms.RadioButton
        Me.rbPlanB = New System.Windows.Forms.RadioButton
        Me.rbPlanA = New System.Windows.Forms.RadioButton
        Me.nudChoiceA = New System.Windows.Forms.NumericUpDown
        Me.lblDesiredOutput = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.dgPlans = New System.Windows.Forms.DataGrid
        Me.lblPossibleDirections = New System.Windows.Forms.Label
        Me.pResults = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnBackResults = New System.Windows.Forms.Button
        Me.btnCancelResults = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.rtbAnswer = New System.Windows.Forms.RichTextBox
        Me.lblResultsInfo = New System.Windows.Forms.Label
        Me.lblLike = New System.Windows.Forms.Label
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.ctlNCLSD = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlNCLSC = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlNCLSB = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlNCLSA = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlN3A = New PrecisionClockMgr.ctlN3WithMath
        Me.ctlN3B = New PrecisionClockMgr.ctlN3WithMath
        Me.ctlN3C = New PrecisionClockMgr.ctlN3WithMath
        Me.ctlN3D = New PrecisionClockMgr.ctlN3WithMath
        Me.ctlFreqs = New PrecisionClockMgr.cltRatioWithReduce
        Me.pConfiguration.SuspendLayout()
        Me.pSubConfiguration.SuspendLayout()
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDSPLLSelection.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pNCLS.SuspendLayout()
        Me.pSubNCLS.SuspendLayout()
        Me.pN3.SuspendLayout()
        Me.pSubN32.SuspendLayout()
        Me.pSearchRefinements.SuspendLayout()
        Me.pSubSearch.SuspendLayout()
        CType(Me.nudMaxN1Count, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPossibleFrequencyPlans.SuspendLayout()
        Me.pSubPlans.SuspendLayout()
        CType(Me.nudChoiceD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChoiceC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChoiceB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDSPLLPlansSelect.SuspendLayout()
        CType(Me.nudChoiceA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'pConfiguration
        '
        Me.pConfiguration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pConfiguration.Controls.Add(Me.btnBackConfiguration)
        Me.pConfiguration.Controls.Add(Me.Label3)
        Me.pConfiguration.Controls.Add(Me.btnCancelConfiguration)
        Me.pConfiguration.Controls.Add(Me.btnNextConfiguration)
        Me.pConfiguration.Controls.Add(Me.pSubConfiguration)
        Me.pConfiguration.Location = New System.Drawing.Point(8, 8)
        Me.pConfiguration.Name = "pConfiguration"
        Me.pConfiguration.Size = New System.Drawing.Size(488, 672)
        Me.pConfiguration.TabIndex = 2
        '
        'btnBackConfiguration
        '
        Me.btnBackConfiguration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackConfiguration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackConfiguration.Location = New System.Drawing.Point(168, 640)
        Me.btnBackConfiguration.Name = "btnBackConfiguration"
        Me.btnBackConfiguration.Size = New System.Drawing.Size(88, 23)
        Me.btnBackConfiguration.TabIndex = 24
        Me.btnBackConfiguration.Text = "< Back"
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
        'btnCancelConfiguration
        '
        Me.btnCancelConfiguration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelConfiguration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelConfiguration.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelConfiguration.Name = "btnCancelConfiguration"
        Me.btnCancelConfiguration.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelConfiguration.TabIndex = 5
        Me.btnCancelConfiguration.Text = "Cancel"
        '
        'btnNextConfiguration
        '
        Me.btnNextConfiguration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextConfiguration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextConfiguration.Location = New System.Drawing.Point(264, 640)
        Me.btnNextConfiguration.Name = "btnNextConfiguration"
        Me.btnNextConfiguration.Size = New System.Drawing.Size(88, 23)
        Me.btnNextConfiguration.TabIndex = 4
        Me.btnNextConfiguration.Text = "Next >"
        '
        'pSubConfiguration
        '
        Me.pSubConfiguration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubConfiguration.AutoScroll = True
        Me.pSubConfiguration.Controls.Add(Me.Label17)
        Me.pSubConfiguration.Controls.Add(Me.lblXaXbFreq)
        Me.pSubConfiguration.Controls.Add(Me.cbxXaXbFreqRange)
        Me.pSubConfiguration.Controls.Add(Me.Label11)
        Me.pSubConfiguration.Controls.Add(Me.ctlFreqs)
        Me.pSubConfiguration.Controls.Add(Me.cbxForceInexact)
        Me.pSubConfiguration.Controls.Add(Me.lblCountOutput)
        Me.pSubConfiguration.Controls.Add(Me.lblCountInput)
        Me.pSubConfiguration.Controls.Add(Me.nudCountInput)
        Me.pSubConfiguration.Controls.Add(Me.nudCountOutput)
        Me.pSubConfiguration.Location = New System.Drawing.Point(8, 40)
        Me.pSubConfiguration.Name = "pSubConfiguration"
        Me.pSubConfiguration.Size = New System.Drawing.Size(456, 592)
        Me.pSubConfiguration.TabIndex = 23
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(152, 504)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(304, 88)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Note: Please wait a few moments after clicking Next for the calculation to complete. It is trying to find the best answer."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblXaXbFreq
        '
        Me.lblXaXbFreq.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXaXbFreq.Location = New System.Drawing.Point(16, 376)
        Me.lblXaXbFreq.Name = "lblXaXbFreq"
        Me.lblXaXbFreq.Size = New System.Drawing.Size(320, 32)
        Me.lblXaXbFreq.TabIndex = 30
        Me.lblXaXbFreq.Text = "Specify the oscillator frequency (RATE_REG)."
        Me.lblXaXbFreq.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbxXaXbFreqRange
        '
        Me.cbxXaXbFreqRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxXaXbFreqRange.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxXaXbFreqRange.Location = New System.Drawing.Point(16, 408)
        Me.cbxXaXbFreqRange.Name = "cbxXaXbFreqRange"
        Me.cbxXaXbFreqRange.Size = New System.Drawing.Size(264, 24)
        Me.cbxXaXbFreqRange.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(432, 104)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbxForceInexact
        '
        Me.cbxForceInexact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxForceInexact.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxForceInexact.Location = New System.Drawing.Point(16, 448)
        Me.cbxForceInexact.Name = "cbxForceInexact"
        Me.cbxForceInexact.Size = New System.Drawing.Size(408, 56)
        Me.cbxForceInexact.TabIndex = 22
        Me.cbxForceInexact.Text = "Use Advanced Mode"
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
        'pDSPLLSelection
        '
        Me.pDSPLLSelection.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pDSPLLSelection.Controls.Add(Me.Label14)
        Me.pDSPLLSelection.Controls.Add(Me.btnCancelSelection)
        Me.pDSPLLSelection.Controls.Add(Me.btnNextSelection)
        Me.pDSPLLSelection.Controls.Add(Me.GroupBox3)
        Me.pDSPLLSelection.Controls.Add(Me.GroupBox2)
        Me.pDSPLLSelection.Controls.Add(Me.Label1)
        Me.pDSPLLSelection.Location = New System.Drawing.Point(8, 8)
        Me.pDSPLLSelection.Name = "pDSPLLSelection"
        Me.pDSPLLSelection.Size = New System.Drawing.Size(488, 672)
        Me.pDSPLLSelection.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(120, 552)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(352, 72)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Note: To enter different frequency plans into different DSPLLs, run multiple passes of this wizard by selecting the menu option Options > EnterNewFrequencyPlan."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnCancelSelection
        '
        Me.btnCancelSelection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelSelection.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelSelection.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelSelection.Name = "btnCancelSelection"
        Me.btnCancelSelection.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelSelection.TabIndex = 30
        Me.btnCancelSelection.Text = "Cancel"
        '
        'btnNextSelection
        '
        Me.btnNextSelection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextSelection.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextSelection.Location = New System.Drawing.Point(264, 640)
        Me.btnNextSelection.Name = "btnNextSelection"
        Me.btnNextSelection.Size = New System.Drawing.Size(88, 23)
        Me.btnNextSelection.TabIndex = 29
        Me.btnNextSelection.Text = "Next >"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbD)
        Me.GroupBox3.Controls.Add(Me.rbC)
        Me.GroupBox3.Controls.Add(Me.rbB)
        Me.GroupBox3.Controls.Add(Me.rbA)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(32, 240)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(312, 136)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Select which DSPLL to use first"
        '
        'rbD
        '
        Me.rbD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbD.Location = New System.Drawing.Point(56, 104)
        Me.rbD.Name = "rbD"
        Me.rbD.Size = New System.Drawing.Size(104, 24)
        Me.rbD.TabIndex = 3
        Me.rbD.Text = "DSPLL D"
        '
        'rbC
        '
        Me.rbC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbC.Location = New System.Drawing.Point(56, 80)
        Me.rbC.Name = "rbC"
        Me.rbC.Size = New System.Drawing.Size(104, 24)
        Me.rbC.TabIndex = 2
        Me.rbC.Text = "DSPLL C"
        '
        'rbB
        '
        Me.rbB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbB.Location = New System.Drawing.Point(56, 56)
        Me.rbB.Name = "rbB"
        Me.rbB.Size = New System.Drawing.Size(104, 24)
        Me.rbB.TabIndex = 1
        Me.rbB.Text = "DSPLL B"
        '
        'rbA
        '
        Me.rbA.Checked = True
        Me.rbA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA.Location = New System.Drawing.Point(56, 32)
        Me.rbA.Name = "rbA"
        Me.rbA.Size = New System.Drawing.Size(104, 24)
        Me.rbA.TabIndex = 0
        Me.rbA.TabStop = True
        Me.rbA.Text = "DSPLL A"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxD)
        Me.GroupBox2.Controls.Add(Me.cbxC)
        Me.GroupBox2.Controls.Add(Me.cbxB)
        Me.GroupBox2.Controls.Add(Me.cbxA)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(32, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 136)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select which DSPLL to apply this frequency plan to"
        '
        'cbxD
        '
        Me.cbxD.Checked = True
        Me.cbxD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxD.Location = New System.Drawing.Point(56, 104)
        Me.cbxD.Name = "cbxD"
        Me.cbxD.Size = New System.Drawing.Size(104, 24)
        Me.cbxD.TabIndex = 3
        Me.cbxD.Text = "DSPLL D"
        '
        'cbxC
        '
        Me.cbxC.Checked = True
        Me.cbxC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxC.Location = New System.Drawing.Point(56, 80)
        Me.cbxC.Name = "cbxC"
        Me.cbxC.Size = New System.Drawing.Size(104, 24)
        Me.cbxC.TabIndex = 2
        Me.cbxC.Text = "DSPLL C"
        '
        'cbxB
        '
        Me.cbxB.Checked = True
        Me.cbxB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxB.Location = New System.Drawing.Point(56, 56)
        Me.cbxB.Name = "cbxB"
        Me.cbxB.Size = New System.Drawing.Size(104, 24)
        Me.cbxB.TabIndex = 1
        Me.cbxB.Text = "DSPLL B"
        '
        'cbxA
        '
        Me.cbxA.Checked = True
        Me.cbxA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxA.Location = New System.Drawing.Point(56, 32)
        Me.cbxA.Name = "cbxA"
        Me.cbxA.Size = New System.Drawing.Size(104, 24)
        Me.cbxA.TabIndex = 0
        Me.cbxA.Text = "DSPLL A"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 32)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "DSPLL Selection"
        '
        'pNCLS
        '
        Me.pNCLS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pNCLS.Controls.Add(Me.btnBackNCLS)
        Me.pNCLS.Controls.Add(Me.pSubNCLS)
        Me.pNCLS.Controls.Add(Me.btnNextNCLS)
        Me.pNCLS.Controls.Add(Me.btnCancelNCLS)
        Me.pNCLS.Controls.Add(Me.lblNC2LS)
        Me.pNCLS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pNCLS.Location = New System.Drawing.Point(8, 8)
        Me.pNCLS.Name = "pNCLS"
        Me.pNCLS.Size = New System.Drawing.Size(488, 672)
        Me.pNCLS.TabIndex = 9
        '
        'btnBackNCLS
        '
        Me.btnBackNCLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackNCLS.Location = New System.Drawing.Point(168, 640)
        Me.btnBackNCLS.Name = "btnBackNCLS"
        Me.btnBackNCLS.Size = New System.Drawing.Size(88, 23)
        Me.btnBackNCLS.TabIndex = 4
        Me.btnBackNCLS.Text = "< Back"
        '
        'pSubNCLS
        '
        Me.pSubNCLS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubNCLS.AutoScroll = True
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSD)
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSC)
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSB)
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSA)
        Me.pSubNCLS.Controls.Add(Me.Label2)
        Me.pSubNCLS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pSubNCLS.Location = New System.Drawing.Point(8, 40)
        Me.pSubNCLS.Name = "pSubNCLS"
        Me.pSubNCLS.Size = New System.Drawing.Size(464, 584)
        Me.pSubNCLS.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(448, 40)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Change the NC2_LS for each DSPLL to configure the CKOUT2 frequency."
        '
        'btnNextNCLS
        '
        Me.btnNextNCLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextNCLS.Location = New System.Drawing.Point(264, 640)
        Me.btnNextNCLS.Name = "btnNextNCLS"
        Me.btnNextNCLS.Size = New System.Drawing.Size(88, 23)
        Me.btnNextNCLS.TabIndex = 3
        Me.btnNextNCLS.Text = "Next >"
        '
        'btnCancelNCLS
        '
        Me.btnCancelNCLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelNCLS.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelNCLS.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelNCLS.Name = "btnCancelNCLS"
        Me.btnCancelNCLS.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelNCLS.TabIndex = 5
        Me.btnCancelNCLS.Text = "Cancel"
        '
        'lblNC2LS
        '
        Me.lblNC2LS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNC2LS.Location = New System.Drawing.Point(0, 0)
        Me.lblNC2LS.Name = "lblNC2LS"
        Me.lblNC2LS.Size = New System.Drawing.Size(288, 24)
        Me.lblNC2LS.TabIndex = 25
        Me.lblNC2LS.Text = "Output Frequencies"
        '
        'pN3
        '
        Me.pN3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pN3.Controls.Add(Me.btnBackN3)
        Me.pN3.Controls.Add(Me.btnNextN3)
        Me.pN3.Controls.Add(Me.btnCancelN3)
        Me.pN3.Controls.Add(Me.Label20)
        Me.pN3.Controls.Add(Me.pSubN32)
        Me.pN3.Location = New System.Drawing.Point(8, 8)
        Me.pN3.Name = "pN3"
        Me.pN3.Size = New System.Drawing.Size(488, 672)
        Me.pN3.TabIndex = 10
        '
        'btnBackN3
        '
        Me.btnBackN3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackN3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackN3.Location = New System.Drawing.Point(168, 640)
        Me.btnBackN3.Name = "btnBackN3"
        Me.btnBackN3.Size = New System.Drawing.Size(88, 23)
        Me.btnBackN3.TabIndex = 4
        Me.btnBackN3.Text = "< Back"
        '
        'btnNextN3
        '
        Me.btnNextN3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextN3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextN3.Location = New System.Drawing.Point(264, 640)
        Me.btnNextN3.Name = "btnNextN3"
        Me.btnNextN3.Size = New System.Drawing.Size(88, 23)
        Me.btnNextN3.TabIndex = 3
        Me.btnNextN3.Text = "Next >"
        '
        'btnCancelN3
        '
        Me.btnCancelN3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.Label20.Text = "Input Frequencies"
        '
        'pSubN32
        '
        Me.pSubN32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubN32.AutoScroll = True
        Me.pSubN32.Controls.Add(Me.Label4)
        Me.pSubN32.Controls.Add(Me.ctlN3A)
        Me.pSubN32.Controls.Add(Me.ctlN3B)
        Me.pSubN32.Controls.Add(Me.ctlN3C)
        Me.pSubN32.Controls.Add(Me.ctlN3D)
        Me.pSubN32.Location = New System.Drawing.Point(8, 40)
        Me.pSubN32.Name = "pSubN32"
        Me.pSubN32.Size = New System.Drawing.Size(464, 584)
        Me.pSubN32.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(440, 32)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Configure the input frequencies for the desired DSPLLs by changing N32."
        '
        'pSearchRefinements
        '
        Me.pSearchRefinements.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSearchRefinements.Controls.Add(Me.btnBackSearch)
        Me.pSearchRefinements.Controls.Add(Me.btnNextSearch)
        Me.pSearchRefinements.Controls.Add(Me.btnCancelSearch)
        Me.pSearchRefinements.Controls.Add(Me.lblSearchParams)
        Me.pSearchRefinements.Controls.Add(Me.pSubSearch)
        Me.pSearchRefinements.Location = New System.Drawing.Point(8, 8)
        Me.pSearchRefinements.Name = "pSearchRefinements"
        Me.pSearchRefinements.Size = New System.Drawing.Size(488, 672)
        Me.pSearchRefinements.TabIndex = 11
        '
        'btnBackSearch
        '
        Me.btnBackSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackSearch.Location = New System.Drawing.Point(168, 640)
        Me.btnBackSearch.Name = "btnBackSearch"
        Me.btnBackSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnBackSearch.TabIndex = 4
        Me.btnBackSearch.Text = "< Back"
        '
        'btnNextSearch
        '
        Me.btnNextSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextSearch.Location = New System.Drawing.Point(264, 640)
        Me.btnNextSearch.Name = "btnNextSearch"
        Me.btnNextSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnNextSearch.TabIndex = 3
        Me.btnNextSearch.Text = "Next >"
        '
        'btnCancelSearch
        '
        Me.btnCancelSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelSearch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelSearch.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelSearch.Name = "btnCancelSearch"
        Me.btnCancelSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelSearch.TabIndex = 5
        Me.btnCancelSearch.Text = "Cancel"
        '
        'lblSearchParams
        '
        Me.lblSearchParams.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchParams.Location = New System.Drawing.Point(0, 0)
        Me.lblSearchParams.Name = "lblSearchParams"
        Me.lblSearchParams.Size = New System.Drawing.Size(288, 24)
        Me.lblSearchParams.TabIndex = 25
        Me.lblSearchParams.Text = "Search Parameters"
        '
        'pSubSearch
        '
        Me.pSubSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubSearch.AutoScroll = True
        Me.pSubSearch.Controls.Add(Me.useFreqBinning)
        Me.pSubSearch.Controls.Add(Me.Label16)
        Me.pSubSearch.Controls.Add(Me.nudMaxN1Count)
        Me.pSubSearch.Controls.Add(Me.cbxEnableUniqueFosc)
        Me.pSubSearch.Controls.Add(Me.cbxEnableFreeRunMode)
        Me.pSubSearch.Controls.Add(Me.lblNote)
        Me.pSubSearch.Controls.Add(Me.Label15)
        Me.pSubSearch.Controls.Add(Me.nudMaximumError)
        Me.pSubSearch.Controls.Add(Me.Label12)
        Me.pSubSearch.Controls.Add(Me.nudMinimumF3)
        Me.pSubSearch.Controls.Add(Me.lblSearchDirections)
        Me.pSubSearch.Location = New System.Drawing.Point(8, 40)
        Me.pSubSearch.Name = "pSubSearch"
        Me.pSubSearch.Size = New System.Drawing.Size(464, 584)
        Me.pSubSearch.TabIndex = 39
        '
        'useFreqBinning
        '
        Me.useFreqBinning.AutoSize = True
        Me.useFreqBinning.Checked = True
        Me.useFreqBinning.CheckState = System.Windows.Forms.CheckState.Checked
        Me.useFreqBinning.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.useFreqBinning.Location = New System.Drawing.Point(32, 474)
        Me.useFreqBinning.Name = "useFreqBinning"
        Me.useFreqBinning.Size = New System.Drawing.Size(233, 20)
        Me.useFreqBinning.TabIndex = 13
        Me.useFreqBinning.Text = "Enable Automatic VCO Management"
        Me.useFreqBinning.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(32, 207)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(424, 48)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "What is the maximum of N1 values to use in the search? Note this might not be reached if there are not enough solutions."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudMaxN1Count
        '
        Me.nudMaxN1Count.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMaxN1Count.Location = New System.Drawing.Point(80, 255)
        Me.nudMaxN1Count.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nudMaxN1Count.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudMaxN1Count.Name = "nudMaxN1Count"
        Me.nudMaxN1Count.Size = New System.Drawing.Size(120, 23)
        Me.nudMaxN1Count.TabIndex = 11
        Me.nudMaxN1Count.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMaxN1Count.ThousandsSeparator = True
        Me.nudMaxN1Count.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'cbxEnableUniqueFosc
        '
        Me.cbxEnableUniqueFosc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxEnableUniqueFosc.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxEnableUniqueFosc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxEnableUniqueFosc.Location = New System.Drawing.Point(32, 405)
        Me.cbxEnableUniqueFosc.Name = "cbxEnableUniqueFosc"
        Me.cbxEnableUniqueFosc.Size = New System.Drawing.Size(408, 56)
        Me.cbxEnableUniqueFosc.TabIndex = 10
        Me.cbxEnableUniqueFosc.Text = "Enable the search for plans with unique fosc values. If checked this will remove redundant plans with the same fosc values, regardless of the actual divider values."
        '
        'cbxEnableFreeRunMode
        '
        Me.cbxEnableFreeRunMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxEnableFreeRunMode.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbxEnableFreeRunMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxEnableFreeRunMode.Location = New System.Drawing.Point(32, 303)
        Me.cbxEnableFreeRunMode.Name = "cbxEnableFreeRunMode"
        Me.cbxEnableFreeRunMode.Size = New System.Drawing.Size(392, 89)
        Me.cbxEnableFreeRunMode.TabIndex = 9
        Me.cbxEnableFreeRunMode.Text = resources.GetString("cbxEnableFreeRunMode.Text")
        Me.cbxEnableFreeRunMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblNote
        '
        Me.lblNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(160, 496)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(304, 88)
        Me.lblNote.TabIndex = 8
        Me.lblNote.Text = "Note: Please wait a few moments after clicking Next for the calculation to complete. If the output frequency is low in value, this calculation may take many minutes."
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(32, 119)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(424, 56)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "What is the maximum error (ppm) between the desired CKOUT1 frequency and the calculated CKOUT1 frequency to use in the search?"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudMaximumError
        '
        Me.nudMaximumError.DecimalPlaces = 8
        Me.nudMaximumError.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMaximumError.Location = New System.Drawing.Point(80, 175)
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
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(424, 31)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "What is the minimum f3 (kHz) frequency value to use in the search?"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudMinimumF3
        '
        Me.nudMinimumF3.DecimalPlaces = 3
        Me.nudMinimumF3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMinimumF3.Location = New System.Drawing.Point(80, 95)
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
        Me.lblSearchDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSearchDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchDirections.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblSearchDirections.Location = New System.Drawing.Point(8, 8)
        Me.lblSearchDirections.Name = "lblSearchDirections"
        Me.lblSearchDirections.Size = New System.Drawing.Size(440, 69)
        Me.lblSearchDirections.TabIndex = 3
        Me.lblSearchDirections.Text = "Enter the search refinements for the advanced mode frequency planning. "
        '
        'pPossibleFrequencyPlans
        '
        Me.pPossibleFrequencyPlans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pPossibleFrequencyPlans.AutoScroll = True
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnBackPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnNextPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnCancelPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.Label10)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.pSubPlans)
        Me.pPossibleFrequencyPlans.Location = New System.Drawing.Point(8, 8)
        Me.pPossibleFrequencyPlans.Name = "pPossibleFrequencyPlans"
        Me.pPossibleFrequencyPlans.Size = New System.Drawing.Size(488, 672)
        Me.pPossibleFrequencyPlans.TabIndex = 12
        '
        'btnBackPlans
        '
        Me.btnBackPlans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackPlans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackPlans.Location = New System.Drawing.Point(168, 640)
        Me.btnBackPlans.Name = "btnBackPlans"
        Me.btnBackPlans.Size = New System.Drawing.Size(88, 23)
        Me.btnBackPlans.TabIndex = 4
        Me.btnBackPlans.Text = "< Back"
        '
        'btnNextPlans
        '
        Me.btnNextPlans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextPlans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextPlans.Location = New System.Drawing.Point(264, 640)
        Me.btnNextPlans.Name = "btnNextPlans"
        Me.btnNextPlans.Size = New System.Drawing.Size(88, 23)
        Me.btnNextPlans.TabIndex = 3
        Me.btnNextPlans.Text = "Next >"
        '
        'btnCancelPlans
        '
        Me.btnCancelPlans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        'pSubPlans
        '
        Me.pSubPlans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubPlans.AutoScroll = True
        Me.pSubPlans.Controls.Add(Me.Label9)
        Me.pSubPlans.Controls.Add(Me.Label8)
        Me.pSubPlans.Controls.Add(Me.Label7)
        Me.pSubPlans.Controls.Add(Me.Label5)
        Me.pSubPlans.Controls.Add(Me.Label13)
        Me.pSubPlans.Controls.Add(Me.nudChoiceD)
        Me.pSubPlans.Controls.Add(Me.nudChoiceC)
        Me.pSubPlans.Controls.Add(Me.nudChoiceB)
        Me.pSubPlans.Controls.Add(Me.gbxDSPLLPlansSelect)
        Me.pSubPlans.Controls.Add(Me.nudChoiceA)
        Me.pSubPlans.Controls.Add(Me.lblDesiredOutput)
        Me.pSubPlans.Controls.Add(Me.btnSave)
        Me.pSubPlans.Controls.Add(Me.dgPlans)
        Me.pSubPlans.Controls.Add(Me.lblPossibleDirections)
        Me.pSubPlans.Location = New System.Drawing.Point(8, 40)
        Me.pSubPlans.Name = "pSubPlans"
        Me.pSubPlans.Size = New System.Drawing.Size(464, 584)
        Me.pSubPlans.TabIndex = 39
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(240, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 24)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "D"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(240, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 24)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "C"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(240, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 24)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "B"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(240, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 24)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "A"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(264, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 32)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Frequency Plan Number"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'nudChoiceD
        '
        Me.nudChoiceD.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceD.Location = New System.Drawing.Point(280, 176)
        Me.nudChoiceD.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceD.Name = "nudChoiceD"
        Me.nudChoiceD.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceD.TabIndex = 20
        Me.nudChoiceD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoiceD.ThousandsSeparator = True
        Me.nudChoiceD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudChoiceC
        '
        Me.nudChoiceC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceC.Location = New System.Drawing.Point(280, 152)
        Me.nudChoiceC.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceC.Name = "nudChoiceC"
        Me.nudChoiceC.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceC.TabIndex = 19
        Me.nudChoiceC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoiceC.ThousandsSeparator = True
        Me.nudChoiceC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudChoiceB
        '
        Me.nudChoiceB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceB.Location = New System.Drawing.Point(280, 128)
        Me.nudChoiceB.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceB.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceB.Name = "nudChoiceB"
        Me.nudChoiceB.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceB.TabIndex = 18
        Me.nudChoiceB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoiceB.ThousandsSeparator = True
        Me.nudChoiceB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gbxDSPLLPlansSelect
        '
        Me.gbxDSPLLPlansSelect.Controls.Add(Me.rbPlanD)
        Me.gbxDSPLLPlansSelect.Controls.Add(Me.rbPlanC)
        Me.gbxDSPLLPlansSelect.Controls.Add(Me.rbPlanB)
        Me.gbxDSPLLPlansSelect.Controls.Add(Me.rbPlanA)
        Me.gbxDSPLLPlansSelect.Location = New System.Drawing.Point(56, 104)
        Me.gbxDSPLLPlansSelect.Name = "gbxDSPLLPlansSelect"
        Me.gbxDSPLLPlansSelect.Size = New System.Drawing.Size(160, 88)
        Me.gbxDSPLLPlansSelect.TabIndex = 17
        Me.gbxDSPLLPlansSelect.TabStop = False
        '
        'rbPlanD
        '
        Me.rbPlanD.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPlanD.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPlanD.Location = New System.Drawing.Point(8, 48)
        Me.rbPlanD.Name = "rbPlanD"
        Me.rbPlanD.Size = New System.Drawing.Size(72, 32)
        Me.rbPlanD.TabIndex = 3
        Me.rbPlanD.Text = "DSPLL D"
        Me.rbPlanD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbPlanC
        '
        Me.rbPlanC.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPlanC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPlanC.Location = New System.Drawing.Point(80, 48)
        Me.rbPlanC.Name = "rbPlanC"
        Me.rbPlanC.Size = New System.Drawing.Size(72, 32)
        Me.rbPlanC.TabIndex = 2
        Me.rbPlanC.Text = "DSPLL C"
        Me.rbPlanC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbPlanB
        '
        Me.rbPlanB.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPlanB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPlanB.Location = New System.Drawing.Point(80, 16)
        Me.rbPlanB.Name = "rbPlanB"
        Me.rbPlanB.Size = New System.Drawing.Size(72, 32)
        Me.rbPlanB.TabIndex = 1
        Me.rbPlanB.Text = "DSPLL B"
        Me.rbPlanB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbPlanA
        '
        Me.rbPlanA.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPlanA.Checked = True
        Me.rbPlanA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPlanA.Location = New System.Drawing.Point(8, 16)
        Me.rbPlanA.Name = "rbPlanA"
        Me.rbPlanA.Size = New System.Drawing.Size(72, 32)
        Me.rbPlanA.TabIndex = 0
        Me.rbPlanA.TabStop = True
        Me.rbPlanA.Text = "DSPLL A"
        Me.rbPlanA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudChoiceA
        '
        Me.nudChoiceA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceA.Location = New System.Drawing.Point(280, 104)
        Me.nudChoiceA.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceA.Name = "nudChoiceA"
        Me.nudChoiceA.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceA.TabIndex = 15
        Me.nudChoiceA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoiceA.ThousandsSeparator = True
        Me.nudChoiceA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDesiredOutput
        '
        Me.lblDesiredOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesiredOutput.Location = New System.Drawing.Point(8, 216)
        Me.lblDesiredOutput.Name = "lblDesiredOutput"
        Me.lblDesiredOutput.Size = New System.Drawing.Size(336, 24)
        Me.lblDesiredOutput.TabIndex = 9
        Me.lblDesiredOutput.Text = "Desired Output Frequency:  "
        Me.lblDesiredOutput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(344, 528)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save to CSV File..."
        '
        'dgPlans
        '
        Me.dgPlans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPlans.CaptionFont = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPlans.CaptionVisible = False
        Me.dgPlans.DataMember = ""
        Me.dgPlans.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPlans.HeaderFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPlans.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgPlans.Location = New System.Drawing.Point(8, 240)
        Me.dgPlans.Name = "dgPlans"
        Me.dgPlans.PreferredColumnWidth = 150
        Me.dgPlans.ReadOnly = True
        Me.dgPlans.RowHeaderWidth = 15
        Me.dgPlans.Size = New System.Drawing.Size(448, 288)
        Me.dgPlans.TabIndex = 4
        '
        'lblPossibleDirections
        '
        Me.lblPossibleDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPossibleDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossibleDirections.Location = New System.Drawing.Point(8, 0)
        Me.lblPossibleDirections.Name = "lblPossibleDirections"
        Me.lblPossibleDirections.Size = New System.Drawing.Size(448, 64)
        Me.lblPossibleDirections.TabIndex = 3
        Me.lblPossibleDirections.Text = "Here are the possible solutions, sorted with the smallest error between the desired output clock frequency and the calculated output clock frequency first."
        '
        'pResults
        '
        Me.pResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pResults.Controls.Add(Me.Label6)
        Me.pResults.Controls.Add(Me.btnBackResults)
        Me.pResults.Controls.Add(Me.btnCancelResults)
        Me.pResults.Controls.Add(Me.btnOk)
        Me.pResults.Controls.Add(Me.rtbAnswer)
        Me.pResults.Controls.Add(Me.lblResultsInfo)
        Me.pResults.Controls.Add(Me.lblLike)
        Me.pResults.Location = New System.Drawing.Point(8, 8)
        Me.pResults.Name = "pResults"
        Me.pResults.Size = New System.Drawing.Size(488, 672)
        Me.pResults.TabIndex = 13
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
        Me.btnBackResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackResults.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackResults.Location = New System.Drawing.Point(168, 640)
        Me.btnBackResults.Name = "btnBackResults"
        Me.btnBackResults.Size = New System.Drawing.Size(88, 23)
        Me.btnBackResults.TabIndex = 1
        Me.btnBackResults.Text = "< Back"
        '
        'btnCancelResults
        '
        Me.btnCancelResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelResults.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelResults.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelResults.Location = New System.Drawing.Point(392, 640)
        Me.btnCancelResults.Name = "btnCancelResults"
        Me.btnCancelResults.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelResults.TabIndex = 2
        Me.btnCancelResults.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(264, 640)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK >"
        '
        'rtbAnswer
        '
        Me.rtbAnswer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbAnswer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbAnswer.Location = New System.Drawing.Point(8, 64)
        Me.rtbAnswer.Name = "rtbAnswer"
        Me.rtbAnswer.ReadOnly = True
        Me.rtbAnswer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbAnswer.Size = New System.Drawing.Size(464, 480)
        Me.rtbAnswer.TabIndex = 2
        Me.rtbAnswer.Text = ""
        '
        'lblResultsInfo
        '
        Me.lblResultsInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblResultsInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultsInfo.Location = New System.Drawing.Point(8, 24)
        Me.lblResultsInfo.Name = "lblResultsInfo"
        Me.lblResultsInfo.Size = New System.Drawing.Size(464, 40)
        Me.lblResultsInfo.TabIndex = 1
        Me.lblResultsInfo.Text = "Frequency plan and PLL dividers are shown below."
        Me.lblResultsInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblLike
        '
        Me.lblLike.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLike.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLike.Location = New System.Drawing.Point(216, 600)
        Me.lblLike.Name = "lblLike"
        Me.lblLike.Size = New System.Drawing.Size(256, 32)
        Me.lblLike.TabIndex = 5
        Me.lblLike.Text = "Would you like to use these settings?"
        Me.lblLike.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "csv"
        Me.SaveFileDialog.Filter = """CSV files|*.csv|All files|*.*"""
        Me.SaveFileDialog.Title = "Save to CSV"
        '
        'ctlNCLSD
        '
        Me.ctlNCLSD.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.ctlNCLSD.EquationReadOnly = False
        Me.ctlNCLSD.EquationVisible = True
        Me.ctlNCLSD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlNCLSD.Location = New System.Drawing.Point(40, 424)
        Me.ctlNCLSD.LowSpeedDivider = 2
        Me.ctlNCLSD.Name = "ctlNCLSD"
        Me.ctlNCLSD.Si537xLetter = "D"
        Me.ctlNCLSD.Size = New System.Drawing.Size(360, 88)
        Me.ctlNCLSD.TabIndex = 3
        '
        'ctlNCLSC
        '
        Me.ctlNCLSC.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.ctlNCLSC.EquationReadOnly = False
        Me.ctlNCLSC.EquationVisible = True
        Me.ctlNCLSC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlNCLSC.Location = New System.Drawing.Point(40, 304)
        Me.ctlNCLSC.LowSpeedDivider = 2
        Me.ctlNCLSC.Name = "ctlNCLSC"
        Me.ctlNCLSC.Si537xLetter = "C"
        Me.ctlNCLSC.Size = New System.Drawing.Size(360, 88)
        Me.ctlNCLSC.TabIndex = 2
        '
        'ctlNCLSB
        '
        Me.ctlNCLSB.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.ctlNCLSB.EquationReadOnly = False
        Me.ctlNCLSB.EquationVisible = True
        Me.ctlNCLSB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlNCLSB.Location = New System.Drawing.Point(40, 184)
        Me.ctlNCLSB.LowSpeedDivider = 2
        Me.ctlNCLSB.Name = "ctlNCLSB"
        Me.ctlNCLSB.Si537xLetter = "B"
        Me.ctlNCLSB.Size = New System.Drawing.Size(360, 88)
        Me.ctlNCLSB.TabIndex = 1
        '
        'ctlNCLSA
        '
        Me.ctlNCLSA.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.ctlNCLSA.EquationReadOnly = False
        Me.ctlNCLSA.EquationVisible = True
        Me.ctlNCLSA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlNCLSA.Location = New System.Drawing.Point(40, 56)
        Me.ctlNCLSA.LowSpeedDivider = 2
        Me.ctlNCLSA.Name = "ctlNCLSA"
        Me.ctlNCLSA.Si537xLetter = "A"
        Me.ctlNCLSA.Size = New System.Drawing.Size(360, 88)
        Me.ctlNCLSA.TabIndex = 0
        '
        'ctlN3A
        '
        Me.ctlN3A.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.ctlN3A.EquationReadOnly = False
        Me.ctlN3A.EquationVisible = True
        Me.ctlN3A.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlN3A.Location = New System.Drawing.Point(8, 64)
        Me.ctlN3A.N3 = 1
        Me.ctlN3A.Name = "ctlN3A"
        Me.ctlN3A.Si537xLetter = "A"
        Me.ctlN3A.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3A.TabIndex = 0
        '
        'ctlN3B
        '
        Me.ctlN3B.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.ctlN3B.EquationReadOnly = False
        Me.ctlN3B.EquationVisible = True
        Me.ctlN3B.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlN3B.Location = New System.Drawing.Point(8, 160)
        Me.ctlN3B.N3 = 1
        Me.ctlN3B.Name = "ctlN3B"
        Me.ctlN3B.Si537xLetter = "B"
        Me.ctlN3B.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3B.TabIndex = 0
        '
        'ctlN3C
        '
        Me.ctlN3C.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.ctlN3C.EquationReadOnly = False
        Me.ctlN3C.EquationVisible = True
        Me.ctlN3C.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlN3C.Location = New System.Drawing.Point(8, 256)
        Me.ctlN3C.N3 = 1
        Me.ctlN3C.Name = "ctlN3C"
        Me.ctlN3C.Si537xLetter = "C"
        Me.ctlN3C.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3C.TabIndex = 0
        '
        'ctlN3D
        '
        Me.ctlN3D.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.ctlN3D.EquationReadOnly = False
        Me.ctlN3D.EquationVisible = True
        Me.ctlN3D.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlN3D.Location = New System.Drawing.Point(8, 352)
        Me.ctlN3D.N3 = 1
        Me.ctlN3D.Name = "ctlN3D"
        Me.ctlN3D.Si537xLetter = "D"
        Me.ctlN3D.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3D.TabIndex = 0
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
        'frmFrequencyPlannerSi537x
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 706)
        Me.Controls.Add(Me.pNCLS)
        Me.Controls.Add(Me.pResults)
        Me.Controls.Add(Me.pPossibleFrequencyPlans)
        Me.Controls.Add(Me.pSearchRefinements)
        Me.Controls.Add(Me.pN3)
        Me.Controls.Add(Me.pConfiguration)
        Me.Controls.Add(Me.pDSPLLSelection)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFrequencyPlannerSi537x"
        Me.Text = "frmFrequencyPlannerSi537x"
        Me.pConfiguration.ResumeLayout(False)
        Me.pSubConfiguration.ResumeLayout(False)
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDSPLLSelection.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pNCLS.ResumeLayout(False)
        Me.pSubNCLS.ResumeLayout(False)
        Me.pN3.ResumeLayout(False)
        Me.pSubN32.ResumeLayout(False)
        Me.pSearchRefinements.ResumeLayout(False)
        Me.pSubSearch.ResumeLayout(False)
        Me.pSubSearch.PerformLayout()
        CType(Me.nudMaxN1Count, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPossibleFrequencyPlans.ResumeLayout(False)
        Me.pSubPlans.ResumeLayout(False)
        CType(Me.nudChoiceD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChoiceC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChoiceB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDSPLLPlansSelect.ResumeLayout(False)
        CType(Me.nudChoiceA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pResults.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
