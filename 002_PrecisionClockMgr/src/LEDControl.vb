''' <summary>
''' A status lamp with its text. A click raises LEDClicked, and flips the lamp first, only when the
''' lamp is not read-only.
''' </summary>
Public Class LEDControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each value indexes the lit colour array in OnPaint (0 Yellow, 1 Lime, 2 Red), so any new
    ''' value needs a colour added there at the same index.
    ''' </summary>
    Public Enum LEDColorType
        Yellow = 0
        Green = 1
        Red = 2
    End Enum

    Public Event LEDClicked(ByVal sender As Object, ByVal e As EventArgs)

    Private _ledText As String = ""
    Private _ledIsOn As Boolean
    ''' <summary>
    ''' Starts as True, so clicks neither toggle the lamp nor raise LEDClicked until IsReadOnly is
    ''' set to False.
    ''' </summary>
    Private _isReadOnly As Boolean = True
    Private _ledType As LEDColorType = LEDColorType.Yellow
    Private _toolTip As New ToolTip

    Public Sub New()
        Me.DoubleBuffered = True
        Me.Size = New Size(80, 16)
    End Sub

    Public Property LEDText() As String
        Get
            Return _ledText
        End Get
        Set(ByVal Value As String)
            _ledText = Value
            Invalidate()
        End Set
    End Property

    Public Property LEDToolTipText() As String
        Get
            ' The text is kept only in the ToolTip component and is read back from it.
            Return _toolTip.GetToolTip(Me)
        End Get
        Set(ByVal Value As String)
            _toolTip.SetToolTip(Me, Value)
        End Set
    End Property

    Public Property LEDIsOn() As Boolean
        Get
            Return _ledIsOn
        End Get
        Set(ByVal Value As Boolean)
            _ledIsOn = Value
            Invalidate()
        End Set
    End Property

    Public Property LEDEnabled() As Boolean
        Get
            Return Me.Enabled
        End Get
        Set(ByVal Value As Boolean)
            ' Repaints because OnPaint draws the lamp grey whenever the control is disabled.
            Me.Enabled = Value
            Invalidate()
        End Set
    End Property

    Public Property LEDVisible() As Boolean
        Get
            Return Me.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.Visible = Value
        End Set
    End Property

    Public Property IsReadOnly() As Boolean
        Get
            Return _isReadOnly
        End Get
        Set(ByVal Value As Boolean)
            ' No repaint is needed, since OnPaint does not depend on this flag.
            _isReadOnly = Value
        End Set
    End Property

    Public Property LEDType() As LEDColorType
        Get
            Return _ledType
        End Get
        Set(ByVal Value As LEDColorType)
            _ledType = Value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        ' Base OnClick runs first, so ordinary Click handlers still fire on a read-only lamp.
        If _isReadOnly Then Return
        ' Toggled through the property so the repaint is queued and handlers see the new state.
        LEDIsOn = Not _ledIsOn
        RaiseEvent LEDClicked(Me, e)
    End Sub

    ''' <summary>
    ''' The lamp is a circle the height of the control, lit in its colour when on, dark when off and
    ''' grey when disabled; the text follows it.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' For the default height of 16, d = 13; the floor of 4 keeps very short controls drawable.
        Dim d As Integer = Math.Max(Me.Height - 3, 4)
        Dim lit As Color() = {Color.Yellow, Color.Lime, Color.Red}
        Dim fill As Color = Color.DarkGray
        ' A disabled lamp stays DarkGray whatever its on state.
        If Me.Enabled Then fill = If(_ledIsOn, lit(_ledType), ControlPaint.Dark(lit(_ledType)))
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using b As New SolidBrush(fill)
            e.Graphics.FillEllipse(b, 1, 1, d, d)
        End Using
        e.Graphics.DrawEllipse(Pens.Black, 1, 1, d, d)
        ' Text starts 4 pixels past the circle, at x = 17 for the default height.
        TextRenderer.DrawText(e.Graphics, _ledText, Me.Font, New Point(d + 4, 0), Me.ForeColor)
    End Sub
End Class
