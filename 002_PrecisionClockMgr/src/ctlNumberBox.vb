''' <summary>
''' Pairs a caption Label with a NumericUpDown and exposes the spin box's range, format, state and
''' value as Control* properties that pass straight through. Value changes, the Enter key and losing
''' focus are all reported through the single ControlValueChanged event. Listeners can therefore be
''' notified more than once for the same value.
''' </summary>
Public Class ctlNumberBox

    Public Event ControlValueChanged()

    ''' <summary>
    ''' ControlMax and ControlMaximum read and write the same Maximum; ControlMin and ControlMinimum
    ''' likewise share Minimum.
    ''' </summary>
    Public Property ControlMax() As Decimal
        Get
            Return Me.NumericUpDown.Maximum
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown.Maximum = Value
        End Set
    End Property

    Public Property ControlMin() As Decimal
        Get
            Return Me.NumericUpDown.Minimum
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown.Minimum = Value
        End Set
    End Property

    Public Property ControlMaximum() As Decimal
        Get
            Return Me.NumericUpDown.Maximum
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown.Maximum = Value
        End Set
    End Property

    Public Property ControlMinimum() As Decimal
        Get
            Return Me.NumericUpDown.Minimum
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown.Minimum = Value
        End Set
    End Property

    Public Property ControlIncrement() As Decimal
        Get
            Return Me.NumericUpDown.Increment
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown.Increment = Value
        End Set
    End Property

    Public Property ControlText() As String
        Get
            Return Me.Label.Text
        End Get
        Set(ByVal Value As String)
            Me.Label.Text = Value
        End Set
    End Property

    Public Property ControlReadOnly() As Boolean
        Get
            Return Me.NumericUpDown.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            Me.NumericUpDown.ReadOnly = Value
        End Set
    End Property

    Public Property ControlEnable() As Boolean
        Get
            Return Me.NumericUpDown.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.NumericUpDown.Enabled = Value
        End Set
    End Property

    Public Property ControlDecimalPlaces() As Integer
        Get
            Return Me.NumericUpDown.DecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            Me.NumericUpDown.DecimalPlaces = Value
        End Set
    End Property

    Public Property ControlVisible() As Boolean
        Get
            ' The getter reports only the spin box's visibility, while the setter shows or hides
            ' the label too.
            Return Me.NumericUpDown.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.NumericUpDown.Visible = Value
            Me.Label.Visible = Value
        End Set
    End Property

    Public Property ControlHexadecimal() As Boolean
        Get
            Return Me.NumericUpDown.Hexadecimal
        End Get
        Set(ByVal Value As Boolean)
            Me.NumericUpDown.Hexadecimal = Value
        End Set
    End Property

    Public Property ControlToolTip() As String
        Get
            ' The tooltip is read from the spin box but written to both the spin box and the
            ' label.
            Return Me.ToolTip.GetToolTip(Me.NumericUpDown)
        End Get
        Set(ByVal Value As String)
            Me.ToolTip.SetToolTip(Me.NumericUpDown, Value)
            Me.ToolTip.SetToolTip(Me.Label, Value)
        End Set
    End Property


    Public Property ControlValueDouble() As Double
        Get
            Return Convert.ToDouble(Me.NumericUpDown.Value)
        End Get
        Set(ByVal Value As Double)
            ' An unchanged value makes the NumericUpDown raise no ValueChanged, so the event is
            ' raised here instead; a changed value raises it through NumericUpDown_ValueChanged,
            ' giving one event per set either way. A value outside Minimum..Maximum makes the
            ' NumericUpDown throw ArgumentOutOfRangeException.
            Dim changed As Boolean = Me.NumericUpDown.Value <> CDec(Value)
            Me.NumericUpDown.Value = CDec(Value)
            If Not changed Then RaiseEvent ControlValueChanged()
        End Set
    End Property

    Public Property ControlValue() As Long
        Get
            ' Convert.ToInt64 rounds to the nearest integer with ties to even, so 2.5 reads as 2
            ' and 3.5 as 4.
            Return Convert.ToInt64(Me.NumericUpDown.Value)
        End Get
        Set(ByVal Value As Long)
            ' Same one-event-per-set logic as ControlValueDouble.
            Dim changed As Boolean = Me.NumericUpDown.Value <> CDec(Value)
            Me.NumericUpDown.Value = CDec(Value)
            If Not changed Then RaiseEvent ControlValueChanged()
        End Set
    End Property

    Private Sub NumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown.ValueChanged
        RaiseEvent ControlValueChanged()
    End Sub

    Private Sub NumericUpDown_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown.KeyUp
        ' KeyCode ignores modifiers, so Shift+Enter also fires the event.
        If e.KeyCode = Keys.Return Then
            RaiseEvent ControlValueChanged()
        End If
    End Sub

    Private Sub NumericUpDown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown.Leave
        ' Fires on every focus loss, even when nothing changed.
        RaiseEvent ControlValueChanged()
    End Sub
End Class
