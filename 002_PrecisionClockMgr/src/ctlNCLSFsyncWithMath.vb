''' <summary>
''' Shows an input clock frequency divided by a low-speed divider that is kept even unless it is 1.
''' The frequency comes in through CKOUT2, and the divider comes from the up-down box. Both are
''' shown in MHz, and the quotient is exposed through OutputClock5FrequencyHz. Loading, setting
''' either property, editing the box, leaving it or pressing Enter all recompute through
''' ChangeCkoutFreq.
''' </summary>
Public Class ctlNCLSFsyncWithMath

    Private _ckout2 As Long
    Private _LS As Integer = 1
    Private _fout As Integer

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ' Event declarations
    Public Event ChangedLSValue()

    Public Property LowSpeedDivider() As Integer
        Get
            LowSpeedDivider = nudNC_LS.Value
        End Get
        Set(ByVal Value As Integer)
            nudNC_LS.Value = Value
            ' The ValueChanged handler may also run on this write, so ChangedLSValue can be raised
            ' as well.
            ChangeCkoutFreq()
        End Set
    End Property

    Public WriteOnly Property CKOUT2() As Long
        Set(ByVal Value As Long)
            _ckout2 = Value
            ' Setting the frequency leaves the box unchanged, so no handler fires and the output
            ' must be recomputed here.
            ChangeCkoutFreq()
        End Set
    End Property

    Public ReadOnly Property OutputClock5FrequencyHz() As Long
        Get
            OutputClock5FrequencyHz = _fout
        End Get
    End Property

    Public Property EquationVisible() As Boolean
        Get
            EquationVisible = nudNC_LS.Visible
        End Get

        Set(ByVal Value As Boolean)
            lblDivide.Visible = Value
            lblEq.Visible = Value
            tbxCkout2.Visible = Value
            tbxFsout.Visible = Value
            nudNC_LS.Visible = Value
            lblCkout2.Visible = Value
            lblFsout.Visible = Value
            lblNC5_LS.Visible = Value
            Me.Visible = Value
        End Set
    End Property

    Private Sub ctlNCLSFsyncWithMath_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeCkoutFreq()
    End Sub

    Private Sub ratio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNC_LS.Leave, nudNC_LS.ValueChanged
        ChangeCkoutFreq()
        RaiseEvent ChangedLSValue()
    End Sub

    Private Sub keyupeventhandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudNC_LS.KeyUp
        If e.KeyData = Keys.Enter Then
            ChangeCkoutFreq()
        End If
    End Sub

    Private Sub ChangeCkoutFreq()
        ' The low speed divider must be an even number.  Check to see if it is odd and if so
        ' add one to it to make it even.
        If nudNC_LS.Value <> 1 And (nudNC_LS.Value Mod 2) <> 0 Then
            ' Writing the box raises ValueChanged, whose handler calls this method again with the
            ' even value. That call takes the Else branch, so the output is only ever computed
            ' from an even divider or 1; for example, 3 becomes 4.
            If nudNC_LS.Value + 1 > nudNC_LS.Maximum Then
                nudNC_LS.Value = nudNC_LS.Maximum
            Else
                nudNC_LS.Value = nudNC_LS.Value + 1
            End If
        Else
            tbxCkout2.Text = (_ckout2 / 1000000).ToString("f6")
            _LS = nudNC_LS.Value
            ' The Double quotient is converted into the Integer field; for example, 100,000,000 /
            ' 4 gives 25,000,000, shown as 25.000000.
            _fout = _ckout2 / _LS
            tbxFsout.Text = (_fout / 1000000).ToString("f6")
        End If
    End Sub

End Class
