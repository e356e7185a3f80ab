''' <summary>
''' DSPLLsim's jobs run as a user runs them: frmMain is shown, its start sequence opens the selector
''' and the start wizard, and a user (a timer) answers each dialog. On "connect" the DSPLLs are the
''' board stand-in's.
''' </summary>
Public Class DSPLLsimTests

    ''' <summary>
    ''' Answers the dialogs frmMain opens: the selector (chip button, connect or not), the start
    ''' wizard (option button), a plan wizard (DSPLL B left out, 19.44 MHz to 155.52 MHz) and a file
    ''' dialog (File). Any other message is answered OK and its text kept in Shown.
    ''' </summary>
    Private Class User
        ''' <summary>
        ''' The fields are read on every tick, so a test sets them in its object initializer. Chip
        ''' and StartOption default to rbSi5324 and rbDefault. Connect defaults to False, which
        ''' picks rbDisconnect. File defaults to Nothing, so the file dialog cancels unless the
        ''' dialog is a Save.
        ''' </summary>
        Public Chip As String = "rbSi5324"
        Public Connect As Boolean
        Public StartOption As String = "rbDefault"
        Public File As String
        Public Shown As New List(Of String)
        ''' <summary>
        ''' The timer is created enabled with a 50 ms interval, so building a User starts the
        ''' answering. Ticks run only while the UI thread pumps messages, as in Start's DoEvents
        ''' loop.
        ''' </summary>
        Private WithEvents _timer As New Timer With {.Interval = 50, .Enabled = True}

        ''' <summary>
        ''' The timer is stopped while a tick works and started again at the end, so no second tick
        ''' can act on the same dialogs while a PerformClick here is still running. The open forms
        ''' are copied with ToArray because the clicks below close forms during the loop.
        ''' </summary>
        Private Sub Answer(sender As Object, e As EventArgs) Handles _timer.Tick
            _timer.Stop()
            For Each dlg As Form In Application.OpenForms.Cast(Of Form).ToArray()
                If TypeOf dlg Is frmDeviceSelectorI2C Then
                    ' The chip button is set first, then connect or disconnect, then OK, so the
                    ' selector closes with both choices made.
                    Find(Of RadioButton)(dlg, Chip).Checked = True
                    Find(Of RadioButton)(dlg, If(Connect, "rbConnect", "rbDisconnect")).Checked = True
                    Find(Of Button)(dlg, "btnOk").PerformClick()
                ElseIf TypeOf dlg Is frmStart Then
                    Find(Of RadioButton)(dlg, StartOption).Checked = True
                    Find(Of Button)(dlg, "btnOk").PerformClick()
                ElseIf TypeOf dlg Is frmFrequencyPlannerSi537x OrElse TypeOf dlg Is frmFrequencyPlannerFreeRunApollo Then
                    ' The wizard is walked in order: DSPLL B is left out, the frequency page is
                    ' reached, the input and output are set to 19.44 and 155.52, and the ratio is
                    ' computed.
                    Find(Of CheckBox)(dlg, "cbxB").Checked = False
                    Find(Of Button)(dlg, "btnNextSelection").PerformClick()
                    Find(Of NumericUpDown)(dlg, "nudFin").Value = 19.44D
                    Find(Of NumericUpDown)(dlg, "nudFout").Value = 155.52D
                    Find(Of Button)(dlg, "btnCalRatio").PerformClick()
                    ' Each of six passes clicks whichever Next button is visible. The walk
                    ' therefore follows the pages the wizard actually shows, and a pass that finds
                    ' no visible button does nothing.
                    For page As Integer = 1 To 6
                        Dim b As Control = {"btnNextConfiguration", "btnNextSearch", "btnNextPlans", "btnNextN3", "btnNextNCLS"}.SelectMany(Function(n) dlg.Controls.Find(n, True)).FirstOrDefault(Function(c) c.Visible)
                        If b IsNot Nothing Then CType(b, Button).PerformClick()
                    Next
                    Find(Of Button)(dlg, "btnOk").PerformClick()
                ElseIf dlg.Modal AndAlso dlg.GetType().DeclaringType Is GetType(CommonDialog) Then
                    ' a file that is not there is not opened: Cancel, where Open would wait on a message
                    Dim go As Boolean = IO.File.Exists(File) OrElse dlg.Controls.OfType(Of Button).Any(Function(b) b.Text = "Save")
                    ' File is typed into the editable combo box. A Save dialog always proceeds,
                    ' because the file need not exist yet, while an Open dialog proceeds only if
                    ' the file exists and cancels otherwise.
                    dlg.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = File
                    dlg.Controls.OfType(Of Button).First(Function(b) If(go, b.Text = "Open" OrElse b.Text = "Save", b.Text = "Cancel")).PerformClick()
                ElseIf dlg.Modal AndAlso TypeOf dlg Is frmMsgBox Then
                    Dim m As frmMsgBox = CType(dlg, frmMsgBox)
                    ' The details are appended only when the details button is visible, so a test
                    ' can see the text behind an error. Setting DialogResult ends the form's
                    ' ShowDialog.
                    Shown.Add(m.Message & If(Find(Of Button)(m, "btnDetails").Visible, "Details: " & m.Details, ""))
                    m.DialogResult = DialogResult.OK
                ElseIf dlg.Modal AndAlso Not TypeOf dlg Is frmLoadIdle Then
                    ' Mono's message box keeps its text in this field
                    Shown.Add(CStr(dlg.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(dlg)))
                    ' Setting DialogResult on a modal form ends its ShowDialog with OK, whatever
                    ' buttons it has. A null field read gives Nothing in Shown.
                    dlg.DialogResult = DialogResult.OK
                End If
            Next
            _timer.Start()
        End Sub

        ''' <summary>
        ''' Disposing the timer ends the answering. Tests call Leave before they assert on Shown, so
        ''' no later dialog adds to the list.
        ''' </summary>
        Public Sub Leave()
            _timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Find searches all descendants and takes the first match. An absent name throws
    ''' IndexOutOfRangeException and a control of another type throws InvalidCastException, and
    ''' either one fails the test at that point.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Run invokes frmMain's private handlers by name through reflection, as a menu click would. An
    ''' exception inside a handler arrives wrapped in TargetInvocationException.
    ''' </summary>
    Private Shared Function Run(f As frmMain, name As String, ParamArray args() As Object) As Object
        Return GetType(frmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Function

    ''' <summary>
    ''' Shows frmMain and lets its start sequence run until a plan is shown.
    ''' </summary>
    Private Shared Function Start(user As User) As frmMain
        Dim f As New frmMain
        f.Show()
        ' Messages are pumped for up to 60 seconds, so both the start sequence and the User's
        ' timer run, until rtbCurrent shows a plan. On timeout Start returns anyway and the test's
        ' own asserts report the failure.
        Dim until As Date = Now.AddSeconds(60)
        Do Until Find(Of RichTextBox)(f, "rtbCurrent").Text.Contains("Frequency Plan") OrElse Now > until
            Application.DoEvents()
        Loop
        ' The user stops answering once the plan is shown, so a test that opens further dialogs
        ' makes a new User.
        user.Leave()
        Return f
    End Function

    ''' <summary>
    ''' Reads (and first writes, when value is given) a register of a stand-in DSPLL (0 to 3 = A to D).
    ''' </summary>
    Private Shared Function Board(dspll As Integer, address As Byte, Optional value As Integer = -1) As Byte
        ' Each call opens its own I2C link on board EVB0001 and closes it in Finally. The address
        ' is &H68 plus the DSPLL index, so A is &H68 and D is &H6B.
        Dim link As New PrecisionClkLowLevel
        link.CommunicationMode = MCUInterface.F32xMCUCommunication.CommunicationModeType.I2C
        link.I2C_ADDRESS = &H68 + dspll
        link.Open("EVB0001")
        Try
            link.SetAddress(address)
            ' After a write the address is set again before the read, so the value returned is
            ' that of the register just written. With the default of -1, Board only reads. For
            ' example, Board(0, 25, 0) writes 0 to register 25 of A and returns what reads back.
            If value >= 0 Then link.Write(CByte(value)) : link.SetAddress(address)
            Return link.Read()
        Finally
            link.Close()
        End Try
    End Function

    <Theory>
    <InlineData("rbSi5324", "Si5374")>
    <InlineData("rbSi5319", "Si5375")>
    Public Sub InitializeOfflineShowsTheIdlePlanOfEachDSPLL(button As String, chip As String)
        ' No connect and no start option are given, so the defaults apply: disconnected and
        ' rbDefault. With them, every DSPLL's glue is expected to hold the idle plan of the chip
        ' the button picks.
        Dim f As frmMain = Start(New User With {.Chip = button})
        For Each g As Glue In frmMain._glue
            Assert.Equal(chip, g.CurrentChipType.ToString)
            Assert.True(g.planAnswer.isIdlePlan)
            Assert.Equal(121109000L, CLng(g.planAnswer.fout1))
        Next
        Assert.StartsWith(chip & " Frequency Plan", Find(Of RichTextBox)(f, "rtbCurrent").Text)
        Assert.Equal(5, Find(Of TabControl)(f, "tcMain").TabPages.Count)
        ' Rows.Find looks the setting up through the DataTable's primary key, and column 3 holds
        ' the value as hex text.
        Assert.Equal("0x3", CType(Find(Of DataGrid)(f, "dgSettings").DataSource, DataTable).Rows.Find("BWSEL_REG")(3))
        f.Hide()
    End Sub

    <Fact>
    Public Sub InitializeOnTheBoardWritesTheIdleMapsAndTabEditsAndReadsReachIt()
        ' Register 25 is cleared on all four DSPLLs and bit 1 of register 0 on A. The later reads
        ' then prove that connecting wrote &H60 to each DSPLL and that the bypass combo drives
        ' that bit.
        For dspll As Integer = 0 To 3
            Board(dspll, 25, 0)
        Next
        Board(0, 0, Board(0, 0) And Not 2)
        Dim f As frmMain = Start(New User With {.Connect = True})
        Assert.True(frmMain._glue(0).Connected)
        For dspll As Integer = 0 To 3
            Assert.Equal(&H60, CInt(Board(dspll, 25)))
        Next
        Dim bypass As ctlComboBox = Find(Of ctlComboBox)(f, "cbxBypass")
        ' Selecting index 1 is expected to set bit 1 (value 2) of A's register 0 on the board at
        ' once.
        bypass.SelectedIndex = 1
        Assert.Equal(2, Board(0, 0) And 2)

        Board(0, 0, Board(0, 0) And Not 2)
        ' With the bit cleared on the board, repeated read-alls must bring the combo back to index
        ' 0.
        For i As Integer = 1 To 3
            Run(f, "mnuReadAll_Click", Nothing, EventArgs.Empty)
        Next
        Assert.Equal(0, bypass.SelectedIndex)

        ' The bit is set again and only tab 1 is read, which must still update the combo to index
        ' 1.
        Board(0, 0, Board(0, 0) Or 2)
        Find(Of TabControl)(f, "tcMain").SelectedIndex = 1
        Run(f, "mnuReadTab_Click", Nothing, EventArgs.Empty)
        Assert.Equal(1, bypass.SelectedIndex)
        f.Hide()
    End Sub

    <Fact>
    Public Sub WriteAllIcalStatusAndDisconnectOnTheBoard()
        Dim f As frmMain = Start(New User With {.Connect = True})
        ' A's register 2 is saved and then zeroed on the board, and write-all must restore the
        ' saved value from the program's map.
        Dim bwsel As Byte = Board(0, 2)
        Board(0, 2, 0)
        Run(f, "mnuWriteAll_Click", Nothing, EventArgs.Empty)
        Assert.Equal(bwsel, Board(0, 2))

        Find(Of RadioButton)(f, "rbDeviceC").Checked = True
        For dspll As Integer = 0 To 3
            Board(dspll, 136, 0)
        Next
        ' With C chosen, single ICAL must set bit &H40 of register 136 on C (index 2) only, and
        ' ICAL-all then sets it on every DSPLL.
        Run(f, "mnuIcal_Click", Nothing, EventArgs.Empty)
        Assert.Equal({0, 0, &H40, 0}, Enumerable.Range(0, 4).Select(Function(d) Board(d, 136) And &H40))
        Run(f, "mnuICALAll_Click", Nothing, EventArgs.Empty)
        Assert.Equal({&H40, &H40, &H40, &H40}, Enumerable.Range(0, 4).Select(Function(d) Board(d, 136) And &H40))

        ' Registers 131 and 132 of C get nonzero values, so both lamps on tab 3 light after Read.
        ' Clear must zero both registers, and a second Read puts both lamps out.
        Board(2, 131, 7)
        Board(2, 132, &HE)
        Find(Of TabControl)(f, "tcMain").SelectedIndex = 3
        Dim lamps() As LEDControl = {Find(Of LEDControl)(f, "ledLos1Flg"), Find(Of LEDControl)(f, "ledLolFlg")}
        Find(Of Button)(f, "btnRead").PerformClick()
        Assert.True(lamps.All(Function(l) l.LEDIsOn))
        Find(Of Button)(f, "btnClear").PerformClick()
        Assert.Equal({0, 0}, {CInt(Board(2, 131)), CInt(Board(2, 132))})
        Find(Of Button)(f, "btnRead").PerformClick()
        Assert.False(lamps.Any(Function(l) l.LEDIsOn))

        Run(f, "mnuOffline_Click", Nothing, EventArgs.Empty)
        Assert.False(frmMain._glue.Any(Function(g) g.Connected))
        ' After going offline a new User answers the warning. CalibrateRegen is zeroed first, so
        ' the final assert shows that ICAL wrote nothing without a connection.
        Dim user As New User
        frmMain._glue(2).dut.WriteSetting(PrecisionClockSettingType.CalibrateRegen, 0UL)
        Run(f, "mnuIcal_Click", Nothing, EventArgs.Empty)
        user.Leave()
        Assert.Equal({"Please connect to the device before setting ICAL."}, user.Shown)
        Assert.Equal(0UL, frmMain._glue(2).dut.ReadSetting(PrecisionClockSettingType.CalibrateRegen))
        f.Hide()
    End Sub

    <Fact>
    Public Sub InputClockSelectionDrivesTheCSOutputEnablePinOfTheCurrentDSPLLOnly()
        Dim f As frmMain = Start(New User With {.Connect = True})
        Find(Of RadioButton)(f, "rbDeviceB").Checked = True
        ' others keeps every bit of pin register 2 except bit 1. Selecting 1 and then 0 must set
        ' that bit to 2 × selection and leave the rest alone; for example, others = 5 gives 7,
        ' then 5.
        Dim others As Integer = frmMain._glue(1).dutPin.ReadRegister(2) And Not 2
        For Each selection As Integer In {1, 0}
            Find(Of ctlComboBox)(f, "cbxManualClockSelection").SelectedIndex = selection
            Assert.Equal(others Or 2 * selection, CInt(frmMain._glue(1).dutPin.ReadRegister(2)))
        Next
        ' a refresh of the manual selection leaves the input clock switch's manual mode standing
        frmMain._glue(1).dut.WriteSetting(PrecisionClockSettingType.AUTOSEL_REG, 0UL)
        frmMain._glue(1).dut.WriteSetting(PrecisionClockSettingType.CKSEL_PIN, 0UL)
        ' A refresh of the manual selection is made here through read-all.
        Run(f, "mnuReadAll_Click", Nothing, EventArgs.Empty)
        Assert.True(frmMain._glue(1).IsAutoselSetToManual)
        f.Hide()
    End Sub

    <Fact>
    Public Sub QueryEVBShowsItsFourLinesAndTheDetailsWhenTheBoardIsGone()
        Dim f As frmMain = Start(New User With {.Connect = True})
        Dim user As New User
        Try
            ' The first query runs with the board present and the second with SIUSBXP_NO_BOARD
            ' set. Shown(0) therefore holds the four values, and Shown(1) holds the not-available
            ' lines plus the details.
            Run(f, "mnuQueryBoard_Click", Nothing, EventArgs.Empty)
            ' the board is gone for the whole process: the tests of this class (one collection) run one at a time
            Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", "1")
            Run(f, "mnuQueryBoard_Click", Nothing, EventArgs.Empty)
        Finally
            ' The variable is cleared and the answering stopped in Finally, even when a query
            ' throws.
            Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", Nothing)
            user.Leave()
        End Try
        ' Line breaks are turned into "|" so each message compares as one string.
        Assert.Equal("EVB Serial Number: EVB0001|MCU Firmware Version: 1.00|CPLD Build: 3|EVB Type: None|", user.Shown(0).Replace(vbCrLf, "|"))
        Assert.StartsWith("EVB Serial Number: not available|MCU Firmware Version: not available|CPLD Build: not available|EVB Type: not available|Details: Open:", user.Shown(1).Replace(vbCrLf, "|"))
        f.Hide()
    End Sub

    <Theory>
    <InlineData("rbNew", False)>
    <InlineData("rbNewConfigFreeRun", True)>
    Public Sub NewPlanIsWrittenToTheChosenDSPLLsAndShown(startOption As String, freeRun As Boolean)
        ' Both options lead into the plan wizard, which User answers with 19.44 MHz in, 155.52 MHz
        ' out and DSPLL B left out. A therefore gets the new plan and B keeps the idle one.
        Dim f As frmMain = Start(New User With {.StartOption = startOption})
        Dim a As Glue = frmMain._glue(0)
        Assert.Equal(155520000L, CLng(a.planAnswer.fout1))
        Assert.Equal(freeRun, a.planAnswer.useFreeRun)
        ' The device setting is expected to be the plan's N1_HS minus 4; a plan value of 7 reads
        ' back as 3, as the map-file test checks.
        Assert.Equal(CLng(a.planAnswer.N1_HS - 4), CLng(a.dut.ReadSetting("N1_HS")))
        Assert.True(frmMain._glue(1).planAnswer.isIdlePlan)
        Assert.Contains("155.520000", Find(Of RichTextBox)(f, "rtbCurrent").Text)
        f.Hide()
    End Sub

    <Fact>
    Public Sub PlansSavedToAMapFileOpenAgainFromTheStartOptionAndDSPLLsSwitch()
        Dim f As frmMain = Start(New User)
        ' File is a fresh name in the temp folder. Save proceeds by its button, and the later Open
        ' proceeds because the saved file now exists. rbRead makes mnuNew's start wizard read that
        ' file back.
        Dim user As New User With {.StartOption = "rbRead", .File = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")}
        Try
            Run(f, "mnuSaveAllMap_Click", Nothing, EventArgs.Empty)
            ' C's N1_HS is zeroed both on the device and in the plan, so the 7 and 3 seen after
            ' reopening come from the file.
            frmMain._glue(2).dut.WriteSetting("N1_HS", 0UL)
            frmMain._glue(2).planAnswer.N1_HS = 0
            Run(f, "mnuNew_Click", Nothing, EventArgs.Empty)
        Finally
            user.Leave()
            ' The temp file is deleted even when a handler throws.
            IO.File.Delete(user.File)
        End Try
        Assert.Equal(7L, CLng(frmMain._glue(2).planAnswer.N1_HS))
        Assert.Equal(3UL, frmMain._glue(2).dut.ReadSetting("N1_HS"))

        Find(Of RadioButton)(f, "rbDeviceC").Checked = True
        ' _curr follows the device radio buttons, and C is index 2.
        Assert.Equal(CByte(2), frmMain._curr)
        Assert.Equal(5, Find(Of TabControl)(f, "tcMain").TabPages.Count)
        f.Hide()
    End Sub
End Class
