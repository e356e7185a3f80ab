' The tests share one board stand-in (process memory): none runs beside another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs a handler opens: the connect dialog with the given choice and DSPLL,
''' a file dialog with the file name it was given, every message box by closing it (and counting it).
''' </summary>
Friend Class Answerer
    Implements IDisposable
    ''' <summary>
    ''' The timer starts in the constructor. Its ticks run only while the UI thread pumps messages,
    ''' which is what a modal dialog or message box opened by the handler under test does.
    ''' </summary>
    Private WithEvents _timer As New Timer With {.Interval = 50}
    Private ReadOnly _choice As String
    Private ReadOnly _letter As String
    ''' <summary>
    ''' Messages counts the message boxes closed, so a test can check how many appeared.
    ''' </summary>
    Public Messages As Integer

    Public Sub New(Optional choice As String = "rbConnect", Optional letter As String = "A")
        _choice = choice
        _letter = letter
        _timer.Start()
    End Sub

    Private Sub _timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        ' OpenForms is copied with ToList because closing forms here changes the collection.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim dlg As frmOpenDeviceI2C = TryCast(frm, frmOpenDeviceI2C)
            ' The connect dialog is answered only once it is visible. The choice button is set,
            ' then the DSPLL letter's button (rbA to rbD), then OK.
            If dlg IsNot Nothing AndAlso dlg.Visible Then
                CType(dlg.Controls.Find(_choice, True)(0), RadioButton).Checked = True
                CType(dlg.Controls.Find("rb" & _letter, True)(0), RadioButton).Checked = True
                dlg.btnOK.PerformClick()
            ElseIf frm.GetType.Name = "DialogForm" AndAlso frm.AcceptButton IsNot Nothing Then
                frm.AcceptButton.PerformClick()
            ElseIf frm.GetType.Name = "MessageBoxForm" Then
                Messages += 1
                frm.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Disposing the timer ends the answering. A Using block ties this to the steps inside it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' The Setting Utility's jobs through Form1's and frmLoadFile's own handlers, on the board stand-in.
''' </summary>
Public Class SettingUtilityTests
    ''' <summary>
    ''' This is the serial number of the first connected USBXpress controller, read once for the
    ''' class. If none is listed, the type initializer fails and with it every test.
    ''' </summary>
    Private Shared ReadOnly Serial As String = MCUInterface.F32xMCUCommunication.GetConnectedUSBXpressControllers(MCUInterface.F32xMCUCommunication.ConnectedControllerStringOption.SerialNumber)(0)

    ''' <summary>
    ''' Run invokes a private handler by name. A handler with no parameters gets none, and the
    ''' others get Nothing as sender and EventArgs.Empty.
    ''' </summary>
    Private Shared Sub Run(ByVal target As Object, ByVal handler As String)
        Dim m As MethodInfo = target.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(target, If(m.GetParameters.Length = 0, Nothing, New Object() {Nothing, EventArgs.Empty}))
    End Sub

    ''' <summary>
    ''' Form1 after Load, with the connect dialog answered (no choice: the dialog is not opened).
    ''' </summary>
    Private Shared Function Start(Optional ByVal choice As String = "rbConnect", Optional ByVal letter As String = "A") As Form1
        Dim f As New Form1
        ' Load is run by hand because the form is never shown. Timer1 is then stopped, so only the
        ' test's own steps act on the form.
        Run(f, "Form1_Load")
        f.Timer1.Stop()
        ' With choice Nothing the device menu is not clicked and the form stays unconnected.
        ' Otherwise an Answerer answers the connect dialog and is disposed straight after.
        If choice IsNot Nothing Then
            Using New Answerer(choice, letter)
                f.mnuSelectDevice.PerformClick()
            End Using
        End If
        Return f
    End Function

    ''' <summary>
    ''' Reads (or first writes) a register of DSPLL 0-3 on the stand-in.
    ''' </summary>
    Private Shared Function Reg(ByVal dspll As Integer, ByVal address As Byte, Optional ByVal value As Integer = -1) As Integer
        ' Each call opens a separate link at I2C_ADDR_A plus the DSPLL index and closes it in
        ' Finally. With the default of -1, Reg only reads.
        Dim link As New PrecisionClkLowLevel
        link.CommunicationMode = MCUInterface.F32xMCUCommunication.CommunicationModeType.I2C
        link.I2C_ADDRESS = Identifier.I2C_ADDR_A + dspll
        link.Open(Serial)
        Try
            link.SetAddress(address)
            If value >= 0 Then link.Write(CByte(value))
            Return link.Read()
        Finally
            link.Close()
        End Try
    End Function

    ''' <summary>
    ''' Cpld reads a register of the pin interface on the same board, writing it first when a value
    ''' is given, and closes in Finally.
    ''' </summary>
    Private Shared Function Cpld(ByVal address As Byte, Optional ByVal value As Integer = -1) As Integer
        Dim pins As New PrecisionClkLowLevelPin
        pins.Open(Serial)
        Try
            If value >= 0 Then pins.WriteReg(address, CByte(value))
            Return pins.ReadReg(address)
        Finally
            pins.Close()
        End Try
    End Function

    <Fact>
    Public Sub Start_ListsSettingsByRegisterAndAtoZ_AndPins()
        Dim f As Form1 = Start(Nothing)
        Dim byReg As List(Of String) = f.ctlSettingReg.box.Items.Cast(Of String).ToList()
        ' The alphabetical list shows entries as "NAME (...)". The part before " (" must be in
        ' current-culture order and hold as many entries as the by-register list.
        Dim names As List(Of String) = f.ctlSettingAlpha.box.Items.Cast(Of String).Select(Function(s) s.Substring(0, s.IndexOf(" ("))).ToList()
        Assert.NotEmpty(byReg)
        Assert.Equal(byReg.Count, names.Count)
        Assert.Equal(names.OrderBy(Function(s) s, StringComparer.CurrentCulture), names)
        Assert.NotEmpty(f.cbxSettingPin.Items)
    End Sub

    <Theory>
    <InlineData("rbConnect", "CONNECTED", True)>
    <InlineData("rbDisconnect", "disconnected", False)>
    Public Sub SelectAndConnect_ThenDisconnect_AttachesTheOptionHandlerOnce(ByVal choice As String, ByVal status As String, ByVal dspllGroup As Boolean)
        Dim f As Form1 = Start(choice)
        Assert.Equal(status, f.tbxConnectionStatus.Text)
        Assert.Equal(dspllGroup, f.gbxDSPLL.Enabled)
        ' Disconnect is clicked twice. Each setting list must still have exactly one handler on
        ' its private CtlSelectedIndexChanged event field, so connecting and disconnecting must
        ' not attach it again.
        f.mnuDisconnect.PerformClick()
        f.mnuDisconnect.PerformClick()
        Assert.Equal("disconnected", f.tbxConnectionStatus.Text)
        For Each ctl As ctlSetting In {f.ctlSettingReg, f.ctlSettingAlpha}
            Dim handlers As [Delegate] = CType(GetType(ctlSetting).GetField("CtlSelectedIndexChangedEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ctl), [Delegate])
            Assert.Single(handlers.GetInvocationList())
        Next
    End Sub

    <Fact>
    Public Sub RegisterTab_WriteAndReadByValueAndByOption_OnTheChosenDSPLL()
        Dim f As Form1 = Start()
        ' A's register 3 is kept to show that writing on C leaves A alone. CKSEL_REG value 2 must
        ' show in bits 7-6 of C's register 3 as &H80, and option index 1 (read back as CKIN2) as
        ' &H40.
        Dim dspllA As Integer = Reg(0, 3)
        f.rbC.Checked = True
        f.ctlSettingAlpha.box.SelectedIndex = f.ctlSettingAlpha.box.FindString("CKSEL_REG (")
        f.nudWriteValue.Value = 2
        Run(f, "btnWrite_Click")
        Run(f, "btnRead_Click")
        Assert.Equal(2D, f.nudReadValue.Value)
        Assert.Equal(&H80, Reg(2, 3) And &HC0)
        f.cbxRegWriteOption.SelectedIndex = 1
        Run(f, "btnRegWriteOption_Click")
        Run(f, "btnRead_Click")
        Assert.Equal("CKIN2", f.tbxRegReadOption.Text)
        Assert.Equal(&H40, Reg(2, 3) And &HC0)
        Assert.Equal(dspllA, Reg(0, 3))
    End Sub

    <Fact>
    Public Sub PinTab_WriteAndReadByOptionAndByValue()
        Dim f As Form1 = Start()
        ' Option index 1 of CS_CA_B must read back as 1 and set bit 1 (value 2) of pin register 1.
        ' Writing 0 by value must clear it again.
        f.cbxSettingPin.SelectedIndex = f.cbxSettingPin.FindString("CS_CA_B")
        f.cbxWritePinOption.SelectedIndex = 1
        Run(f, "btnWriteStringPin_Click")
        Run(f, "btnReadPin_Click")
        Assert.Equal(1D, f.nudReadBytePin.Value)
        Assert.Equal(2, Cpld(1) And 2)
        f.nudWritePin.Value = 0
        Run(f, "btnWriteBytePin_Click")
        Run(f, "btnReadPin_Click")
        Assert.Equal("0", f.tbxReadStringPin.Text)
        Assert.Equal(0, Cpld(1) And 2)
    End Sub

    <Fact>
    Public Sub ValuesTooLarge_AreReported()
        Dim f As Form1 = Start()
        ' A CKSEL_REG value of 15 is reported as too large and a pin value of 256 as more than an
        ' unsigned byte. Each report also opens a message box, so the Answerer counts 2.
        f.ctlSettingAlpha.box.SelectedIndex = f.ctlSettingAlpha.box.FindString("CKSEL_REG (")
        f.nudWriteValue.Value = 15
        f.nudWritePin.Value = 256
        Using answer As New Answerer
            Run(f, "btnWrite_Click")
            Assert.Contains("too large", f.sbpStatus.Text)
            Run(f, "btnWriteBytePin_Click")
            Assert.Contains("unsigned byte", f.sbpStatus.Text)
            Assert.Equal(2, answer.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub HexAndDecimal_SwitchEveryNumberBox()
        Dim f As Form1 = Start(Nothing)
        ' No connection is needed, because the radio buttons switch Hexadecimal on all four number
        ' boxes together.
        f.rbDecimal.Checked = True
        Assert.False(f.nudWriteValue.Hexadecimal Or f.nudReadValue.Hexadecimal Or f.nudWritePin.Hexadecimal Or f.nudReadBytePin.Hexadecimal)
        f.rbHex.Checked = True
        Assert.True(f.nudWriteValue.Hexadecimal And f.nudReadValue.Hexadecimal And f.nudWritePin.Hexadecimal And f.nudReadBytePin.Hexadecimal)
    End Sub

    <Fact>
    Public Sub SaveAllDSPLLs_GivesAFileThatOpensAgainIntoEachDSPLL()
        Dim file As String = IO.Path.GetTempFileName()
        For i As Integer = 0 To 3
            ' Register 3 of DSPLL i gets &H10 × i + 5 (5, &H15, &H25, &H35), so each DSPLL can be
            ' told apart. After saving all four and zeroing them, the load must restore each DSPLL
            ' to its own value.
            Reg(i, 3, &H10 * i + 5)
        Next
        Dim save As New frmLoadFile
        ' The first argument, False here and True for the load below, picks reading the board to
        ' the file or loading the file onto it.
        save.SetCommParams(False, file, Serial, Identifier.I2C_ADDR_A, ChipTypeOption.Si5374)
        Run(save, "RunReadAndSave")
        Assert.Equal(DialogResult.OK, save.DialogResult)
        For i As Integer = 0 To 3
            Reg(i, 3, 0)
        Next
        Dim open As New frmLoadFile
        open.SetCommParams(True, file, Serial, Identifier.I2C_ADDR_A, ChipTypeOption.Si5374)
        Run(open, "RunParseAndLoad")
        Assert.Equal(DialogResult.OK, open.DialogResult)
        Assert.Equal({5, &H15, &H25, &H35}, Enumerable.Range(0, 4).Select(Function(i) Reg(i, 3)))
    End Sub

    <Fact>
    Public Sub SaveOneDSPLL_GivesAFileThatOpensIntoAnotherOnly()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        ' The form connects on DSPLL B, and read-all fetches B's map. That map is saved and then
        ' opened with C chosen, so only C changes: from &H25 to B's &H15, while A, B and D keep
        ' theirs.
        Dim f As Form1 = Start(, "B")
        For i As Integer = 0 To 3
            Reg(i, 3, &H10 * i + 5)
        Next
        f.mnuReadAll.PerformClick()
        ' Both file dialogs get the name up front, and the Answerer accepts them through their
        ' accept button.
        f.SaveFileDialog.FileName = file
        f.OpenFileDialog.FileName = file
        Using New Answerer
            f.mnuSaveRegMap.PerformClick()
            f.rbC.Checked = True
            f.mnuOpenRegMap.PerformClick()
        End Using
        Assert.EndsWith("Open complete", f.sbpStatus.Text)
        Assert.Equal({5, &H15, &H15, &H35}, Enumerable.Range(0, 4).Select(Function(i) Reg(i, 3)))
    End Sub

    <Theory>
    <InlineData("#REGISTER_MAP" & vbLf & "0, 14h" & vbLf & "#END_REGISTER_MAP" & vbLf, "There are not 4 DSPLL profiles")>
    <InlineData(Nothing, "Cannot parse the register maps")>
    Public Sub OpenAllDSPLLs_ReportsAFileWithoutFourMaps(ByVal text As String, ByVal status As String)
        ' A file with one map must be refused as not holding four profiles, and a missing file as
        ' unparsable; the status label tells which.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "setutil-no-such-file.txt")
        If text IsNot Nothing Then
            file = IO.Path.GetTempFileName()
            IO.File.WriteAllText(file, text)
        End If
        Dim open As New frmLoadFile
        open.SetCommParams(True, file, Serial, Identifier.I2C_ADDR_A, ChipTypeOption.Si5374)
        Run(open, "RunParseAndLoad")
        Assert.StartsWith(status, open.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub ReadAllThenWriteAll_BringsTheBoardBackToTheProgramsMap()
        ' Read-all copies &H45 into the program's map. The board is then changed to 5, and
        ' write-all must put &H45 back.
        Dim f As Form1 = Start()
        Reg(0, 3, &H45)
        f.mnuReadAll.PerformClick()
        Reg(0, 3, 5)
        f.mnuWriteAll.PerformClick()
        Assert.Equal(&H45, Reg(0, 3))
    End Sub

    <Fact>
    Public Sub ResetAndICAL_ActOnTheChosenDSPLL_ICALAllOnEveryDSPLL()
        Dim f As Form1 = Start()
        f.rbC.Checked = True
        For i As Integer = 0 To 3
            ' Register 136 starts at &H80 on all four DSPLLs and the pins' reset register at 0.
            ' With C chosen, the register reset, ICAL and pin reset must touch only C: C alone
            ' ends at &H40, and the reset register holds RSTB_C's mask.
            Reg(i, 136, &H80)
        Next
        Cpld(PrecisionClkLowLevelPin.RSTB_REGISTER, 0)
        f.mnuResetReg.PerformClick()
        f.mnuIcal.PerformClick()
        f.mnuResetPin.PerformClick()
        Assert.Equal({&H80, &H80, &H40, &H80}, Enumerable.Range(0, 4).Select(Function(i) Reg(i, 136)))
        Dim pins As New PrecisionClkPin
        pins.Open(False, ChipTypeOption.Si5374, Serial)
        Assert.Equal(pins.GetPinDescription("RSTB_C").mask.Value, Cpld(PrecisionClkLowLevelPin.RSTB_REGISTER))
        ' ICAL-all adds &H40 on every DSPLL: &H80 Or &H40 gives &HC0 on A, B and D, while C stays
        ' &H40.
        f.mnuICALAll.PerformClick()
        Assert.Equal({&HC0, &HC0, &H40, &HC0}, Enumerable.Range(0, 4).Select(Function(i) Reg(i, 136)))
    End Sub

    <Fact>
    Public Sub QueryEVBInformationAndAbout_AndNoQueryOffline()
        Dim f As Form1 = Start()
        ' The EVB query writes its text to the status bar and shows a message box, and About gives
        ' the second box. After disconnecting, the query only asks for a connection.
        Using answer As New Answerer
            f.mnuEVB.PerformClick()
            Assert.Contains("EVB Serial Number: " & Serial, f.sbpStatus.Text)
            Assert.DoesNotContain("not available", f.sbpStatus.Text)
            f.mnuAbout.PerformClick()
            Assert.Equal(2, answer.Messages)
            f.mnuDisconnect.PerformClick()
            f.mnuEVB.PerformClick()
            Assert.Contains("Please connect", f.sbpStatus.Text)
        End Using
    End Sub
End Class
