' Holds the state and controls of a Windows Forms dialog that presents frequency plans, including
' fallback text for when no plan is found. The constructor builds the designer controls first and
' only then writes the shared hint text into both ratio hint labels. Dispose releases the
' designer's component container before handing off to the base form.
Imports System.Math

Imports PrecisionClock
Imports FrequencyPlanner

Partial Public Class frmFrequencyPlannerInexact2
    Inherits System.Windows.Forms.Form

    Private _chipType As ChipTypeOption

    Const FORM_TITLE As String = "DSPLLsim: Frequency Planner"
    ' tracks final answer of the frequency planner
    Private _planAnswer As FrequencyPlanValuesM
    Private _planAnswerBW As LoopBandwidthValues
    ''' <summary>
    ''' These three flags start as False and stay so until assigned.
    ''' </summary>
    Private _allowInexact As Boolean
    Private _cameFromExactMode As Boolean
    Private _cameFromCkinrate As Boolean
    Private _answers As FrequencyPlanListInexact
    ''' <summary>
    ''' Defaults to 0 until assigned, so index 0 is the starting selection.
    ''' </summary>
    Private _selected As Integer
    Private _inexactModeDetails As String
    ' original counts
    Private _originalInputCount As Integer
    Private _originalInputMax As Integer
    ' user friendly message
    Const NO_PLAN_MSG = "The most common cause of not being able to find a solution is that all potential solutions would require an F3 that is below 2 kHz.  F3 is defined to be the frequency at the phase comparator and it is equal to the input clock frequency divided by the N3 divider.  If the output-to-input frequency ratio is comprised of large mutually prime numbers, F3 is forced to be low in value. The lower bound for F3 is 2 kHz, so DSPLLsim will not list any solutions with F3 less than 2 kHz."
    ''' <summary>
    ''' Its wording is the same as NO_PLAN_MSG2_WB, so the standard and wideband pairs differ only
    ''' in their first message.
    ''' </summary>
    Const NO_PLAN_MSG2 = "Another potential issue is that the frequency resolution of CKIN is limited to 1 Hz.  Entering an input frequency to with more than 1 Hz resolution will cause DSPLLsim to not find a solution.  This can be avoided by rounding the entered value of CKIN to within 1 Hz, while keeping the exact desired input to output frequency ratio.  Note that there is no loss of precision or accuracy using this technique."
    Const HINT = "Note: These are ratios of integers and are exact."
    ''' <summary>
    ''' Wideband counterpart of NO_PLAN_MSG, with the comparator bound raised to 10 MHz.
    ''' </summary>
    Const NO_PLAN_MSG_WB = "The most common cause of not being able to find a solution is that all potential solutions would require an f3 that is below 10 MHz.  f3 is defined to be the frequency at the phase comparator and it is equal to the input clock frequency divided by the N3 divider.  If the output-to-input frequency ratio is comprised of large mutually prime numbers, f3 is forced to be low in value. For wideband parts, the lower bound for f3 is 10 MHz; so DSPLLsim will not list any solutions with f3 less than 10 MHz."
    Const NO_PLAN_MSG2_WB = "Another potential issue is that the frequency resolution of CKIN is limited to 1 Hz.  Entering an input frequency to with more than 1 Hz resolution will cause DSPLLsim to not find a solution.  This can be avoided by rounding the entered value of CKIN to within 1 Hz, while keeping the exact desired input to output frequency ratio.  Note that there is no loss of precision or accuracy using this technique."

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        lblHintRatio.Text = HINT
        ' Both hint labels get the same text, so a change to HINT shows up in both places.
        lblHintRatio2.Text = HINT
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing = True), not when
        ' called from the finalizer.
        If disposing Then
            ' The container stays Nothing when the designer added no components, so the check
            ' avoids calling Dispose on Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form always runs its own cleanup, whichever branch was taken above.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler declared with Handles on these fields attach automatically
    ''' whenever the field is assigned a control.
    ''' </summary>
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rtbAnswer As System.Windows.Forms.RichTextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPartNumber As System.Windows.Forms.Label
    Friend WithEvents nudCountInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCountOutput As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxEnableFSYNC As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel3 As System.Windows.Forms.Button
    Friend WithEvents btnCancel2 As System.Windows.Forms.Button
    Friend WithEvents btnCancel1 As System.Windows.Forms.Button
    Friend WithEvents btnNextInputs As System.Windows.Forms.Button
    Friend WithEvents btnCancel4 As System.Windows.Forms.Button
    Friend WithEvents btnNextOutputs As System.Windows.Forms.Button

    ''' <summary>
    ''' Ratio input controls are numbered from 2 to 4, and the output controls below from 2 to 5.
    ''' </summary>
    Friend WithEvents CtlRatioIn2 As PrecisionClockMgr.ctlRatioWithMath
    Friend WithEvents CtlRatioIn3 As PrecisionClockMgr.ctlRatioWithMath
    Friend WithEvents CtlRatioIn4 As PrecisionClockMgr.ctlRatioWithMath

    Friend WithEvents CtlRatioOut2 As PrecisionClockMgr.ctlRatioWithMath
    Friend WithEvents CtlRatioOut3 As PrecisionClockMgr.ctlRatioWithMath
    Friend WithEvents CtlRatioOut4 As PrecisionClockMgr.ctlRatioWithMath
    Friend WithEvents CtlRatioOut5 As PrecisionClockMgr.ctlRatioWithMath
    Friend WithEvents lblInputClocksDirections As System.Windows.Forms.Label
    Friend WithEvents pInputsSub As System.Windows.Forms.Panel
    Friend WithEvents pConfiguration As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pInputs As System.Windows.Forms.Panel
    Friend WithEvents btnBackResults As System.Windows.Forms.Button
    Friend WithEvents pOutputSub As System.Windows.Forms.Panel
    Friend WithEvents pOutputs As System.Windows.Forms.Panel
    Friend WithEvents pResults As System.Windows.Forms.Panel
    Friend WithEvents lblXaXbFreq As Label
End Class
