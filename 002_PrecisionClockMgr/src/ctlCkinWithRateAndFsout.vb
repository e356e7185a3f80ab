''' <summary>
''' Lets the user pick a clock-input rate multiplier (1 to 128, in powers of two) and derives the
''' nominal input frequency as that rate times the output frequency, shown in MHz. SetFsout and the
''' combo's change handler both recompute _inputFreqHz, which CalculatedInputFrequency exposes,
''' while SetChannel only relabels.
''' </summary>
Public Class ctlCkinWithRateAndFsout
    Private _inputFreqHz As Long
    Private _fsOut As Long
    Private Sub ctlCkinWithRateAndFsout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'initialize CLKIN_RATE combo box
        With Me.cbxCkinrate.Items
            .Add("1")
            .Add("2")
            .Add("4")
            .Add("8")
            .Add("16")
            .Add("32")
            .Add("64")
            .Add("128")
        End With
        ' Selecting index 0 fires the change handler while _fsOut is still zero, so the frequency
        ' is 0 until SetFsout below sets it.
        Me.cbxCkinrate.SelectedIndex = 0

        SetFsout(1000000)
    End Sub
    Public Sub SetFsout(ByVal fsout As Long)
        Me._fsOut = fsout
        ' make sure we display _something_ if user puts focus on the 
        ' input frequency box, even if the FSOUT text box hasn't been
        ' changed since the last init
        Me._inputFreqHz = Me._fsOut << Math.Max(Me.cbxCkinrate.SelectedIndex, 0)
        Me.tbxFsout.Text = (fsout / 1000000).ToString("f6")
        Me.tbxCkin.Text = (Me._inputFreqHz / 1000000).ToString("f6")
    End Sub
    Public Sub SetChannel(ByVal channel As Byte)
        Me.lblCkinrate.Text = "CLKIN" + channel.ToString + "RATE"
        Me.lblCkinx.Text = "Nominal CKIN" + channel.ToString
    End Sub
    Public ReadOnly Property CalculatedInputFrequency() As Long
        Get
            Return Me._inputFreqHz
        End Get
    End Property
    Private Sub cbxCkinrate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCkinrate.SelectedIndexChanged 'ignore offset
        Me._inputFreqHz = CLng(Me.cbxCkinrate.SelectedItem) * _fsOut
        Me.tbxCkin.Text = (Me._inputFreqHz / 1000000).ToString("f6")
    End Sub
    Public ReadOnly Property CKINxRATEVal() As Integer
        Get
            Return CInt(Me.cbxCkinrate.SelectedItem)
        End Get
    End Property
    Public ReadOnly Property CKINxRATEBit() As Integer
        Get
            ' The index is the base-2 logarithm of the rate, e.g. rate 16 gives 4.
            Return Me.cbxCkinrate.SelectedIndex
        End Get
    End Property
End Class
