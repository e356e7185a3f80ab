''' <summary>
''' This is a control that allows the calulation of CKn based on a F3, and an N3.
''' </summary>
''' <remarks></remarks>
Public Class ctlN3WithMath

#Region ". . . define variables, events and enumerations . . ."

    ''' <summary>
    ''' This event is triggered when the N3 ratio is changed by the user, or the program.
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ChangedN3Value()

    ''' <summary>
    ''' This tells US in which Mode this control is to operate.
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum CKINModeType
        N31 = 0
        N32 = 1
        N33 = 2
        N34 = 3
    End Enum


    ' These variables define the F3 and CKIN frequencies in Hz.
    Private _f3Frequency As Int64
    ''' <summary>
    ''' Written only by ChangeCkinFreq, so CKIN_Hz reads 0 until the first computation.
    ''' </summary>
    Private _ckinFrequency As Int64

    ' These two variables track the names of items.
    Private _ckinName As String
    Private _N3Name As String

    ' This tells USER in what mode this guy is operating.
    Private _ckinMode As CKINModeType
    Private _si537xLetter As String

#End Region

#Region ". . . Properties . . ."

    ''' <summary>
    ''' Use this property to tell the ctrl if you are working with CKIN1, CKIN2, CKIN3 or CKIN4.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CKINMode() As CKINModeType
        Get
            Return _ckinMode
        End Get
        Set(ByVal Value As CKINModeType)
            _ckinMode = Value
            UpdateLabels()
        End Set
    End Property

    ''' <summary>
    ''' This is the "N3" ratio value in the equation:
    ''' f3 * N3 = CKINx (where x is 1, 2 3 or 4)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property N3() As Integer
        Get
            Return Convert.ToInt32(nudN3.Value)
        End Get
        Set(ByVal Value As Integer)
            ' A value outside nudN3's 1 to 524288 range throws. Assigning the current value raises
            ' no ValueChanged, so the direct call below keeps CKIN up to date.
            nudN3.Value = New Decimal(Value)

            ' It will trigger the event, but we don't know if the event will
            ' be triggered, and thus calculate the CKin Frequency?
            ChangeCkinFreq()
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
            lblInDSPLL.Text = "DSPLL " & Value
        End Set
    End Property

    ''' <summary>
    ''' Read only, returns the CKIN frequency in Hertz.
    ''' </summary>
    ''' <value></value>
    ''' <returns>Returns a value in Hertz</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property CKIN_Hz() As Int64
        Get
            Return _ckinFrequency
        End Get
    End Property

    ' ***
    ' Convert the Mode to labeling.
    ' ***
    Private Sub UpdateLabels()
        ' Figure out what to do, based on our mode.
        lblInDSPLL.Visible = False
        ' A value not in CKINModeType keeps the previous names.
        Select Case _ckinMode
            Case CKINModeType.N31
                _N3Name = "N31"
                _ckinName = "CKIN1 (MHz)"
            Case CKINModeType.N32
                _N3Name = "N32"
                _ckinName = "XA-XB/CKIN2 (MHz)"
            Case CKINModeType.N33
                _N3Name = "N33"
                _ckinName = "CKIN3 (MHz)"
            Case CKINModeType.N34
                _N3Name = "N34"
                _ckinName = "CKIN4 (MHz)"
        End Select

        ' Update the labels.
        lblCkin.Text = _ckinName
        lblN3.Text = _N3Name

        ' Now update the F3 textbox.
        tbxF3.Text = (_f3Frequency / 1000000.0).ToString("f6")
    End Sub

    ''' <summary>
    ''' Set this property to the F3 value.  If you have a CS3308, if might be
    ''' assumed that f3 is 32 MHz or 64 MHz. If the CS3301 is present, it
    ''' could be either 13.5 MHz, 27MHz, or even a different number.
    ''' </summary>
    ''' <remarks></remarks>
    Public WriteOnly Property F3_Hz() As Int64
        Set(ByVal Value As Int64)
            _f3Frequency = Value
            ' Hz shown as MHz to six decimals, that is to the hertz: 13,500,000 becomes
            ' "13.500000".
            tbxF3.Text = (Value / 1000000.0).ToString("f6")

            ChangeCkinFreq()
        End Set
    End Property

    Public Property EquationReadOnly() As Boolean
        Get
            Return nudN3.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            nudN3.ReadOnly = Value
        End Set
    End Property

    Public Property EquationVisible() As Boolean
        Get
            Return nudN3.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' lblInDSPLL stays hidden whichever way Value is set.
            lblInDSPLL.Visible = False
            nudN3.Visible = Value
            tbxF3.Visible = Value
            tbxCKIN.Visible = Value
            lblX.Visible = Value
            lblEq.Visible = Value
            lblF3.Visible = Value
            lblN3.Visible = Value
            lblCkin.Visible = Value
        End Set
    End Property

#End Region

#Region ". . . Private Events . . ."

    ''' <summary>
    ''' Without an F3_Hz value assigned before Load, f3 starts at 16000 Hz, shown as "0.016000".
    ''' </summary>
    Private Sub ctlN3WithMath_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Do stuff when loading
        If _f3Frequency = 0 Then _f3Frequency = 16000

        ' Update the labels.
        UpdateLabels()
        ChangeCkinFreq()
    End Sub

    ''' <summary>
    ''' Leave is handled too, so ChangedN3Value is also raised when focus leaves without any change.
    ''' </summary>
    Private Sub ratio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudN3.ValueChanged, nudN3.Leave
        ' Update CKIN frequency.
        ChangeCkinFreq()
        RaiseEvent ChangedN3Value()
    End Sub

    ' ***
    ' Respond when the user hits the Enter key.
    ' ***
    Private Sub keyupeventhandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudN3.KeyUp
        ' Only recomputes CKIN; ChangedN3Value is not raised from here.
        If e.KeyData = Windows.Forms.Keys.Enter Then
            ChangeCkinFreq()
        End If
    End Sub

#End Region


#Region ". . . Private Methods . . ."

    ''' <summary>
    ''' CKIN in Hz is f3 times N3, with N3 kept to 1..524288 by nudN3. Example: f3 = 19,440,000 Hz
    ''' and N3 = 8 give 155,520,000 Hz, shown as "155.520000". A product beyond the Int64 range
    ''' throws OverflowException.
    ''' </summary>
    Private Sub ChangeCkinFreq()
        ' === Change CKIN frequency ===
        _ckinFrequency = Convert.ToInt64(New Decimal(_f3Frequency) * nudN3.Value)

        ' Update Labels.
        tbxCKIN.Text = (_ckinFrequency / 1000000.0).ToString("f6")
    End Sub

#End Region
End Class
