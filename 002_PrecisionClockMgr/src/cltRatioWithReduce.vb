''' <summary>
''' A user control that converts between an input and an output frequency in MHz and keeps an
''' integer ratio between them. It works in two directions. When an output frequency is entered, the
''' ratio is derived from it and reduced by a GCD. When an input frequency and ratio are entered,
''' the output frequency is computed from them. Either way both stored Hz values are updated and
''' ChangedOutputFrequencyValue is raised so the host can read OutputFrequencyHz, InputFrequencyHz
''' and the ratio. Pressing Enter in a field runs the matching calculation, and Load resets
''' everything to 19.44 MHz in and out with a 1/1 ratio.
''' </summary>
Public Class cltRatioWithReduce

    Private _inputValue As Double
    Private _outputValue As Double
    Private _inputName As String
    Private _outputName As String
    Private _doNotRunFoutHandler As Boolean
    Private _doNotRunFinHandler As Boolean
    Private _wait As Boolean

    Public Event ChangedOutputFrequencyValue()
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _inputValue = 19440000.0
        nudNumerator.Value = 1
        nudDenominator.Value = 1
        _doNotRunFinHandler = True
        _doNotRunFoutHandler = True
        _wait = True

    End Sub

    Public ReadOnly Property RatioNumerator() As Long
        Get
            Return CLng(nudNumerator.Value)
        End Get
    End Property

    Public ReadOnly Property RatioDenominator() As Long
        Get
            Return CLng(nudDenominator.Value)
        End Get
    End Property

    Public ReadOnly Property InputFrequencyHz() As Double
        Get
            Return _inputValue
        End Get
    End Property

    Public Property InputName() As String
        Get
            Return Me._inputName
        End Get
        Set(ByVal value As String)
            Me._inputName = value
            UpdateLabels()
        End Set
    End Property

    Public Property OutputName() As String
        Get
            Return Me._outputName
        End Get
        Set(ByVal value As String)
            Me._outputName = value
            UpdateLabels()
        End Set
    End Property

    ''' <summary>
    ''' The getter reports only the denominator's visibility, while the setter shows or hides every
    ''' ratio and frequency control together.
    ''' </summary>
    Public Property RatioVisible() As Boolean
        Get
            Return nudDenominator.Visible
        End Get
        Set(ByVal value As Boolean)
            nudDenominator.Visible = value
            nudNumerator.Visible = value
            lblDivide.Visible = value
            lblRatio.Visible = value
            lblX.Visible = value
            lblEq.Visible = value
            lblInputName.Visible = value
            lblAnswerName.Visible = value
            nudFin.Visible = value
            nudFout.Visible = value
        End Set
    End Property

    Public ReadOnly Property OutputFrequencyHz() As Double
        Get
            Return _outputValue
        End Get
    End Property

    Public Sub RatioReset()
        nudDenominator.Value = 1
        nudNumerator.Value = 1
    End Sub

    Private Sub cltRatioWithReduce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RatioReset()

        _inputValue = 19440000.0
        _outputValue = 19440000.0
        ' These controls are in MHz, while the fields above are in Hz.
        nudFin.Value = 19.44D
        nudFout.Value = 19.44D
        ' Setting the names through the properties also refreshes the labels.
        OutputName = "CKOUT1"
        InputName = "CKIN1"

        UpdateLabels()

    End Sub

    Private Sub UpdateLabels()
        lblAnswerName.Text = OutputName & " (MHz)"
        lblInputName.Text = InputName & " (MHz)"
        lblRatio.Text = OutputName & " to " & InputName & " Ratio"
    End Sub

    Private Sub btnUpdateRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalRatio.Click
        'Compute the Ratio based on the input values given.

        'convert values to long and determine the greatest common denominator
        'so that the ratios can be used to also get the updated PLL M/N ratios etc

        Dim foutl As Long = CLng(CDbl(nudFout.Value) * 1000000.0)
        ' Scaling to Hz and converting with CLng rounds away anything below 1 Hz, so the GCD works
        ' on whole numbers.
        Dim finl As Long = CLng(CDbl(nudFin.Value) * 1000000.0)

        Dim gcd As Long = FrequencyPlanner.GCD.ComputeGCD_Iterative(foutl, finl)

        ' For example, an output of 155.52 MHz and an input of 19.44 MHz give 155520000 and
        ' 19440000, whose GCD is 19440000, so the ratio becomes 8/1.
        nudNumerator.Value = CDec(foutl / gcd)
        nudDenominator.Value = CDec(finl / gcd)

        ' The stored values are the rounded whole-Hz figures, not the raw control values.
        _outputValue = foutl
        _inputValue = finl
        RaiseEvent ChangedOutputFrequencyValue()

    End Sub

    Private Sub btnCalculateOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalOutput.Click
        'Compute the output frequency based on the input values.
        _inputValue = CDbl(nudFin.Value) * 1000000.0

        ' The ratio is divided as Decimal before widening, so with 19.44 MHz and 8/1 the output is
        ' 155520000 Hz.
        _outputValue = _inputValue * CDbl(nudNumerator.Value / nudDenominator.Value)

        ' The result is rounded to eight decimal places of MHz, and setting Value throws if it
        ' falls outside the control's Minimum or Maximum.
        nudFout.Value = CType((_outputValue / 1000000.0).ToString("f8"), Decimal)
        RaiseEvent ChangedOutputFrequencyValue()

    End Sub

    Private Sub keyupeventhandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudFin.KeyUp, nudDenominator.KeyUp, nudNumerator.KeyUp
        ' KeyData matches Keys.Enter only when no modifier key is held.
        If e.KeyData = Keys.Enter Then
            btnCalculateOutput_Click(sender, e)
        End If
    End Sub

    Private Sub keyupeventhandler2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudFout.KeyUp
        If e.KeyData = Keys.Enter Then
            btnUpdateRatio_Click(sender, e)
        End If
    End Sub
End Class
