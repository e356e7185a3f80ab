' The tests share one board stand-in (process memory) and set SIUSBXP_NO_BOARD for the whole process: none runs beside another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The Register Viewer's jobs on the board stand-in (libSiUSBXp.so, serial number EVB0001), through
''' Operations and RegViewMain's own handlers where they run without a modal dialog.
''' </summary>
Public Class RegisterViewerTests
    Private Const SERIAL As String = "EVB0001"
    Private Const ANY As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>
    ''' Register address of the DSPLL at i2cAddress on the board: written first when data is given, then read.
    ''' </summary>
    Private Shared Function Register(ByVal i2cAddress As Integer, ByVal address As Byte, Optional ByVal data As Integer = -1) As Byte
        Dim dut As New PrecisionClkLowLevel
        dut.CommunicationMode = F32xMCUCommunication.CommunicationModeType.I2C
        dut.I2C_ADDRESS = i2cAddress
        Try
            dut.Open(SERIAL)
            dut.SetAddress(address)
            If data >= 0 Then dut.Write(CByte(data)) : dut.SetAddress(address)
            Return dut.Read()
        Finally
            dut.Close()
        End Try
    End Function

    Private Shared Function NewOperations(ByVal i2cAddress As Integer) As Operations
        Dim ops As New Operations
        ops.SetMCUID(SERIAL, -1, i2cAddress)
        Return ops
    End Function

    Private Shared Function Run(ByVal form As RegViewMain, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return GetType(RegViewMain).GetMethod(name, ANY).Invoke(form, args)
    End Function

    Private Shared Function Field(ByVal form As RegViewMain, ByVal name As String) As Object
        Return GetType(RegViewMain).GetField(name, ANY).GetValue(form)
    End Function

    ''' <summary>
    ''' RegViewMain after Load, as Select EVB leaves it: the board chosen, DSPLL A.
    ''' </summary>
    Private Shared Function Connected() As RegViewMain
        Dim form As New RegViewMain
        Run(form, "Main_Load", Nothing, EventArgs.Empty)
        CType(GetType(RegViewMain).GetProperty("LoadFormTimer", ANY).GetValue(form), Timer).Stop()
        CType(Field(form, "ops"), Operations).SetMCUID(SERIAL, -1, &H68)
        GetType(RegViewMain).GetField("_validMcuID", ANY).SetValue(form, True)
        Return form
    End Function

    <Fact>
    Public Sub ReadAllShowsTheChosenDSPLLInHexAndDecimal()
        Register(&H6B, 255, &HA7)
        Using form As RegViewMain = Connected()
            ' DSPLL > D, Read All, Decimal.
            Run(form, "ChangeI2CAddress", "D")
            Run(form, "btnReadAll_Click", Nothing, EventArgs.Empty)
            Dim table As DataTable = CType(Field(form, "table"), DataTable)
            Assert.Equal("A7h", table.Rows(15)(31))
            Assert.Equal("14h", table.Rows(0)(1))

            CType(GetType(RegViewMain).GetProperty("rbDecimal", ANY).GetValue(form), RadioButton).Checked = True
            Assert.Equal("167", table.Rows(15)(31))
        End Using
    End Sub

    <Fact>
    Public Sub SavedRegistersReadBackAndPrintInFourColumns()
        Dim data() As Byte = NewOperations(&H68).ReadAllRegisters()
        Dim file As String = Path.GetTempFileName()

        Operations.ExportDataToTextFile(file, data, True)
        Dim map As RegisterMap = DUTBase.GenericReadRegisterMapTextFile(file)
        Assert.Equal(256, map.Count)
        For i As Integer = 0 To 255
            Assert.Equal(CByte(i), map.Address(i))
            Assert.Equal(data(i), map.Register(i))
        Next

        ' The page is laid out in a file before it goes to the printer; no printer is reached here.
        Dim pageFile As String = Path.GetTempPath() & "temp_canbedeleted.txt"
        IO.File.Delete(pageFile)
        Environment.SetEnvironmentVariable("CUPS_SERVER", Path.Combine(Path.GetTempPath(), "no_cups_socket"))
        Try
            Operations.PrintFileToDefaultPrinter(file)
        Catch ex As Drawing.Printing.InvalidPrinterException
        Finally
            Environment.SetEnvironmentVariable("CUPS_SERVER", Nothing)
        End Try
        Dim page() As String = IO.File.ReadAllLines(pageFile)
        Assert.Equal(65, page.Length)
        Assert.StartsWith("  0,", page(1))
        Assert.Matches("^ 63,.* 127,.* 191,.* 255,", page(64))
    End Sub

    <Fact>
    Public Sub ResetAndICALReachTheRegisters()
        Dim ops As Operations = NewOperations(&H69)
        ops.ResetDevice()
        Assert.Equal(&H80, Register(&H69, 136))
        ops.ICAL()
        Assert.Equal(&H40, Register(&H69, 136))

        For i As Integer = 0 To 3
            Register(&H68 + i, 136, 0)
        Next
        ops.ICALAll()
        For i As Integer = 0 To 3
            Assert.Equal(&H40, Register(&H68 + i, 136))
        Next
    End Sub

    <Fact>
    Public Sub PinResetPullsTheChosenDSPLLsResetLowAndBack()
        Dim pins As New PrecisionClkLowLevelPin
        pins.Open(SERIAL)
        ' RSTB_A, C and D high, RSTB_B low: only C may move.
        pins.WriteReg(PrecisionClkLowLevelPin.RSTB_REGISTER, &HD)
        Dim seen As New List(Of Byte)
        Dim done As New Threading.ManualResetEvent(False)
        Dim watcher As New Threading.Thread(Sub()
                                                Do
                                                    seen.Add(pins.ReadReg(PrecisionClkLowLevelPin.RSTB_REGISTER))
                                                Loop Until done.WaitOne(0)
                                            End Sub)
        Using form As RegViewMain = Connected()
            Run(form, "ChangeI2CAddress", "C")

            ' The watcher reads CPLD register 8 on its own handle while the handler holds RSTB_C low.
            watcher.Start()
            Threading.SpinWait.SpinUntil(Function() seen.Count > 0)
            Run(form, "mnuPinReset_Click", Nothing, EventArgs.Empty)
            done.Set()
            watcher.Join()
        End Using
        seen.Add(pins.ReadReg(PrecisionClkLowLevelPin.RSTB_REGISTER))
        pins.Close()
        Assert.Equal(New Byte() {&HD, &H9, &HD}, seen.Where(Function(v, i) i = 0 OrElse v <> seen(i - 1)))
    End Sub

    <Fact>
    Public Sub QueryEVBInfoGivesFourLinesOrNotAvailable()
        Dim ops As Operations = NewOperations(&H68)
        Dim lines() As String = ops.QueryEVBInfo().Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(4, lines.Length)
        Assert.Equal("EVB Serial Number: " & SERIAL, lines(0))
        Assert.StartsWith("MCU Firmware Version: ", lines(1))
        Assert.DoesNotContain("not available", ops.QueryEVBInfo())

        Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", "1")
        Try
            lines = ops.QueryEVBInfo().Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Finally
            Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", Nothing)
        End Try
        Assert.All(lines, Sub(l) Assert.EndsWith(": not available", l))
    End Sub
End Class
