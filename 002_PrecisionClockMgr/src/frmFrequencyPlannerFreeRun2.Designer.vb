<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrequencyPlannerFreeRun2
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rtbAnswer As System.Windows.Forms.RichTextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPartNumber As System.Windows.Forms.Label
    Friend WithEvents nudCountInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCountOutput As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCancel3 As System.Windows.Forms.Button
    Friend WithEvents btnCancel1 As System.Windows.Forms.Button
    Friend WithEvents pConfiguration As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnBackResults As System.Windows.Forms.Button
    Friend WithEvents pResults As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnNextConfiguration As System.Windows.Forms.Button
    Friend WithEvents lblCountOutput As System.Windows.Forms.Label
    Friend WithEvents lblCountInput As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents nudMinimumF3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMaximumError As System.Windows.Forms.NumericUpDown
    Friend WithEvents pN3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnBackN3 As System.Windows.Forms.Button
    Friend WithEvents btnNextN3 As System.Windows.Forms.Button
    Friend WithEvents btnCancelN3 As System.Windows.Forms.Button
    Friend WithEvents CtlN34 As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents CtlN33 As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents CtlN32 As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents CtlN31 As PrecisionClockMgr.ctlN3WithMath
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnBackNCLS As System.Windows.Forms.Button
    Friend WithEvents btnNextNCLS As System.Windows.Forms.Button
    Friend WithEvents btnCancelNCLS As System.Windows.Forms.Button
    Friend WithEvents pNCLS As System.Windows.Forms.Panel
    Friend WithEvents CtlNC3LS As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents CtlNC2LS As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents CtlNC1LS As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents CtlNC4LS As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents CtlNC5LS As PrecisionClockMgr.ctlNCLSWithMath
    Friend WithEvents pSearchRefinements As System.Windows.Forms.Panel
    Friend WithEvents btnBackSearch As System.Windows.Forms.Button
    Friend WithEvents btnNextSearch As System.Windows.Forms.Button
    Friend WithEvents btnCancelSearch As System.Windows.Forms.Button
    Friend WithEvents lblN3Directions As System.Windows.Forms.Label
    Friend WithEvents lblNCLSDirections As System.Windows.Forms.Label
    Friend WithEvents lblSearchDirections As System.Windows.Forms.Label
    Friend WithEvents gbxXAXB As System.Windows.Forms.GroupBox
    Friend WithEvents rbXAXBFreq As System.Windows.Forms.RadioButton
    Friend WithEvents rbXAXBRange As System.Windows.Forms.RadioButton
    Friend WithEvents nudXAXBFreq As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxFreqRange As System.Windows.Forms.ComboBox
    Friend WithEvents pPossibleFrequencyPlans As System.Windows.Forms.Panel
    Friend WithEvents btnBackPlans As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents nudChoice As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgPlans As System.Windows.Forms.DataGrid
    Friend WithEvents lblPossibleDirections As System.Windows.Forms.Label
    Friend WithEvents btnNextPlans As System.Windows.Forms.Button
    Friend WithEvents btnCancelPlans As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblDesiredOutput As System.Windows.Forms.Label
    Friend WithEvents ctlFreqs As PrecisionClockMgr.cltRatioWithReduce
    Friend WithEvents cbxForceInexact As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrequencyPlannerFreeRun2))
        Me.btnCancel1 = New System.Windows.Forms.Button
        Me.btnNextConfiguration = New System.Windows.Forms.Button
        Me.lblCountOutput = New System.Windows.Forms.Label
        Me.lblCountInput = New System.Windows.Forms.Label
        Me.nudCountOutput = New System.Windows.Forms.NumericUpDown
        Me.nudCountInput = New System.Windows.Forms.NumericUpDown
        Me.btnCancel3 = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.rtbAnswer = New System.Windows.Forms.RichTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblPartNumber = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.pConfiguration = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cbxForceInexact = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ctlFreqs = New PrecisionClockMgr.cltRatioWithReduce
        Me.gbxXAXB = New System.Windows.Forms.GroupBox
        Me.cbxFreqRange = New System.Windows.Forms.ComboBox
        Me.nudXAXBFreq = New System.Windows.Forms.NumericUpDown
        Me.rbXAXBRange = New System.Windows.Forms.RadioButton
        Me.rbXAXBFreq = New System.Windows.Forms.RadioButton
        Me.pResults = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnBackResults = New System.Windows.Forms.Button
        Me.pSearchRefinements = New System.Windows.Forms.Panel
        Me.btnBackSearch = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.nudMaximumError = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.nudMinimumF3 = New System.Windows.Forms.NumericUpDown
        Me.lblSearchDirections = New System.Windows.Forms.Label
        Me.btnNextSearch = New System.Windows.Forms.Button
        Me.btnCancelSearch = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.pN3 = New System.Windows.Forms.Panel
        Me.btnBackN3 = New System.Windows.Forms.Button
        Me.btnNextN3 = New System.Windows.Forms.Button
        Me.btnCancelN3 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.CtlN31 = New PrecisionClockMgr.ctlN3WithMath
        Me.CtlN34 = New PrecisionClockMgr.ctlN3WithMath
        Me.CtlN33 = New PrecisionClockMgr.ctlN3WithMath
        Me.CtlN32 = New PrecisionClockMgr.ctlN3WithMath
        Me.lblN3Directions = New System.Windows.Forms.Label
        Me.btnBackNCLS = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.CtlNC5LS = New PrecisionClockMgr.ctlNCLSWithMath
        Me.CtlNC4LS = New PrecisionClockMgr.ctlNCLSWithMath
        Me.CtlNC3LS = New PrecisionClockMgr.ctlNCLSWithMath
        Me.CtlNC2LS = New PrecisionClockMgr.ctlNCLSWithMath
        Me.CtlNC1LS = New PrecisionClockMgr.ctlNCLSWithMath
        Me.lblNCLSDirections = New System.Windows.Forms.Label
        Me.btnNextNCLS = New System.Windows.Forms.Button
        Me.btnCancelNCLS = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.pNCLS = New System.Windows.Forms.Panel
        Me.pPossibleFrequencyPlans = New System.Windows.Forms.Panel
        Me.btnBackPlans = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblDesiredOutput = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.nudChoice = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgPlans = New System.Windows.Forms.DataGrid
        Me.lblPossibleDirections = New System.Windows.Forms.Label
        Me.btnNextPlans = New System.Windows.Forms.Button
        Me.btnCancelPlans = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pConfiguration.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbxXAXB.SuspendLayout()
        CType(Me.nudXAXBFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pResults.SuspendLayout()
        Me.pSearchRefinements.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pN3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pNCLS.SuspendLayout()
        Me.pPossibleFrequencyPlans.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nudChoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel1
        '
        Me.btnCancel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel1.Location = New System.Drawing.Point(424, 640)
        Me.btnCancel1.Name = "btnCancel1"
        Me.btnCancel1.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel1.TabIndex = 5
        Me.btnCancel1.Text = "Cancel"
        '
        'btnNextConfiguration
        '
        Me.btnNextConfiguration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextConfiguration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextConfiguration.Location = New System.Drawing.Point(296, 640)
        Me.btnNextConfiguration.Name = "btnNextConfiguration"
        Me.btnNextConfiguration.Size = New System.Drawing.Size(88, 23)
        Me.btnNextConfiguration.TabIndex = 4
        Me.btnNextConfiguration.Text = "Next >"
        '
        'lblCountOutput
        '
        Me.lblCountOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountOutput.Location = New System.Drawing.Point(32, 471)
        Me.lblCountOutput.Name = "lblCountOutput"
        Me.lblCountOutput.Size = New System.Drawing.Size(232, 24)
        Me.lblCountOutput.TabIndex = 3
        Me.lblCountOutput.Text = "Specify the number of output clocks."
        Me.lblCountOutput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCountInput
        '
        Me.lblCountInput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountInput.Location = New System.Drawing.Point(32, 412)
        Me.lblCountInput.Name = "lblCountInput"
        Me.lblCountInput.Size = New System.Drawing.Size(232, 32)
        Me.lblCountInput.TabIndex = 2
        Me.lblCountInput.Text = "Specify the number of input clocks."
        Me.lblCountInput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'nudCountOutput
        '
        Me.nudCountOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCountOutput.Location = New System.Drawing.Point(40, 495)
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
        Me.nudCountInput.Location = New System.Drawing.Point(40, 444)
        Me.nudCountInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCountInput.Name = "nudCountInput"
        Me.nudCountInput.Size = New System.Drawing.Size(96, 21)
        Me.nudCountInput.TabIndex = 1
        Me.nudCountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCountInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCancel3
        '
        Me.btnCancel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel3.Location = New System.Drawing.Point(424, 640)
        Me.btnCancel3.Name = "btnCancel3"
        Me.btnCancel3.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel3.TabIndex = 2
        Me.btnCancel3.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(296, 640)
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
        Me.rtbAnswer.Size = New System.Drawing.Size(496, 480)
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
        Me.Label5.Size = New System.Drawing.Size(496, 40)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Frequency plan and PLL dividers are shown below."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblPartNumber
        '
        Me.lblPartNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPartNumber.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartNumber.Location = New System.Drawing.Point(248, 560)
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
        Me.Label7.Location = New System.Drawing.Point(248, 600)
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
        Me.pConfiguration.Size = New System.Drawing.Size(520, 672)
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
        Me.Panel2.Controls.Add(Me.cbxForceInexact)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.ctlFreqs)
        Me.Panel2.Controls.Add(Me.gbxXAXB)
        Me.Panel2.Controls.Add(Me.lblCountOutput)
        Me.Panel2.Controls.Add(Me.lblCountInput)
        Me.Panel2.Controls.Add(Me.nudCountInput)
        Me.Panel2.Controls.Add(Me.nudCountOutput)
        Me.Panel2.Location = New System.Drawing.Point(16, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(488, 600)
        Me.Panel2.TabIndex = 23
        '
        'cbxForceInexact
        '
        Me.cbxForceInexact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxForceInexact.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxForceInexact.Location = New System.Drawing.Point(40, 536)
        Me.cbxForceInexact.Name = "cbxForceInexact"
        Me.cbxForceInexact.Size = New System.Drawing.Size(408, 56)
        Me.cbxForceInexact.TabIndex = 30
        Me.cbxForceInexact.Text = "Force inexact mode. This calculates output clock frequency error in ppm for frequ" & _
            "ency plans in which an exact solution is not available."
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(16, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(432, 104)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ctlFreqs
        '
        Me.ctlFreqs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlFreqs.InputName = "CKIN1"
        Me.ctlFreqs.Location = New System.Drawing.Point(8, 120)
        Me.ctlFreqs.Name = "ctlFreqs"
        Me.ctlFreqs.OutputName = "CKOUT1"
        Me.ctlFreqs.RatioVisible = True
        Me.ctlFreqs.Size = New System.Drawing.Size(480, 120)
        Me.ctlFreqs.TabIndex = 26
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
        Me.gbxXAXB.Size = New System.Drawing.Size(392, 166)
        Me.gbxXAXB.TabIndex = 25
        Me.gbxXAXB.TabStop = False
        Me.gbxXAXB.Text = "XA-XB Input"
        '
        'cbxFreqRange
        '
        Me.cbxFreqRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxFreqRange.Enabled = False
        Me.cbxFreqRange.Location = New System.Drawing.Point(48, 122)
        Me.cbxFreqRange.Name = "cbxFreqRange"
        Me.cbxFreqRange.Size = New System.Drawing.Size(192, 24)
        Me.cbxFreqRange.TabIndex = 3
        '
        'nudXAXBFreq
        '
        Me.nudXAXBFreq.DecimalPlaces = 6
        Me.nudXAXBFreq.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudXAXBFreq.Location = New System.Drawing.Point(48, 50)
        Me.nudXAXBFreq.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.nudXAXBFreq.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudXAXBFreq.Name = "nudXAXBFreq"
        Me.nudXAXBFreq.Size = New System.Drawing.Size(120, 23)
        Me.nudXAXBFreq.TabIndex = 2
        Me.nudXAXBFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudXAXBFreq.Value = New Decimal(New Integer() {400, 0, 0, 65536})
        '
        'rbXAXBRange
        '
        Me.rbXAXBRange.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbXAXBRange.Location = New System.Drawing.Point(24, 98)
        Me.rbXAXBRange.Name = "rbXAXBRange"
        Me.rbXAXBRange.Size = New System.Drawing.Size(344, 24)
        Me.rbXAXBRange.TabIndex = 1
        Me.rbXAXBRange.Text = "What is the XA-XB frequency range?"
        '
        'rbXAXBFreq
        '
        Me.rbXAXBFreq.Checked = True
        Me.rbXAXBFreq.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbXAXBFreq.Location = New System.Drawing.Point(24, 26)
        Me.rbXAXBFreq.Name = "rbXAXBFreq"
        Me.rbXAXBFreq.Size = New System.Drawing.Size(352, 24)
        Me.rbXAXBFreq.TabIndex = 0
        Me.rbXAXBFreq.TabStop = True
        Me.rbXAXBFreq.Text = "What is the frequency of XA-XB input (MHz)?"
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
        Me.pResults.Size = New System.Drawing.Size(520, 672)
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
        Me.btnBackResults.Location = New System.Drawing.Point(200, 640)
        Me.btnBackResults.Name = "btnBackResults"
        Me.btnBackResults.Size = New System.Drawing.Size(88, 23)
        Me.btnBackResults.TabIndex = 1
        Me.btnBackResults.Text = "< Back"
        '
        'pSearchRefinements
        '
        Me.pSearchRefinements.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pSearchRefinements.Controls.Add(Me.btnBackSearch)
        Me.pSearchRefinements.Controls.Add(Me.Panel4)
        Me.pSearchRefinements.Controls.Add(Me.btnNextSearch)
        Me.pSearchRefinements.Controls.Add(Me.btnCancelSearch)
        Me.pSearchRefinements.Controls.Add(Me.Label14)
        Me.pSearchRefinements.Location = New System.Drawing.Point(8, 8)
        Me.pSearchRefinements.Name = "pSearchRefinements"
        Me.pSearchRefinements.Size = New System.Drawing.Size(520, 672)
        Me.pSearchRefinements.TabIndex = 6
        '
        'btnBackSearch
        '
        Me.btnBackSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackSearch.Location = New System.Drawing.Point(200, 640)
        Me.btnBackSearch.Name = "btnBackSearch"
        Me.btnBackSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnBackSearch.TabIndex = 4
        Me.btnBackSearch.Text = "< Back"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.AutoScroll = True
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.nudMaximumError)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.nudMinimumF3)
        Me.Panel4.Controls.Add(Me.lblSearchDirections)
        Me.Panel4.Location = New System.Drawing.Point(8, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(496, 584)
        Me.Panel4.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 536)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(336, 48)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Note: Please wait a few moments after clicking Next for the calculation to comple" & _
            "te."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(32, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(456, 56)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "What is the maximum error (ppm) between the desired CKOUT1 frequency and the calc" & _
            "ulated CKOUT1 frequency to use in the search?"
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
        Me.Label12.Size = New System.Drawing.Size(456, 48)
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
        Me.lblSearchDirections.Size = New System.Drawing.Size(472, 96)
        Me.lblSearchDirections.TabIndex = 3
        Me.lblSearchDirections.Text = "Enter the search refinements for the free run mode frequency planning. This will " & _
            "help reduce the number of possible frequency plans."
        '
        'btnNextSearch
        '
        Me.btnNextSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextSearch.Location = New System.Drawing.Point(296, 640)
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
        Me.btnCancelSearch.Location = New System.Drawing.Point(424, 640)
        Me.btnCancelSearch.Name = "btnCancelSearch"
        Me.btnCancelSearch.Size = New System.Drawing.Size(88, 23)
        Me.btnCancelSearch.TabIndex = 5
        Me.btnCancelSearch.Text = "Cancel"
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
        Me.pN3.Size = New System.Drawing.Size(520, 672)
        Me.pN3.TabIndex = 7
        '
        'btnBackN3
        '
        Me.btnBackN3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackN3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackN3.Location = New System.Drawing.Point(200, 640)
        Me.btnBackN3.Name = "btnBackN3"
        Me.btnBackN3.Size = New System.Drawing.Size(88, 23)
        Me.btnBackN3.TabIndex = 4
        Me.btnBackN3.Text = "< Back"
        '
        'btnNextN3
        '
        Me.btnNextN3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextN3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextN3.Location = New System.Drawing.Point(296, 640)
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
        Me.btnCancelN3.Location = New System.Drawing.Point(424, 640)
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
        Me.Panel5.Controls.Add(Me.CtlN31)
        Me.Panel5.Controls.Add(Me.CtlN34)
        Me.Panel5.Controls.Add(Me.CtlN33)
        Me.Panel5.Controls.Add(Me.CtlN32)
        Me.Panel5.Controls.Add(Me.lblN3Directions)
        Me.Panel5.Location = New System.Drawing.Point(8, 40)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(496, 584)
        Me.Panel5.TabIndex = 39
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
        Me.CtlN32.EquationReadOnly = True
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
        Me.lblN3Directions.Size = New System.Drawing.Size(472, 48)
        Me.lblN3Directions.TabIndex = 3
        Me.lblN3Directions.Text = "Enter the N3 values based on the calculated f3. N31 has already been calculated in" & _
            " previous steps."
        '
        'btnBackNCLS
        '
        Me.btnBackNCLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackNCLS.Location = New System.Drawing.Point(200, 640)
        Me.btnBackNCLS.Name = "btnBackNCLS"
        Me.btnBackNCLS.Size = New System.Drawing.Size(88, 23)
        Me.btnBackNCLS.TabIndex = 4
        Me.btnBackNCLS.Text = "< Back"
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.AutoScroll = True
        Me.Panel6.Controls.Add(Me.CtlNC5LS)
        Me.Panel6.Controls.Add(Me.CtlNC4LS)
        Me.Panel6.Controls.Add(Me.CtlNC3LS)
        Me.Panel6.Controls.Add(Me.CtlNC2LS)
        Me.Panel6.Controls.Add(Me.CtlNC1LS)
        Me.Panel6.Controls.Add(Me.lblNCLSDirections)
        Me.Panel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(8, 40)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(496, 584)
        Me.Panel6.TabIndex = 39
        '
        'CtlNC5LS
        '
        Me.CtlNC5LS.CKOUTMode = PrecisionClockMgr.ctlNCLSWithMath.CKOUTModeType.CKOUT5
        Me.CtlNC5LS.EquationReadOnly = False
        Me.CtlNC5LS.EquationVisible = True
        Me.CtlNC5LS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlNC5LS.Location = New System.Drawing.Point(48, 456)
        Me.CtlNC5LS.LowSpeedDivider = CType(2, Long)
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
        Me.CtlNC4LS.LowSpeedDivider = CType(2, Long)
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
        Me.CtlNC3LS.LowSpeedDivider = CType(2, Long)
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
        Me.CtlNC2LS.LowSpeedDivider = CType(2, Long)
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
        Me.CtlNC1LS.LowSpeedDivider = CType(2, Long)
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
        Me.lblNCLSDirections.Size = New System.Drawing.Size(472, 48)
        Me.lblNCLSDirections.TabIndex = 3
        Me.lblNCLSDirections.Text = "Enter the other low speed dividers for the output clocks based on N1_HS and fosc." & _
            " NC1_LS has already been calculated in the previous steps."
        '
        'btnNextNCLS
        '
        Me.btnNextNCLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextNCLS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextNCLS.Location = New System.Drawing.Point(296, 640)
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
        Me.btnCancelNCLS.Location = New System.Drawing.Point(424, 640)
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
        Me.pNCLS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pNCLS.Controls.Add(Me.btnBackNCLS)
        Me.pNCLS.Controls.Add(Me.Panel6)
        Me.pNCLS.Controls.Add(Me.btnNextNCLS)
        Me.pNCLS.Controls.Add(Me.btnCancelNCLS)
        Me.pNCLS.Controls.Add(Me.Label18)
        Me.pNCLS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pNCLS.Location = New System.Drawing.Point(8, 8)
        Me.pNCLS.Name = "pNCLS"
        Me.pNCLS.Size = New System.Drawing.Size(520, 672)
        Me.pNCLS.TabIndex = 8
        '
        'pPossibleFrequencyPlans
        '
        Me.pPossibleFrequencyPlans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnBackPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.Panel3)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnNextPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.btnCancelPlans)
        Me.pPossibleFrequencyPlans.Controls.Add(Me.Label10)
        Me.pPossibleFrequencyPlans.Location = New System.Drawing.Point(8, 8)
        Me.pPossibleFrequencyPlans.Name = "pPossibleFrequencyPlans"
        Me.pPossibleFrequencyPlans.Size = New System.Drawing.Size(520, 672)
        Me.pPossibleFrequencyPlans.TabIndex = 9
        '
        'btnBackPlans
        '
        Me.btnBackPlans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackPlans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackPlans.Location = New System.Drawing.Point(200, 640)
        Me.btnBackPlans.Name = "btnBackPlans"
        Me.btnBackPlans.Size = New System.Drawing.Size(88, 23)
        Me.btnBackPlans.TabIndex = 4
        Me.btnBackPlans.Text = "< Back"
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
        Me.Panel3.Size = New System.Drawing.Size(496, 584)
        Me.Panel3.TabIndex = 39
        '
        'lblDesiredOutput
        '
        Me.lblDesiredOutput.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesiredOutput.Location = New System.Drawing.Point(8, 64)
        Me.lblDesiredOutput.Name = "lblDesiredOutput"
        Me.lblDesiredOutput.Size = New System.Drawing.Size(336, 24)
        Me.lblDesiredOutput.TabIndex = 10
        Me.lblDesiredOutput.Text = "Desired Output Frequency:  "
        Me.lblDesiredOutput.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(376, 88)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save to CSV File..."
        '
        'nudChoice
        '
        Me.nudChoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudChoice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChoice.Location = New System.Drawing.Point(344, 560)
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
        Me.Label1.Location = New System.Drawing.Point(144, 520)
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
        Me.dgPlans.Size = New System.Drawing.Size(480, 376)
        Me.dgPlans.TabIndex = 4
        '
        'lblPossibleDirections
        '
        Me.lblPossibleDirections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPossibleDirections.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossibleDirections.Location = New System.Drawing.Point(8, 0)
        Me.lblPossibleDirections.Name = "lblPossibleDirections"
        Me.lblPossibleDirections.Size = New System.Drawing.Size(480, 64)
        Me.lblPossibleDirections.TabIndex = 3
        Me.lblPossibleDirections.Text = "Here are the possible inexact solutions, sorted with the smallest error between t" & _
            "he desired output clock frequency and the calculated output clock frequency firs" & _
            "t."
        '
        'btnNextPlans
        '
        Me.btnNextPlans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextPlans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextPlans.Location = New System.Drawing.Point(296, 640)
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
        Me.btnCancelPlans.Location = New System.Drawing.Point(424, 640)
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
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "csv"
        Me.SaveFileDialog.Filter = "CSV files|*.csv|All files|*.*"
        Me.SaveFileDialog.Title = "Enter the name of the file to save"
        '
        'frmFrequencyPlannerFreeRun2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(536, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.pN3)
        Me.Controls.Add(Me.pSearchRefinements)
        Me.Controls.Add(Me.pConfiguration)
        Me.Controls.Add(Me.pPossibleFrequencyPlans)
        Me.Controls.Add(Me.pResults)
        Me.Controls.Add(Me.pNCLS)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFrequencyPlannerFreeRun2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DSPLLsim: Frequency Planner"
        CType(Me.nudCountOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCountInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pConfiguration.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.gbxXAXB.ResumeLayout(False)
        CType(Me.nudXAXBFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pResults.ResumeLayout(False)
        Me.pSearchRefinements.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.nudMaximumError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinimumF3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pN3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pNCLS.ResumeLayout(False)
        Me.pPossibleFrequencyPlans.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.nudChoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
