''' <summary>
''' ProgrammerMap's jobs on the board stand-in (libSiUSBXp.so, serial number EVB0001), DSPLL C.
''' </summary>
Public Class ProgrammerMapTests
    Private Const SERIAL As String = "EVB0001"

    ''' <summary>
    ''' Each call builds a fresh I2C device at &amp;H6A (DSPLL C), so Write and Read do not share a
    ''' connection.
    ''' </summary>
    Private Shared Function NewDevice() As PrecisionClkLowLevel
        Dim device As New PrecisionClkLowLevel
        device.CommunicationMode = F32xMCUCommunication.CommunicationModeType.I2C
        device.I2C_ADDRESS = &H6A
        Return device
    End Function

    ''' <summary>
    ''' A ProgrammerMap set to the stand-in, and a table of (address, write value) rows.
    ''' </summary>
    Private Shared Function NewMap(ByRef table As DataTable, ByVal ParamArray rows()() As Object) As ProgrammerMap
        ' SetMCUID picks the board by serial number. The table is a row-less clone of Map's
        ' columns, and each row gives the address and the write value as hex text.
        Dim pm As New ProgrammerMap
        pm.SetMCUID(SERIAL, -1)
        table = pm.Map.Clone()
        For Each row As Object() In rows
            table.Rows.Add(row)
        Next
        Return pm
    End Function

    <Fact>
    Public Sub WriteThenReadGivesTheWrittenValues()
        Dim table As DataTable = Nothing
        Dim pm As ProgrammerMap = NewMap(table, New Object() {"20", "5A"}, New Object() {"21", "A5"})

        ' The write and read columns are kept apart: Read must fill the read column with the
        ' values written and set the status to Success.
        pm.Write(NewDevice(), table)
        pm.Read(NewDevice(), table)

        Assert.Equal("5A", table.Rows(0)(ProgrammerMap.READ_COL_NAME))
        Assert.Equal("A5", table.Rows(1)(ProgrammerMap.READ_COL_NAME))
        Assert.Equal("Success", table.Rows(1)(ProgrammerMap.STAT_COL_NAME))
    End Sub

    <Fact>
    Public Sub WriteAndVerifyMarksEachRow()
        Dim table As DataTable = Nothing
        Dim pm As ProgrammerMap = NewMap(table, New Object() {"22", "3C"}, New Object() {"300", "01"})

        ' Address 300 does not fit in a byte, so that row is marked as overflow while the first
        ' row still writes and verifies.
        pm.WriteAndVerify(NewDevice(), table)

        Assert.Equal("3C", table.Rows(0)(ProgrammerMap.READ_COL_NAME))
        Assert.Equal("Success", table.Rows(0)(ProgrammerMap.STAT_COL_NAME))
        Assert.Equal("Address or write value overflow", table.Rows(1)(ProgrammerMap.STAT_COL_NAME))
    End Sub

    <Fact>
    Public Sub NoBoardStopsWithCommunicationProblem()
        Dim table As DataTable = Nothing
        Dim pm As ProgrammerMap = NewMap(table, New Object() {"20", "5A"})
        ' With SIUSBXP_NO_BOARD set, Write throws CommunicationException after marking the row.
        ' The variable is cleared in Finally so later tests see the board.
        Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", "1")
        Try
            Assert.Throws(Of CommunicationException)(Sub() pm.Write(NewDevice(), table))
        Finally
            Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", Nothing)
        End Try
        Assert.Equal("Communication problem", table.Rows(0)(ProgrammerMap.STAT_COL_NAME))
    End Sub

    <Fact>
    Public Sub SavedFilesOpenAgain()
        Dim pm As New ProgrammerMap
        Dim table As DataTable = pm.Map.Clone()
        Dim file As String = Path.GetTempFileName()
        ' Hex with an h suffix, a # line and a trailing # comment are accepted. After a save and
        ' reopen the write column holds A and FF, without the leading zero.
        IO.File.WriteAllText(file, "# map" & vbLf & "20, 0Ah # comment" & vbLf & "21, FFh" & vbLf)

        pm.OpenFile(file, table)
        pm.SaveFile(file, False, table)
        pm.OpenFile(file, table)
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal("A", table.Rows(0)(ProgrammerMap.WRITE_COL_NAME))
        Assert.Equal("FF", table.Rows(1)(ProgrammerMap.WRITE_COL_NAME))

        ' Rows not read yet are left out of a file of read values, so that file opens again.
        pm.SaveFile(file, True, table)
        ' The file of read values is opened again to show that it parses.
        pm.OpenFile(file, table)
        Assert.Equal(0, table.Rows.Count)
    End Sub

    <Theory>
    <InlineData("20, 5A")>
    <InlineData("20; 5Ah")>
    <InlineData(Nothing)>
    Public Sub BadOrMissingFilesAreRefused(ByVal line As String)
        Dim pm As New ProgrammerMap
        Dim file As String = Path.Combine(Path.GetTempPath(), "no_such_programmer_map.txt")
        ' Nothing means a file that is not there. The two lines lack the h suffix or use a
        ' semicolon, and each case must raise IOException.
        If line IsNot Nothing Then
            file = Path.GetTempFileName()
            IO.File.WriteAllText(file, line & vbLf)
        End If

        Assert.Throws(Of IOException)(Sub() pm.OpenFile(file, pm.Map.Clone()))
    End Sub
End Class
