''' <summary>
''' Shows the output-clock equation CKOUT = fosc ÷ (N1_HS × NCn_LS) for one of five outputs, and the
''' user edits only the low-speed divider in nudNC_LS. The FOSC, N1_HS and divider setters, the load
''' handler and the spin box's events all lead into ChangeCkoutFreq. That method keeps the divider
''' at 1 or an even number and recomputes _fout. After each ValueChanged or Leave of the spin box,
''' ChangedLSValue is raised so a parent can read OutputClockFrequencyHz.
''' </summary>
Public Class ctlNCLSWithMath

    Public Event ChangedLSValue()

    Public Enum CKOUTModeType
        CKOUT1
        CKOUT2
        CKOUT3
        CKOUT4
        CKOUT5
    End Enum

    ''' <summary>
    ''' Oscillator frequency in Hz; the default shows as 4.860000 in the GHz text box.
    ''' </summary>
    Private _fosc As Long = 4860000000
    Private _HS As Integer = 5
    Private _LS As Integer = 2
    ''' <summary>
    ''' Last computed output frequency in Hz, updated only when the divider is 1 or even.
    ''' </summary>
    Private _fout As Integer
    Private _mode As CKOUTModeType
    Private _si537xLetter As String

    Public Property CKOUTMode() As CKOUTModeType
        Get
            Return _mode
        End Get
        Set(ByVal Value As CKOUTModeType)
            _mode = Value
            UpdateLabels()
        End Set
    End Property

    Public Property LowSpeedDivider() As Integer
        Get
            Return Convert.ToInt32(nudNC_LS.Value)
        End Get
        Set(ByVal Value As Integer)
            ' Setting a different value also fires ratio_ValueChanged, so the result is computed
            ' twice and ChangedLSValue is raised; the explicit call below covers an unchanged
            ' value, which raises no ValueChanged.
            Me.nudNC_LS.Value = CDec(Value)
            ChangeCkoutFreq()
        End Set
    End Property

    Public WriteOnly Property FOSC() As Long
        Set(ByVal Value As Long)
            ' The new oscillator value reaches the text boxes through ChangeCkoutFreq, not
            ' UpdateLabels.
            _fosc = Value
            ChangeCkoutFreq()
        End Set
    End Property

    Public WriteOnly Property N1_HS() As Integer
        Set(ByVal Value As Integer)
            _HS = Value
            ChangeCkoutFreq()
        End Set

    End Property

    ''' <summary>
    ''' The DSPLL letter (A to D) this divider belongs to, written into the "DSPLL " label.
    ''' </summary>
    Public Property Si537xLetter() As String
        Get
            Return _si537xLetter
        End Get
        Set(ByVal Value As String)
            _si537xLetter = Value
            lblOutDSPLL.Text = "DSPLL " & Value
        End Set
    End Property

    Public ReadOnly Property OutputClockFrequencyHz() As Long
        Get
            Return _fout
        End Get
    End Property


    ''' <summary>
    ''' Picks the divider and output label names from _mode and refreshes the fosc and N1_HS boxes;
    ''' fosc is shown in GHz, so 4860000000 becomes 4.860000.
    ''' </summary>
    Private Sub UpdateLabels()
        lblOutDSPLL.Visible = False
        Dim CKOUT_name As String = ""
        Dim LS_name As String = ""
        Select Case _mode
            Case CKOUTModeType.CKOUT1
                LS_name = "NC1_LS"
                CKOUT_name = "CKOUT1 (MHz)"
            Case CKOUTModeType.CKOUT2
                LS_name = "NC2_LS"
                CKOUT_name = "CKOUT2 (MHz)"
            Case CKOUTModeType.CKOUT3
                LS_name = "NC3_LS"
                CKOUT_name = "CKOUT3 (MHz)"
            Case CKOUTModeType.CKOUT4
                LS_name = "NC4_LS"
                CKOUT_name = "CKOUT4 (MHz)"
            Case CKOUTModeType.CKOUT5
                LS_name = "NC5_LS"
                CKOUT_name = "CKOUT5 (MHz)"
        End Select
        lblNCn_LS.Text = LS_name
        lblCkout.Text = CKOUT_name

        tbxFosc.Text = (_fosc / 1000000000).ToString("f6")
        tbxN1HS.Text = _HS.ToString
    End Sub

    Public Property EquationVisible() As Boolean
        Get
            Return nudNC_LS.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' The DSPLL label is hidden whichever way the equation is toggled.
            lblOutDSPLL.Visible = False
            lblCkout.Visible = Value
            lblDivide.Visible = Value
            lblEq.Visible = Value
            lblFosc.Visible = Value
            lblN1HS.Visible = Value
            lblNCn_LS.Visible = Value
            lblX.Visible = Value
            tbxCkout.Visible = Value
            tbxFosc.Visible = Value
            tbxN1HS.Visible = Value
            nudNC_LS.Visible = Value
        End Set
    End Property

    Public Property EquationReadOnly() As Boolean
        Get
            Return nudNC_LS.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            nudNC_LS.ReadOnly = Value
        End Set
    End Property

    Private Sub ctlNCLSWithMath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Labels first, then the result, so the control opens with the initial fields filled in.
        UpdateLabels()
        ChangeCkoutFreq()
    End Sub

    Private Sub ratio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNC_LS.ValueChanged, nudNC_LS.Leave
        ChangeCkoutFreq()
        ' Raised after the recompute so handlers see the new OutputClockFrequencyHz.
        RaiseEvent ChangedLSValue()
    End Sub

    Private Sub keyupeventhandler(ByVal sender As Object, ByVal e As KeyEventArgs) Handles nudNC_LS.KeyUp
        ' Enter only recomputes and does not raise ChangedLSValue.
        If e.KeyData = Keys.Return Then
            ChangeCkoutFreq()
        End If

    End Sub

    Private Sub ChangeCkoutFreq()
        ' An odd divider other than 1 is bumped to the next even number, so 3 becomes 4, or set to
        ' Maximum if it would pass it; the resulting ValueChanged reruns this method, which then
        ' takes the Else branch.
        If Me.nudNC_LS.Value <> 1 And Me.nudNC_LS.Value Mod 2 <> 0 Then
            If nudNC_LS.Value + 1 > Me.nudNC_LS.Maximum Then
                Me.nudNC_LS.Value = Me.nudNC_LS.Maximum
            Else
                Me.nudNC_LS.Value += 1
            End If
        Else
            Me._LS = Convert.ToInt32(Me.nudNC_LS.Value)
            ' Example: 4860000000 / (5 × 2) = 486000000 Hz, shown below as 486.000000 MHz.
            Me._fout = CInt(CDbl(Me._fosc) / (Me._HS * _LS))
            Me.tbxFosc.Text = (_fosc / 1000000000).ToString("f6")
            Me.tbxN1HS.Text = _HS.ToString
            Me.tbxCkout.Text = (_fout / 1000000).ToString("f6")
        End If
    End Sub

End Class
