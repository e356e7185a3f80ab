''' <summary>
''' Scales an input frequency in hertz by a numerator/denominator ratio that the user sets, and
''' shows both the input and the result in MHz. Setting InputFrequencyHz or editing either ratio box
''' goes through ChangeOutputFreq, which stores the result in _outputValue for OutputFrequencyHz.
''' Only ratio edits raise ChangedOutputFrequencyValue: a value change or leaving a box does, but
''' setting the input frequency does not. The InputName and OutputName values feed the label text
''' through UpdateLabels.
''' </summary>
Public Class ctlRatioWithMath

    Public Event ChangedOutputFrequencyValue()

    Public ReadOnly Property RatioNumerator() As Int64
        Get
            Return nudNumerator.Value
        End Get
    End Property

    Public ReadOnly Property RatioDenominator() As Int64
        Get
            Return nudDenominator.Value
        End Get
    End Property

    Private _inputValue As Double
    Public WriteOnly Property InputFrequencyHz() As Double
        Set(ByVal value As Double)
            _inputValue = value
            ' Hz are divided by 1,000,000 and shown with eight decimals, so 10000000 shows as
            ' 10.00000000. The output is then recomputed with the current ratio, but no event is
            ' raised.
            tbxInputFreq.Text = (value / 1000000).ToString("f8")
            ChangeOutputFreq()
        End Set
    End Property

    Private _inputName As String
    Public Property InputName() As String
        Get
            Return _inputName
        End Get
        Set(ByVal value As String)
            _inputName = value
            UpdateLabels()
        End Set
    End Property

    Private _outputName As String
    Public Property OutputName() As String
        Get
            Return _outputName
        End Get
        Set(ByVal value As String)
            _outputName = value
            UpdateLabels()
        End Set
    End Property

    ''' <summary>
    ''' The getter reads back only the denominator box's visibility, while the setter switches every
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
            tbxAnswerFreq.Visible = value
            tbxInputFreq.Visible = value
        End Set
    End Property

    Private _outputValue As Double
    Public ReadOnly Property OutputFrequencyHz() As Double
        Get
            Return _outputValue
        End Get
    End Property

    Public Sub RatioReset()
        nudDenominator.Value = 1
        nudNumerator.Value = 1
    End Sub

    Private Sub ctlRatioWithMath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateLabels()
    End Sub

    Private Sub UpdateLabels()
        lblAnswerName.Text = OutputName + " (MHz)"
        lblInputName.Text = InputName + " (MHz)"
        lblRatio.Text = OutputName + " to " + InputName + " Ratio"
    End Sub

    Private Sub ratio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDenominator.ValueChanged, nudNumerator.ValueChanged, nudNumerator.Leave, nudDenominator.Leave
        ChangeOutputFreq()
        RaiseEvent ChangedOutputFrequencyValue()
    End Sub

    Private Sub keyupeventhandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudNumerator.KeyUp, nudDenominator.KeyUp
        ' Enter recomputes the output without raising ChangedOutputFrequencyValue.
        If e.KeyData = Keys.Enter Then
            ChangeOutputFreq()
        End If
    End Sub

    Private Sub ChangeOutputFreq()
        ' A zero denominator is forced to 1 before dividing, so a ratio of 5/0 becomes 5/1.
        If nudDenominator.Value = 0 Then
            nudDenominator.Value = 1
        End If
        Try
            ' For example, 10,000,000 Hz with a ratio of 3/2 gives 15,000,000 Hz, shown as
            ' 15.00000000.
            _outputValue = _inputValue * (nudNumerator.Value / nudDenominator.Value)
            tbxAnswerFreq.Text = (_outputValue / 1000000).ToString("f8")
        Catch ex As Exception
            ' If the calculation or the formatting throws, the output falls back to 1 and the box
            ' shows NA.
            _outputValue = 1
            tbxAnswerFreq.Text = "NA"
        End Try
    End Sub

End Class
