' Progress dialog that writes idle register settings to four DSPLL devices over I2C. The caller
' must call SetCommParams before showing it. On load, a one-shot timer hands off to
' RunParseAndLoad. That method parses an embedded resource into register maps and writes maps 0 to
' 3 to addresses base to base+3. Success closes with DialogResult.OK; any failure shows the error
' and btnOK, which closes with Cancel.
Option Strict On
Option Explicit On

Public Class frmLoadIdle
    Inherits System.Windows.Forms.Form
    Private _serialNumber As String
    Private _i2cAddrBase As Integer
    Private _chipType As PrecisionClock.ChipTypeOption

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub SetCommParams(ByVal serialNum As String, ByVal i2cAddrBase As Integer, ByVal chipType As PrecisionClock.ChipTypeOption)
        _serialNumber = serialNum
        _i2cAddrBase = i2cAddrBase
        _chipType = chipType
    End Sub
    Private Sub frmLoadIdle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        btnOK.Visible = False
        pbarLoad.Visible = False
        'Timer has to be used instead of naively calling ParseAndLoad following .InitializeComponent and .Show on the form.
        'Timer hack avoids the cross threading exception that happens with Application.DoEvents
        Timer1.Interval = 10
        Timer1.Start()
    End Sub

    Private Sub RunParseAndLoad()
        lblStatus.Text = "Initializing the DSPLLs... Please wait."
        ' Lets the form repaint the new status text before the blocking parse starts.
        Application.DoEvents()

        Dim objRegMapSet As ArrayList
        Dim parser As MCUInterface.ClockFileReader
        parser = New MCUInterface.ClockFileReader
        Try
            'Parse idles file into an array of register maps
            If _chipType = PrecisionClock.ChipTypeOption.Si5374 Or _chipType = PrecisionClock.ChipTypeOption.Si5376 Then
                Using reader As New IO.StreamReader(System.Reflection.Assembly.GetAssembly(GetType(frmMsgBox)).GetManifestResourceStream("DSPLLsim.Si5374_idles.txt"))
                    objRegMapSet = parser.ParseMultipleRegMapSections(reader)
                End Using
            Else
                Using reader As New IO.StreamReader(System.Reflection.Assembly.GetAssembly(GetType(frmMsgBox)).GetManifestResourceStream("DSPLLsim.Si5375_idles.txt"))
                    objRegMapSet = parser.ParseMultipleRegMapSections(reader)
                End Using
            End If
        Catch ex As Exception
            ' A parse failure, including a missing resource stream, stops here before any device
            ' is written, and the user dismisses the form via btnOK.
            pbarLoad.Visible = False
            lblStatus.Text = "Cannot parse the register maps to initialize the DSPLLs. Please check the EVB and computer connections and try again." & ControlChars.CrLf & ControlChars.CrLf & ex.Message
            btnOK.Visible = True
            Exit Sub
        End Try

        pbarLoad.Visible = True
        pbarLoad.Minimum = 0
        pbarLoad.Maximum = 100
        pbarLoad.Value = 0

        Dim lowLevel As PrecisionClock.PrecisionClkLowLevel
        lowLevel = New PrecisionClock.PrecisionClkLowLevel
        'Write new idle settings
        Try
            ' Assumes the parsed set holds at least four maps; fewer makes Item throw, which the
            ' Catch below reports. Each device is opened and closed on its own at base plus index,
            ' so base 104 gives addresses 104 through 107.
            For i As Integer = 0 To 3
                'Load the idle to the DSPLL
                lowLevel.CommunicationMode = MCUInterface.F32xMCUCommunication.CommunicationModeType.I2C
                lowLevel.I2C_ADDRESS = _i2cAddrBase + i
                lowLevel.Open(_serialNumber)
                lowLevel.WriteMap(CType(objRegMapSet.Item(i), MCUInterface.RegisterMap))
                lowLevel.Close()
                ' Four steps of 25 bring the bar from 0 to exactly its Maximum of 100.
                pbarLoad.Value += 25
                Application.DoEvents()
            Next
        Catch ex As Exception
            ' Closes any connection a failed Open or WriteMap left open; devices written in
            ' earlier passes are not rolled back.
            If lowLevel IsNot Nothing Then
                lowLevel.Close()
            End If
            pbarLoad.Visible = False
            lblStatus.Text = "Cannot load the register maps to initialize the DSPLLs. Please check the EVB and computer connections and try again." & ControlChars.CrLf & ControlChars.CrLf & ex.Message
            btnOK.Visible = True
            Exit Sub
        End Try
        lblStatus.Text = "Initialization complete!"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stops the timer before running so the work happens once; otherwise the DoEvents calls
        ' inside RunParseAndLoad could let further ticks re-enter it.
        Timer1.Stop()
        RunParseAndLoad()
    End Sub
End Class
