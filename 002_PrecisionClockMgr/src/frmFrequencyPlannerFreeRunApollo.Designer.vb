<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrequencyPlannerFreeRunApollo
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

    Friend WithEvents rtbAnswer As System.Windows.Forms.RichTextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents nudCountOutput As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCancel3 As System.Windows.Forms.Button
    Friend WithEvents btnCancel1 As System.Windows.Forms.Button
    Friend WithEvents pConfiguration As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnBackResults As System.Windows.Forms.Button
    Friend WithEvents pOutputSub As System.Windows.Forms.Panel
    Friend WithEvents pResults As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnBackOutputs As System.Windows.Forms.Button
    Friend WithEvents btnNextConfiguration As System.Windows.Forms.Button
    Friend WithEvents lblCountOutput As System.Windows.Forms.Label
    Friend WithEvents pPossibleFrequencyPlans As System.Windows.Forms.Panel
    Friend WithEvents btnBackPlans As System.Windows.Forms.Button
    Friend WithEvents btnNextPlans As System.Windows.Forms.Button
    Friend WithEvents btnCancelPlans As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dgPlans As System.Windows.Forms.DataGrid
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents nudMinimumF3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMaximumError As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnBackNCLS As System.Windows.Forms.Button
    Friend WithEvents btnNextNCLS As System.Windows.Forms.Button
    Friend WithEvents btnCancelNCLS As System.Windows.Forms.Button
    Friend WithEvents pNCLS As System.Windows.Forms.Panel
    Friend WithEvents pSearchRefinements As System.Windows.Forms.Panel
    Friend WithEvents btnBackSearch As System.Windows.Forms.Button
    Friend WithEvents btnNextSearch As System.Windows.Forms.Button
    Friend WithEvents btnCancelSearch As System.Windows.Forms.Button
    Friend WithEvents lblOutputClocksDirections As System.Windows.Forms.Label
    Friend WithEvents lblSearchDirections As System.Windows.Forms.Label
    Friend WithEvents lblPossibleDirections As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblDesiredOutput As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ctlFreqs As PrecisionClockMgr.cltRatioWithReduce
    Friend WithEvents cbxEnableUniqueFosc As System.Windows.Forms.CheckBox
    Friend WithEvents ctlNCLSA As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents ctlNCLSB As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents ctlN3A As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents ctlN3B As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents ctlN3C As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents ctlN3D As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents pSubN32 As System.Windows.Forms.Panel
    Friend WithEvents lblResultsInfo As System.Windows.Forms.Label
    Friend WithEvents lblLike As System.Windows.Forms.Label
    Friend WithEvents pSubConfiguration As System.Windows.Forms.Panel
    Friend WithEvents pSubPlans As System.Windows.Forms.Panel
    Friend WithEvents lblRowNumber As System.Windows.Forms.Label
    Friend WithEvents lblSearchParams As System.Windows.Forms.Label
    Friend WithEvents pSubSearch As System.Windows.Forms.Panel
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents pSubNCLS As System.Windows.Forms.Panel
    Friend WithEvents lblNC2LS As System.Windows.Forms.Label
    Friend WithEvents gbxXAXB As System.Windows.Forms.GroupBox
    Friend WithEvents cbxFreqRange As System.Windows.Forms.ComboBox
    Friend WithEvents nudXAXBFreq As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbXAXBRange As System.Windows.Forms.RadioButton
    Friend WithEvents rbXAXBFreq As System.Windows.Forms.RadioButton
    Friend WithEvents pDSPLLSelection As System.Windows.Forms.Panel
    Friend WithEvents btnCancelSelection As System.Windows.Forms.Button
    Friend WithEvents btnNextSelection As System.Windows.Forms.Button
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBackConfiguration As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbxDSPLLPlansSelect As System.Windows.Forms.GroupBox
    Friend WithEvents rbPlanA As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlanC As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlanD As System.Windows.Forms.RadioButton
    Friend WithEvents nudChoiceA As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudChoiceB As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudChoiceC As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudChoiceD As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbPlanB As System.Windows.Forms.RadioButton
    Friend WithEvents ctlNCLSD As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents ctlNCLSC As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents useFreqBinning As System.Windows.Forms.CheckBox
    Friend WithEvents cbxForceInexact As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrequencyPlannerFreeRunApollo))
        Me.btnCancel1 = New System.Windows.Forms.Button
        Me.btnNextConfiguration = New System.Windows.Forms.Button
        Me.lblCountOutput = New System.Windows.Forms.Label
        Me.nudCountOutput = New System.Windows.Forms.NumericUpDown
        Me.lblOutputClocksDirections = New System.Windows.Forms.Label
        Me.btnCancel3 = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.rtbAnswer = New System.Windows.Forms.RichTextBox
        Me.lblResultsInfo = New System.Windows.Forms.Label
        Me.lblLike = New System.Windows.Forms.Label
        Me.pConfiguration = New System.Windows.Forms.Panel
        Me.btnBackConfiguration = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.pSubConfiguration = New System.Windows.Forms.Panel
        Me.cbxForceInexact = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.gbxXAXB = New System.Windows.Forms.GroupBox
        Me.cbxFreqRange = New System.Windows.Forms.ComboBox
        Me.nudXAXBFreq = New System.Windows.Forms.NumericUpDown
        Me.rbXAXBRange = New System.Windows.Forms.RadioButton
        Me.rbXAXBFreq = New System.Windows.Forms.RadioButton
        Me.pResults = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnBackResults = New System.Windows.Forms.Button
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
        Me.nudChoiceD = New System.Windows.Forms.NumericUpDown
        Me.nudChoiceC = New System.Windows.Forms.NumericUpDown
        Me.nudChoiceB = New System.Windows.Forms.NumericUpDown
        Me.gbxDSPLLPlansSelect = New System.Windows.Forms.GroupBox
        Me.rbPlanD = New System.Windows.Forms.RadioButton
        Me.rbPlanC = New System.Windows.Forms.RadioButton
        Me.rbPlanB = New System.Windows.Forms.RadioButton
        Me.rbPlanA = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDesiredOutput = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.nudChoiceA = New System.Windows.Forms.NumericUpDown
        Me.lblPossibleDirections = New System.Windows.Forms.Label
        Me.dgPlans = New System.Windows.Forms.DataGrid
        Me.lblNote = New System.Windows.Forms.Label
        Me.lblRowNumber = New System.Windows.Forms.Label
        Me.pSearchRefinements = New System.Windows.Forms.Panel
        Me.btnBackSearch = New System.Windows.Forms.Button
        Me.btnNextSearch = New System.Windows.Forms.Button
        Me.btnCancelSearch = New System.Windows.Forms.Button
        Me.lblSearchParams = New System.Windows.Forms.Label
        Me.pSubSearch = New System.Windows.Forms.Panel
        Me.useFreqBinning = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.nudMaximumError = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.nudMinimumF3 = New System.Windows.Forms.NumericUpDown
        Me.lblSearchDirections = New System.Windows.Forms.Label
        Me.cbxEnableUniqueFosc = New System.Windows.Forms.CheckBox
        Me.pSubN32 = New System.Windows.Forms.Panel
        Me.btnBackNCLS = New System.Windows.Forms.Button
        Me.pSubNCLS = New System.Windows.Forms.Panel
        Me.btnNextNCLS = New System.Windows.Forms.Button
        Me.btnCancelNCLS = New System.Windows.Forms.Button
        Me.lblNC2LS = New System.Windows.Forms.Label
        Me.pNCLS = New System.Windows.Forms.Panel
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.Label4 = New System.Windows.Forms.Label
        Me.pDSPLLSelection = New System.Windows.Forms.Panel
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
        Me.ctlFreqs = New PrecisionClockMgr.cltRatioWithReduce
        Me.ctlNCLSD = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlNCLSC = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlNCLSB = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlNCLSA = New PrecisionClockMgr.ctlNCLSWithMath
        Me.ctlN3A = New PrecisionClockMgr.ctlN3WithMath
        Me.ctlN3B = New PrecisionClockMgr.ctlN3WithMath
        Me.ctlN3C = New PrecisionClockMgr.ctlN3WithMath
        Me.ctlN3D = New PrecisionClockMgr.ctlN3WithMath
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pConfiguration.SuspendLayout()
        Me.pSubConfiguration.SuspendLayout()
        Me.gbxXAXB.SuspendLayout()
        CType(Me.nudXAXBFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pResults.SuspendLayout()
        Me.pPossibleFrequencyPlans.SuspendLayout()
        Me.pSubPlans.SuspendLayout()
        CType(Me.nudChoiceD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChoiceC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChoiceB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDSPLLPlansSelect.SuspendLayout()
        CType(Me.nudChoiceA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSearchRefinements.SuspendLayout()
        Me.pSubSearch.SuspendLayout()
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSubN32.SuspendLayout()
        Me.pSubNCLS.SuspendLayout()
        Me.pNCLS.SuspendLayout()
        Me.pDSPLLSelection.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel1
        '
        Me.btnCancel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel1.Location = New System.Drawing.Point(392, 640)
        Me.btnCancel1.Name = "btnCancel1"
        Me.btnCancel1.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel1.TabIndex = 5
        Me.btnCancel1.Text = "Cancel"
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
        'lblCountOutput
        '
        Me.lblCountOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountOutput.Location = New System.Drawing.Point(24, 456)
        Me.lblCountOutput.Name = "lblCountOutput"
        Me.lblCountOutput.Size = New System.Drawing.Size(232, 32)
        Me.lblCountOutput.TabIndex = 3
        Me.lblCountOutput.Text = "Specify the number of output clocks."
        Me.lblCountOutput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudCountOutput
        '
        Me.nudCountOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCountOutput.Location = New System.Drawing.Point(32, 488)
        Me.nudCountOutput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCountOutput.Name = "nudCountOutput"
        Me.nudCountOutput.Size = New System.Drawing.Size(96, 23)
        Me.nudCountOutput.TabIndex = 1
        Me.nudCountOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCountOutput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblOutputClocksDirections
        '
        Me.lblOutputClocksDirections.Location = New System.Drawing.Point(0, 0)
        Me.lblOutputClocksDirections.Name = "lblOutputClocksDirections"
        Me.lblOutputClocksDirections.Size = New System.Drawing.Size(100, 23)
        Me.lblOutputClocksDirections.TabIndex = 0
        '
        'btnCancel3
        '
        Me.btnCancel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        'lblResultsInfo
        '
        Me.lblResultsInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        'pConfiguration
        '
        Me.pConfiguration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pConfiguration.Controls.Add(Me.btnBackConfiguration)
        Me.pConfiguration.Controls.Add(Me.Label3)
        Me.pConfiguration.Controls.Add(Me.btnCancel1)
        Me.pConfiguration.Controls.Add(Me.btnNextConfiguration)
        Me.pConfiguration.Controls.Add(Me.pSubConfiguration)
        Me.pConfiguration.Location = New System.Drawing.Point(8, 8)
        Me.pConfiguration.Name = "pConfiguration"
        Me.pConfiguration.Size = New System.Drawing.Size(488, 672)
        Me.pConfiguration.TabIndex = 1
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
        'pSubConfiguration
        '
        Me.pSubConfiguration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubConfiguration.AutoScroll = True
        Me.pSubConfiguration.Controls.Add(Me.cbxForceInexact)
        Me.pSubConfiguration.Controls.Add(Me.Label11)
        Me.pSubConfiguration.Controls.Add(Me.ctlFreqs)
        Me.pSubConfiguration.Controls.Add(Me.lblCountOutput)
        Me.pSubConfiguration.Controls.Add(Me.nudCountOutput)
        Me.pSubConfiguration.Controls.Add(Me.gbxXAXB)
        Me.pSubConfiguration.Location = New System.Drawing.Point(8, 40)
        Me.pSubConfiguration.Name = "pSubConfiguration"
        Me.pSubConfiguration.Size = New System.Drawing.Size(456, 592)
        Me.pSubConfiguration.TabIndex = 23
        '
        'cbxForceInexact
        '
        Me.cbxForceInexact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxForceInexact.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxForceInexact.Location = New System.Drawing.Point(27, 525)
        Me.cbxForceInexact.Name = "cbxForceInexact"
        Me.cbxForceInexact.Size = New System.Drawing.Size(408, 56)
        Me.cbxForceInexact.TabIndex = 31
        Me.cbxForceInexact.Text = "Force inexact mode. This calculates output clock frequency error in ppm for frequency plans in which an exact solution is not available."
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
        'gbxXAXB
        '
        Me.gbxXAXB.Controls.Add(Me.cbxFreqRange)
        Me.gbxXAXB.Controls.Add(Me.nudXAXBFreq)
        Me.gbxXAXB.Controls.Add(Me.rbXAXBRange)
        Me.gbxXAXB.Controls.Add(Me.rbXAXBFreq)
        Me.gbxXAXB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxXAXB.Location = New System.Drawing.Point(24, 248)
        Me.gbxXAXB.Name = "gbxXAXB"
        Me.gbxXAXB.Size = New System.Drawing.Size(392, 192)
        Me.gbxXAXB.TabIndex = 25
        Me.gbxXAXB.TabStop = False
        Me.gbxXAXB.Text = "OSC_P/OSC_N Input"
        '
        'cbxFreqRange
        '
        Me.cbxFreqRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxFreqRange.Enabled = False
        Me.cbxFreqRange.Location = New System.Drawing.Point(48, 128)
        Me.cbxFreqRange.Name = "cbxFreqRange"
        Me.cbxFreqRange.Size = New System.Drawing.Size(192, 24)
        Me.cbxFreqRange.TabIndex = 3
        '
        'nudXAXBFreq
        '
        Me.nudXAXBFreq.DecimalPlaces = 6
        Me.nudXAXBFreq.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudXAXBFreq.Location = New System.Drawing.Point(48, 56)
        Me.nudXAXBFreq.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.nudXAXBFreq.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudXAXBFreq.Name = "nudXAXBFreq"
        Me.nudXAXBFreq.Size = New System.Drawing.Size(120, 23)
        Me.nudXAXBFreq.TabIndex = 2
        Me.nudXAXBFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudXAXBFreq.Value = New Decimal(New Integer() {121109, 0, 0, 196608})
        '
        'rbXAXBRange
        '
        Me.rbXAXBRange.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbXAXBRange.Location = New System.Drawing.Point(24, 104)
        Me.rbXAXBRange.Name = "rbXAXBRange"
        Me.rbXAXBRange.Size = New System.Drawing.Size(344, 24)
        Me.rbXAXBRange.TabIndex = 1
        Me.rbXAXBRange.Text = "What is the OSC_P/OSC_N frequency range?"
        '
        'rbXAXBFreq
        '
        Me.rbXAXBFreq.Checked = True
        Me.rbXAXBFreq.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbXAXBFreq.Location = New System.Drawing.Point(24, 32)
        Me.rbXAXBFreq.Name = "rbXAXBFreq"
        Me.rbXAXBFreq.Size = New System.Drawing.Size(352, 24)
        Me.rbXAXBFreq.TabIndex = 0
        Me.rbXAXBFreq.TabStop = True
        Me.rbXAXBFreq.Text = "What is the frequency of OSC_P/OSC_N input (MHz)?"
        '
        'pResults
        '
        Me.pResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pResults.Controls.Add(Me.Label6)
        Me.pResults.Controls.Add(Me.btnBackResults)
        Me.pResults.Controls.Add(Me.btnCancel3)
        Me.pResults.Controls.Add(Me.btnOk)
        Me.pResults.Controls.Add(Me.rtbAnswer)
        Me.pResults.Controls.Add(Me.lblResultsInfo)
        Me.pResults.Controls.Add(Me.lblLike)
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
        Me.btnBackResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.pPossibleFrequencyPlans.Controls.Add(Me.pSubPlans)
        Me.pPossibleFrequencyPlans.Location = New System.Drawing.Point(8, 8)
        Me.pPossibleFrequencyPlans.Name = "pPossibleFrequencyPlans"
        Me.pPossibleFrequencyPlans.Size = New System.Drawing.Size(488, 672)
        Me.pPossibleFrequencyPlans.TabIndex = 5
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
        Me.pSubPlans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubPlans.AutoScroll = True
        Me.pSubPlans.Controls.Add(Me.Label9)
        Me.pSubPlans.Controls.Add(Me.Label8)
        Me.pSubPlans.Controls.Add(Me.Label7)
        Me.pSubPlans.Controls.Add(Me.Label5)
        Me.pSubPlans.Controls.Add(Me.nudChoiceD)
        Me.pSubPlans.Controls.Add(Me.nudChoiceC)
        Me.pSubPlans.Controls.Add(Me.nudChoiceB)
        Me.pSubPlans.Controls.Add(Me.gbxDSPLLPlansSelect)
        Me.pSubPlans.Controls.Add(Me.Label1)
        Me.pSubPlans.Controls.Add(Me.lblDesiredOutput)
        Me.pSubPlans.Controls.Add(Me.btnSave)
        Me.pSubPlans.Controls.Add(Me.nudChoiceA)
        Me.pSubPlans.Controls.Add(Me.lblPossibleDirections)
        Me.pSubPlans.Controls.Add(Me.dgPlans)
        Me.pSubPlans.Location = New System.Drawing.Point(8, 40)
        Me.pSubPlans.Name = "pSubPlans"
        Me.pSubPlans.Size = New System.Drawing.Size(464, 584)
        Me.pSubPlans.TabIndex = 39
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(264, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 24)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "D"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(264, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 24)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "C"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(264, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 24)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "B"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(264, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 24)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "A"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudChoiceD
        '
        Me.nudChoiceD.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceD.Location = New System.Drawing.Point(304, 176)
        Me.nudChoiceD.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceD.Name = "nudChoiceD"
        Me.nudChoiceD.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceD.TabIndex = 14
        Me.nudChoiceD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoiceD.ThousandsSeparator = True
        Me.nudChoiceD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudChoiceC
        '
        Me.nudChoiceC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceC.Location = New System.Drawing.Point(304, 152)
        Me.nudChoiceC.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceC.Name = "nudChoiceC"
        Me.nudChoiceC.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceC.TabIndex = 13
        Me.nudChoiceC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoiceC.ThousandsSeparator = True
        Me.nudChoiceC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudChoiceB
        '
        Me.nudChoiceB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceB.Location = New System.Drawing.Point(304, 128)
        Me.nudChoiceB.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceB.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceB.Name = "nudChoiceB"
        Me.nudChoiceB.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceB.TabIndex = 12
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
        Me.gbxDSPLLPlansSelect.Location = New System.Drawing.Point(64, 104)
        Me.gbxDSPLLPlansSelect.Name = "gbxDSPLLPlansSelect"
        Me.gbxDSPLLPlansSelect.Size = New System.Drawing.Size(160, 88)
        Me.gbxDSPLLPlansSelect.TabIndex = 11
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(288, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 32)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Frequency Plan Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblDesiredOutput
        '
        Me.lblDesiredOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesiredOutput.Location = New System.Drawing.Point(8, 224)
        Me.lblDesiredOutput.Name = "lblDesiredOutput"
        Me.lblDesiredOutput.Size = New System.Drawing.Size(328, 24)
        Me.lblDesiredOutput.TabIndex = 9
        Me.lblDesiredOutput.Text = "Desired Output Frequency:  "
        Me.lblDesiredOutput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(344, 536)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save to CSV File..."
        '
        'nudChoiceA
        '
        Me.nudChoiceA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoiceA.Location = New System.Drawing.Point(304, 104)
        Me.nudChoiceA.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.nudChoiceA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChoiceA.Name = "nudChoiceA"
        Me.nudChoiceA.Size = New System.Drawing.Size(88, 23)
        Me.nudChoiceA.TabIndex = 6
        Me.nudChoiceA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudChoiceA.ThousandsSeparator = True
        Me.nudChoiceA.Value = New Decimal(New Integer() {1, 0, 0, 0})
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
        Me.lblPossibleDirections.Text = "Here are the possible inexact solutions, sorted with the smallest error between the desired output clock frequency and the calculated output clock frequency first."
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
        Me.dgPlans.Location = New System.Drawing.Point(8, 248)
        Me.dgPlans.Name = "dgPlans"
        Me.dgPlans.PreferredColumnWidth = 150
        Me.dgPlans.ReadOnly = True
        Me.dgPlans.RowHeaderWidth = 15
        Me.dgPlans.Size = New System.Drawing.Size(448, 288)
        Me.dgPlans.TabIndex = 4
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
        'lblRowNumber
        '
        Me.lblRowNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRowNumber.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRowNumber.Location = New System.Drawing.Point(112, 520)
        Me.lblRowNumber.Name = "lblRowNumber"
        Me.lblRowNumber.Size = New System.Drawing.Size(344, 40)
        Me.lblRowNumber.TabIndex = 5
        Me.lblRowNumber.Text = "Type in the row number of the desired frequency plan. Click Next to continue with the wizard."
        Me.lblRowNumber.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pSearchRefinements
        '
        Me.pSearchRefinements.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSearchRefinements.Controls.Add(Me.btnBackSearch)
        Me.pSearchRefinements.Controls.Add(Me.btnNextSearch)
        Me.pSearchRefinements.Controls.Add(Me.btnCancelSearch)
        Me.pSearchRefinements.Controls.Add(Me.lblSearchParams)
        Me.pSearchRefinements.Controls.Add(Me.pSubSearch)
        Me.pSearchRefinements.Location = New System.Drawing.Point(8, 8)
        Me.pSearchRefinements.Name = "pSearchRefinements"
        Me.pSearchRefinements.Size = New System.Drawing.Size(488, 672)
        Me.pSearchRefinements.TabIndex = 6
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
        Me.pSubSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubSearch.AutoScroll = True
        Me.pSubSearch.Controls.Add(Me.useFreqBinning)
        Me.pSubSearch.Controls.Add(Me.lblNote)
        Me.pSubSearch.Controls.Add(Me.Label15)
        Me.pSubSearch.Controls.Add(Me.nudMaximumError)
        Me.pSubSearch.Controls.Add(Me.Label12)
        Me.pSubSearch.Controls.Add(Me.nudMinimumF3)
        Me.pSubSearch.Controls.Add(Me.lblSearchDirections)
        Me.pSubSearch.Controls.Add(Me.cbxEnableUniqueFosc)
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
        Me.useFreqBinning.Location = New System.Drawing.Point(32, 446)
        Me.useFreqBinning.Name = "useFreqBinning"
        Me.useFreqBinning.Size = New System.Drawing.Size(233, 20)
        Me.useFreqBinning.TabIndex = 14
        Me.useFreqBinning.Text = "Enable Automatic VCO Management"
        Me.useFreqBinning.UseVisualStyleBackColor = True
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
        Me.Label15.Text = "What is the maximum error (ppm) between the desired CKOUT1 frequency and the calculated CKOUT1 frequency to use in the search?"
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
        Me.lblSearchDirections.Text = "Enter the search refinements for the inexact mode frequency planning. This will help reduce the number of possible frequency plans."
        '
        'cbxEnableUniqueFosc
        '
        Me.cbxEnableUniqueFosc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxEnableUniqueFosc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxEnableUniqueFosc.Location = New System.Drawing.Point(32, 352)
        Me.cbxEnableUniqueFosc.Name = "cbxEnableUniqueFosc"
        Me.cbxEnableUniqueFosc.Size = New System.Drawing.Size(408, 56)
        Me.cbxEnableUniqueFosc.TabIndex = 10
        Me.cbxEnableUniqueFosc.Text = "Enable the search for plans with unique fosc values. If checked this will remove redundant plans with the same fosc values, regardless of the actual divider values."
        Me.cbxEnableUniqueFosc.Visible = False
        '
        'pSubN32
        '
        Me.pSubN32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubN32.AutoScroll = True
        Me.pSubN32.Controls.Add(Me.ctlN3A)
        Me.pSubN32.Controls.Add(Me.ctlN3B)
        Me.pSubN32.Controls.Add(Me.ctlN3C)
        Me.pSubN32.Controls.Add(Me.ctlN3D)
        Me.pSubN32.Location = New System.Drawing.Point(8, 40)
        Me.pSubN32.Name = "pSubN32"
        Me.pSubN32.Size = New System.Drawing.Size(464, 584)
        Me.pSubN32.TabIndex = 39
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
        Me.pSubNCLS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSubNCLS.AutoScroll = True
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSD)
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSC)
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSB)
        Me.pSubNCLS.Controls.Add(Me.ctlNCLSA)
        Me.pSubNCLS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pSubNCLS.Location = New System.Drawing.Point(8, 40)
        Me.pSubNCLS.Name = "pSubNCLS"
        Me.pSubNCLS.Size = New System.Drawing.Size(464, 584)
        Me.pSubNCLS.TabIndex = 39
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
        Me.lblNC2LS.Text = "NC2_LS Values"
        '
        'pNCLS
        '
        Me.pNCLS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pNCLS.Controls.Add(Me.btnBackNCLS)
        Me.pNCLS.Controls.Add(Me.pSubNCLS)
        Me.pNCLS.Controls.Add(Me.btnNextNCLS)
        Me.pNCLS.Controls.Add(Me.btnCancelNCLS)
        Me.pNCLS.Controls.Add(Me.lblNC2LS)
        Me.pNCLS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pNCLS.Location = New System.Drawing.Point(8, 8)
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
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(312, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Configure CLKIN3RATE and CLKIN4RATE"
        '
        'pDSPLLSelection
        '
        Me.pDSPLLSelection.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pDSPLLSelection.Controls.Add(Me.btnCancelSelection)
        Me.pDSPLLSelection.Controls.Add(Me.btnNextSelection)
        Me.pDSPLLSelection.Controls.Add(Me.GroupBox3)
        Me.pDSPLLSelection.Controls.Add(Me.GroupBox2)
        Me.pDSPLLSelection.Location = New System.Drawing.Point(8, 8)
        Me.pDSPLLSelection.Name = "pDSPLLSelection"
        Me.pDSPLLSelection.Size = New System.Drawing.Size(488, 672)
        Me.pDSPLLSelection.TabIndex = 3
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
        'ctlNCLSD
        '
        Me.ctlNCLSD.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.ctlNCLSD.EquationReadOnly = False
        Me.ctlNCLSD.EquationVisible = True
        Me.ctlNCLSD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlNCLSD.Location = New System.Drawing.Point(40, 416)
        Me.ctlNCLSD.LowSpeedDivider = 2
        Me.ctlNCLSD.Name = "ctlNCLSD"
        Me.ctlNCLSD.Si537xLetter = Nothing
        Me.ctlNCLSD.Size = New System.Drawing.Size(360, 88)
        Me.ctlNCLSD.TabIndex = 3
        '
        'ctlNCLSC
        '
        Me.ctlNCLSC.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.ctlNCLSC.EquationReadOnly = False
        Me.ctlNCLSC.EquationVisible = True
        Me.ctlNCLSC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlNCLSC.Location = New System.Drawing.Point(40, 296)
        Me.ctlNCLSC.LowSpeedDivider = 2
        Me.ctlNCLSC.Name = "ctlNCLSC"
        Me.ctlNCLSC.Si537xLetter = Nothing
        Me.ctlNCLSC.Size = New System.Drawing.Size(360, 88)
        Me.ctlNCLSC.TabIndex = 2
        '
        'ctlNCLSB
        '
        Me.ctlNCLSB.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT2
        Me.ctlNCLSB.EquationReadOnly = False
        Me.ctlNCLSB.EquationVisible = True
        Me.ctlNCLSB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlNCLSB.Location = New System.Drawing.Point(40, 176)
        Me.ctlNCLSB.LowSpeedDivider = 2
        Me.ctlNCLSB.Name = "ctlNCLSB"
        Me.ctlNCLSB.Si537xLetter = Nothing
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
        Me.ctlNCLSA.Si537xLetter = Nothing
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
        Me.ctlN3A.Si537xLetter = Nothing
        Me.ctlN3A.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3A.TabIndex = 0
        '
        'ctlN3B
        '
        Me.ctlN3B.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.ctlN3B.EquationReadOnly = False
        Me.ctlN3B.EquationVisible = True
        Me.ctlN3B.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlN3B.Location = New System.Drawing.Point(8, 138)
        Me.ctlN3B.N3 = 1
        Me.ctlN3B.Name = "ctlN3B"
        Me.ctlN3B.Si537xLetter = Nothing
        Me.ctlN3B.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3B.TabIndex = 0
        '
        'ctlN3C
        '
        Me.ctlN3C.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.ctlN3C.EquationReadOnly = False
        Me.ctlN3C.EquationVisible = True
        Me.ctlN3C.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlN3C.Location = New System.Drawing.Point(8, 212)
        Me.ctlN3C.N3 = 1
        Me.ctlN3C.Name = "ctlN3C"
        Me.ctlN3C.Si537xLetter = Nothing
        Me.ctlN3C.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3C.TabIndex = 0
        '
        'ctlN3D
        '
        Me.ctlN3D.CKINMode = PrecisionClockMgr.ctlN3WithMath.CKINModeType.N32
        Me.ctlN3D.EquationReadOnly = False
        Me.ctlN3D.EquationVisible = True
        Me.ctlN3D.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlN3D.Location = New System.Drawing.Point(8, 286)
        Me.ctlN3D.N3 = 1
        Me.ctlN3D.Name = "ctlN3D"
        Me.ctlN3D.Si537xLetter = Nothing
        Me.ctlN3D.Size = New System.Drawing.Size(440, 80)
        Me.ctlN3D.TabIndex = 0
        '
        'frmFrequencyPlannerFreeRunApollo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(504, 693)
        Me.Controls.Add(Me.pSearchRefinements)
        Me.Controls.Add(Me.pPossibleFrequencyPlans)
        Me.Controls.Add(Me.pResults)
        Me.Controls.Add(Me.pConfiguration)
        Me.Controls.Add(Me.pDSPLLSelection)
        Me.Controls.Add(Me.pNCLS)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFrequencyPlannerFreeRunApollo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DSPLLsim: Frequency Planner"
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pConfiguration.ResumeLayout(False)
        Me.pSubConfiguration.ResumeLayout(False)
        Me.gbxXAXB.ResumeLayout(False)
        CType(Me.nudXAXBFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pResults.ResumeLayout(False)
        Me.pPossibleFrequencyPlans.ResumeLayout(False)
        Me.pSubPlans.ResumeLayout(False)
        CType(Me.nudChoiceD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChoiceC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChoiceB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDSPLLPlansSelect.ResumeLayout(False)
        CType(Me.nudChoiceA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSearchRefinements.ResumeLayout(False)
        Me.pSubSearch.ResumeLayout(False)
        Me.pSubSearch.PerformLayout()
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSubN32.ResumeLayout(False)
        Me.pSubNCLS.ResumeLayout(False)
        Me.pNCLS.ResumeLayout(False)
        Me.pDSPLLSelection.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
