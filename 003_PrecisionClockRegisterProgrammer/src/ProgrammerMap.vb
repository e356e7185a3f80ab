Imports MCUInterface
Imports PrecisionClock
Imports System.IO
Imports System.Text.RegularExpressions

Public Class ProgrammerMap
    Public Sub New()
        'define columns
        _map.Columns.Add(ADDR_COL_NAME)
        _map.Columns.Add(WRITE_COL_NAME)
        _map.Columns.Add(READ_COL_NAME)
        _map.Columns.Add(STAT_COL_NAME)
    End Sub

    'set/clear methods
    Public Sub SetMCUID(ByVal id As String, ByVal slaveAddr As Int32)
        ' This must be called before Write, Read or WriteAndVerify, because each one opens the
        ' device with these values.
        MCU_ID = id
        SLAVE_ADDR = slaveAddr
    End Sub

    Public Sub Clear()
        _map.Rows.Clear()
    End Sub

    'read or write methods
    Public Sub Write(ByRef device As PrecisionClkLowLevel, ByVal table As DataTable)
        Dim rowNumb As Integer
        Dim regAddr As Byte 'register regAddr
        Dim writeVal As Byte 'value to be written to regAddr

        'open the device
        Try
            device.Open(MCU_ID, SLAVE_ADDR)
        Catch ex As CommunicationException
            If table.Rows.Count > 0 Then
                ' No row is being processed yet, so an open failure is reported on the first row.
                table.Rows(0).Item(STAT_COL_NAME) = "Communication problem"
            End If
            device.Close()
            Throw ex
        End Try

        'write each register
        For rowNumb = 0 To table.Rows.Count - 1
            Try
                ' The address text is converted with VB rules, so "300" throws OverflowException
                ' and text that is not a number throws InvalidCastException.
                regAddr = CType(table.Rows(rowNumb)(ADDR_COL_NAME), Byte)
                ' The write value is parsed as hex, so "A" gives 10 and "1FF" throws
                ' OverflowException. An empty (DBNull) cell throws InvalidCastException.
                writeVal = Byte.Parse(CType(table.Rows(rowNumb).Item(WRITE_COL_NAME), String), System.Globalization.NumberStyles.HexNumber)
                device.SetAddress(regAddr)
                device.Write(writeVal)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Success"
            Catch ex As CommunicationException
                'critical error
                'probably a communication problem; stop and throw an exception
                table.Rows(rowNumb)(STAT_COL_NAME) = "Communication problem"
                ' The link is closed before rethrowing, and Map is not updated. Rows already done
                ' keep their status in the caller's table.
                device.Close()
                Throw ex
            Catch ex As System.OverflowException
                'log the error
                'should have been a problem with the address or the write value
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Address or write value overflow"
            Catch ex As System.InvalidCastException
                'log the error
                'either the address or the write value cannot be expressed as a number
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Invalid address or write value"
            Catch ex As ArgumentOutOfRangeException
                'log the error
                'write value does not fit in a byte
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Invalid data format"
            End Try
        Next

        'finished writing; save the written map
        _map = table

        'close the device
        device.Close()
    End Sub

    Public Sub Read(ByRef device As PrecisionClkLowLevel, ByVal table As DataTable)
        Dim rowNumb As Integer
        Dim regAddr As Byte

        'open the device
        Try
            device.Open(MCU_ID, SLAVE_ADDR)
        Catch ex As CommunicationException
            If table.Rows.Count > 0 Then
                table.Rows(0).Item(STAT_COL_NAME) = "Communication problem"
            End If
            device.Close()
            Throw ex
        End Try

        'read each register
        For rowNumb = 0 To table.Rows.Count - 1
            Try
                'read a single value from the hardware and store it in the data grid view
                regAddr = CType(table.Rows(rowNumb)(ADDR_COL_NAME), Byte)
                device.SetAddress(regAddr)
                ' Hex does not pad, so a read of 0x0A is stored as "A".
                table.Rows(rowNumb)(READ_COL_NAME) = Hex(device.Read())
                table.Rows(rowNumb)(STAT_COL_NAME) = "Success"
            Catch ex As CommunicationException
                'probably a communication problem; stop and throw an exception
                table.Rows(rowNumb)(STAT_COL_NAME) = "Communication problem"
                device.Close()
                Throw ex
            Catch ex As System.OverflowException
                'log the error
                'should have been a problem with the address
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Address value overflow"
            Catch ex As System.InvalidCastException
                'log the error
                'address cannot be expressed as a number
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Invalid address"
            End Try
        Next

        'finished reading; save the read values to the map
        _map = table

        'close the device
        device.Close()
    End Sub

    Public Sub WriteAndVerify(ByRef device As PrecisionClkLowLevel, ByVal table As DataTable)
        Dim rowNumb As Integer
        Dim regAddr As Byte 'register regAddr
        Dim read_val As Byte 'value read back from regAddr
        Dim write_val As Byte 'value is being writen to regAddr

        'open the device
        Try
            device.Open(MCU_ID, SLAVE_ADDR)
        Catch ex As CommunicationException
            If table.Rows.Count > 0 Then
                table.Rows(0).Item(STAT_COL_NAME) = "Communication problem"
            End If
            device.Close()
            Throw ex
        End Try

        'write each register
        For rowNumb = 0 To table.Rows.Count - 1
            Try
                regAddr = CType(table.Rows(rowNumb)(ADDR_COL_NAME), Byte)
                write_val = Byte.Parse(CType(table.Rows(rowNumb).Item(WRITE_COL_NAME), String), System.Globalization.NumberStyles.HexNumber)
                device.SetAddress(regAddr)
                device.Write(write_val)
                read_val = device.Read()
                table.Rows(rowNumb)(READ_COL_NAME) = Hex(read_val)
                ' The byte that was read back is stored even when it does not match, so a mismatch
                ' can be inspected.
                If write_val <> read_val Then
                    table.Rows(rowNumb)(STAT_COL_NAME) = "Invalid"
                Else
                    table.Rows(rowNumb)(STAT_COL_NAME) = "Success"
                End If
            Catch ex As CommunicationException
                'probably a communication problem; stop and throw an exception
                table.Rows(rowNumb)(STAT_COL_NAME) = "Communication problem"
                device.Close()
                Throw ex
            Catch ex As System.OverflowException
                'log the error
                'should have been a problem with the address or the write value
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Address or write value overflow"
            Catch ex As System.InvalidCastException
                'log the error
                'either the address or the write value cannot be expressed as a number
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Invalid address or write value"
            Catch ex As ArgumentOutOfRangeException
                'log the error
                'write value does not fit in a byte
                StatusLogFile.WriteLine(ex)
                table.Rows(rowNumb)(STAT_COL_NAME) = "Invalid data format"
            End Try
        Next

        'finished writing; save the written map
        _map = table

        'close the device
        device.Close()
    End Sub

    'file IO
    Public Sub OpenFile(ByVal fileName As String, ByVal table As DataTable)
        Dim commentParts(), lineParts() As String
        Dim reader As StreamReader = Nothing
        Dim line As String = ""
        Dim row(3) As Object
        Dim writeVal As Byte

        If File.Exists(fileName) Then
            table.Rows.Clear()
            Try
                reader = New StreamReader(fileName)
                While 1 = 1
                    'read a line
                    line = reader.ReadLine
                    If line Is Nothing Then
                        Exit While
                    Else
                        line = line.Trim
                    End If

                    'split comments
                    commentParts = Regex.Split(line, "#")
                    ' The line is trimmed first, so blank lines and lines that start with "#" are
                    ' both skipped.
                    If commentParts(0).Length = 0 Then
                        'the line is all comment
                        Continue While
                    End If

                    'split the arguments
                    lineParts = Regex.Split(commentParts(0), ",")
                    ' Each row needs exactly one comma, giving an address and a value.
                    If lineParts.Length <> 2 Then
                        Throw New IOException("The file is not formatted correctly! Line = " + line)
                    Else
                        'parse the value
                        Dim writeValStr As String = lineParts(1).Substring(0, lineParts(1).IndexOf("h"))
                        ' The value text runs up to the first lowercase "h", so "0Ah" gives 0x0A.
                        ' A line with no lowercase "h" makes Substring throw, and that is reported
                        ' below as a badly formatted line.
                        writeVal = Byte.Parse(writeValStr, Globalization.NumberStyles.HexNumber)

                        'put the arguments into the DataTable
                        row(0) = lineParts(0) 'add the register being written
                        ' Hex drops leading zeros, so "0Ah" is stored as "A". Write later parses
                        ' this column back as hex.
                        row(1) = Hex(writeVal) 'add the value written
                        row(2) = -1
                        row(3) = ""
                        ' Values go in by position, so the table must have its columns in the
                        ' order the constructor adds them: address, write value, read value,
                        ' status.
                        table.Rows.Add(row)
                    End If
                End While
            Catch ioEx As IOException
                Throw ioEx
            Catch ex As Exception
                Throw New IOException("The file is not formatted correctly! Line = " + line)
            Finally
                ' This also runs when parsing fails, so Map then holds the rows read before the
                ' bad line. It refers to the caller's table itself, not a separate copy.
                _map = table 'copy the DataTable
                If reader IsNot Nothing Then
                    reader.Close()
                End If
            End Try
        Else
            Throw New IOException("The file " + fileName + " does not exist")
        End If
    End Sub

    Public Sub SaveFile(ByVal fileName As String, ByVal saveRead As Boolean, ByVal table As DataTable)
        Dim i As Integer
        Dim writer As StreamWriter = Nothing

        Try
            writer = New StreamWriter(fileName)
            ' Header lines start with "#", so OpenFile skips them when this file is loaded again.
            writer.WriteLine("# These are binary register contents organized by register, not by control field.")
            writer.WriteLine("# Created on: " + DateTime.Now.ToLongDateString + " " + DateTime.Now.ToShortTimeString)
            writer.WriteLine("# Generated by Si537x EVB Software version 3.1 - build date April 3, 2012")
            For i = 0 To table.Rows.Count - 1
                If Not Convert.IsDBNull(table.Rows(i)(ADDR_COL_NAME)) Then
                    If saveRead Then
                        If Not Convert.IsDBNull(table.Rows(i)(READ_COL_NAME)) AndAlso CStr(table.Rows(i)(READ_COL_NAME)) <> "-1" Then
                            ' The value is followed by a lowercase "h" because OpenFile ends the
                            ' value at that letter.
                            writer.WriteLine(CType(table.Rows(i)(ADDR_COL_NAME), String) + "," + CType(table.Rows(i)(READ_COL_NAME), String).ToUpper + "h")
                        End If
                    ElseIf Not Convert.IsDBNull(table.Rows(i)(WRITE_COL_NAME)) Then
                        writer.WriteLine(CType(table.Rows(i)(ADDR_COL_NAME), String) + "," + CType(table.Rows(i)(WRITE_COL_NAME), String).ToUpper + "h")
                    End If
                End If
            Next
        Catch ioEx As IOException
            Throw ioEx
        Finally
            _map = table 'copy the DataTable
            If writer IsNot Nothing Then
                writer.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Write, Read, WriteAndVerify, OpenFile and SaveFile replace this with the table they were
    ''' given.
    ''' </summary>
    Private _map As New DataTable("map")
    Private MCU_ID As String
    Private SLAVE_ADDR As Int32
    Public Const ADDR_COL_NAME As String = "address"
    Public Const WRITE_COL_NAME As String = "write value"
    Public Const READ_COL_NAME As String = "read value"
    Public Const STAT_COL_NAME As String = "status"

    ''' <summary>
    ''' This returns the live table, not a copy.
    ''' </summary>
    Public ReadOnly Property Map() As DataTable
        Get
            Return _map
        End Get
    End Property
End Class
