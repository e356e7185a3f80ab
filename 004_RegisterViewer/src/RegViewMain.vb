' A Windows Forms viewer that reads a 256-byte register map from a USB-connected evaluation board
' through an Operations object and shows it in a grid of 16 rows by 16 address/data column pairs.
' On load the form builds the DataTable with fixed address numbers, then a one-shot timer opens
' the board selection dialog. That dialog sets the identifier and I2C address on Operations and
' marks the identifier valid, and every device action checks that flag before calling Operations.
' The bytes from the last read stay in the data field, are redrawn whenever the number format
' changes, and are reused by save and print.
Imports Microsoft.VisualBasic.ControlChars
Imports MCUInterface
Imports MCUInterface.F32xMCUCommunication
Imports System.IO
Imports System.Reflection
Imports PrecisionClock
Imports PrecisionClockEVB
Imports System.Data
Imports System.ComponentModel


Public Class RegViewMain
    Inherits System.Windows.Forms.Form


#Region " Construction "
    Private Const TITLE As String = "Si537x Register Viewer" 'The program title to appear on the form bar 
    Private Const HELP_FILE As String = "\Si537xDSPLLsimUserGuide.pdf"
    ''' <summary>
    ''' Comes from the selection dialog and is passed with the DSPLL letter to
    ''' Identifier.GetI2CAddress, so it changes the computed I2C address.
    ''' </summary>
    Private _isA2Zero As Boolean
    ''' <summary>
    ''' The current DSPLL letter, normally "A" to "D", shown in the title and status bar; pin reset
    ''' passes only its first character.
    ''' </summary>
    Private _letter As String
#End Region

#Region " Log Feature "
    Private Const LOG_FILE As String = "\RegisterViewerLog.txt"
#End Region

#Region " member variables "
    ''' <summary>
    ''' Set True only when the selection dialog returns OK; read, reset, ICAL and firmware actions
    ''' refuse to run and alert while it is False.
    ''' </summary>
    Private _validMcuID As Boolean
    Private _mainTitle As String
    Private ops As Operations = Nothing
    ''' <summary>
    ''' Stays Nothing until the first read; the format, save and print handlers test for Nothing and
    ''' do nothing before then.
    ''' </summary>
    Private data() As Byte
    Private table As DataTable
    Private _runtimeDirectory As String
    Private Const ROW As Byte = 16
    Private Const COL As Byte = 16
    ''' <summary>
    ''' Converting ROW to Short first makes the product a Short, because Byte times Byte gives a
    ''' Byte and 256 does not fit in one.
    ''' </summary>
    Private Const MAX As Short = CShort(ROW) * COL '256

#End Region

#Region " form methods "

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = TITLE
        _mainTitle = TITLE

        _runtimeDirectory = Directory.GetCurrentDirectory

        StatusLogFile.SetLogFileName(_runtimeDirectory & LOG_FILE)

        ops = New Operations

        ' 256 / 16 * 2 - 1 gives an upper bound of 31, so there are 32 names alternating addr0,
        ' data0, addr1, data1 through addr15, data15.
        Dim colnames(MAX / 16 * 2 - 1) As String
        Dim count As Integer = 0
        For i As Integer = 0 To colnames.Length - 1 Step 2
            colnames(i) = "addr" & count.ToString
            colnames(i + 1) = "data" & count.ToString
            count += 1
        Next

        table = New DataTable
        For i As Integer = 0 To colnames.Length - 1
            table.Columns.Add(colnames(i)).DefaultValue = ""
        Next

        'set all cells to blank
        Dim cells(colnames.Length - 1) As Object
        ' Each of the 16 rows starts from an array of Nothing, so every cell takes the column
        ' default of an empty string.
        For i As Integer = 0 To ROW - 1
            table.Rows.Add(cells)
        Next

        'add address numbers
        count = 0
        ' Address columns sit at even indexes, and each cell gets j + count * 16, so a pair covers
        ' 16 consecutive registers reading down; for example column 4 (count 2), row 3 holds 35.
        For i As Integer = 0 To table.Columns.Count - 1 Step 2
            For j As Integer = 0 To ROW - 1
                table.Rows(j)(i) = j + count * ROW
            Next
            count += 1
        Next
        dgMap.DataSource = table

        ' The DSPLL menu is visible but stays disabled until a selection that includes an I2C
        ' address.
        mnuDSPLL.Visible = True
        mnuDSPLL.Enabled = False
        _letter = "A"

        mnuICALAll.Visible = True

        mnuCommunication.Visible = False

        SaveFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        ' A 100 ms delay lets the form finish showing before the modal selection dialog opens from
        ' the tick handler.
        LoadFormTimer.Interval = 100
        LoadFormTimer.Start()

    End Sub

    Private Sub LoadFormTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFormTimer.Tick
        ' Stopping and dropping the timer makes the selection dialog open automatically only once.
        LoadFormTimer.Stop()
        LoadFormTimer = Nothing
        Call mnuSelectUSB_Click(sender, e)
    End Sub

    Private Sub EnableControls(ByVal enable As Boolean)
        btnReadAll.Enabled = enable
        gbxColFormat.Enabled = enable
    End Sub

    Private Sub btnReadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAll.Click
        If _validMcuID Then

            EnableControls(False)

            data = ops.ReadAllRegisters() 'get the data

            ' There are three outcomes: no bytes clears the grid, fewer than 256 fills the grid
            ' and leaves the missing cells blank, and a full read fills every cell.
            If data.Length = 0 Then
                MakeMsgBox("Error with reading all the registers. No data was returned.")
                WriteStatus("Error with reading all the registers. No data was returned.")

                ' Only the binding is dropped; table and the empty data array remain, so a later
                ' format change runs PutArrayInTable, which blanks every cell and binds the table
                ' again.
                dgMap.DataSource = Nothing
            ElseIf data.Length < MAX Then
                MakeMsgBox("Error reading the registers. Only " & data.Length.ToString & " bytes were returned.")
                WriteStatus("Error with reading all the registers. valid data count = " & data.Length.ToString)
                'switch it to string
                PutArrayInTable()
            Else

                'switch it to string
                PutArrayInTable()

                WriteStatus("Read all completed")
            End If

            EnableControls(True)
        Else
            AlertInvalidUSBIdentifier()
        End If
    End Sub

    ''' <summary>
    ''' Walks the odd (data) columns with i counting column pairs, so the register index starts at i
    ''' * 16 and rises down the rows, matching the address column to its left; for example column 3
    ''' (i = 1), row 5 shows data(21). Indexes at or beyond data.Length are written as blanks, which
    ''' handles short reads.
    ''' </summary>
    Private Sub PutArrayInTable()
        'switch it to string
        Dim i As Integer = 0
        For x As Integer = 1 To table.Columns.Count - 1 Step 2
            Dim counter As Integer = i * ROW
            For j As Integer = 0 To table.Rows.Count - 1
                If counter >= data.Length Then
                    table.Rows(j)(x) = ""
                Else
                    table.Rows(j)(x) = FormatData(data(counter))
                End If
                counter += 1
            Next
            i += 1
        Next

        'connect table to datagrid
        dgMap.DataSource = table
    End Sub

    ''' <summary>
    ''' Decimal pads to three characters, so 7 becomes "  7". Hex uses Hex with no leading zero plus
    ''' "h", so 10 becomes " Ah" and 255 becomes "FFh".
    ''' </summary>
    Private Function FormatData(ByVal data As Byte) As String
        Dim retval As String

        If rbDecimal.Checked Then
            retval = data.ToString.PadLeft(3)
        Else
            retval = (Hex(data) & "h").PadLeft(3)
        End If

        Return retval
    End Function

    Private Sub WriteStatus(ByVal msg As String)
        ' Each message replaces the previous one and is prefixed with the local time in long
        ' format.
        sbpStatus.Text = Now.ToLongTimeString & " - " & msg
    End Sub

    Private Sub MakeMsgBox(ByVal topMsg As String)
        ' Every caller's message gets the same advice about connection and driver appended.
        MsgBox(topMsg & vbCrLf & _
            "Verify that the device is connected to the PC and that the driver is installed correctly.", _
            MsgBoxStyle.Exclamation, TITLE)
    End Sub


    Private Sub rbDecimal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDecimal.CheckedChanged
        ' Changing the selection raises CheckedChanged on both radio buttons, so each switch
        ' redraws the table twice.
        If data Is Nothing Then
            Return
        End If
        PutArrayInTable()
    End Sub

    Private Sub rbHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHex.CheckedChanged
        If data Is Nothing Then
            Return
        End If
        PutArrayInTable()
    End Sub

    Private Sub mnuHelpOption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelpOption.Click
        ' The help file is looked up in the working directory recorded at load, not the
        ' executable's folder.
        Call Help.ShowHelp(Me, _runtimeDirectory & HELP_FILE)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim helper As New frmOpenDevice
        ' The version shown is taken from the assembly that contains frmOpenDevice.
        Dim verStr As String = Assembly.GetAssembly(helper.GetType).GetName.Version.ToString

        MsgBox("Si537x Register Viewer " & verStr & vbCrLf & _
        "Copyright " & Now.Year.ToString & " BradeVan" & vbCrLf & _
        "Si537x EVB Software Release 3.1" & vbCrLf & _
        "Build Date: April 3, 2012", _
               MsgBoxStyle.Information, _
               "About")
    End Sub

    Private Sub mnuEnableLogging_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnableLogging.Click
        ' The menu item's check state is toggled here by hand and then copied to the logger, and
        ' the log path is set again on every toggle.
        mnuEnableLogging.Checked = Not mnuEnableLogging.Checked
        StatusLogFile.EnableLogging = mnuEnableLogging.Checked
        StatusLogFile.SetLogFileName(_runtimeDirectory & LOG_FILE)

        If mnuEnableLogging.Checked Then
            WriteStatus("Logging enabled")
        Else
            WriteStatus("Logging disabled")
        End If

    End Sub

    Private Sub mnuViewLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewLogFile.Click
        Try
            ' Opens the log file with the shell's default program for its type; a missing file or
            ' a missing association surfaces as a Win32Exception.
            System.Diagnostics.Process.Start(_runtimeDirectory & LOG_FILE) 'used to open the default log file
        Catch ex As Win32Exception
            MakeMsgBox("Cannot open the log file." & vbCrLf & _
                       "Details: " & ex.Message)
        End Try
    End Sub

    Private Sub mnuSelectUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectUSB.Click

        Dim serNumAry As String()
        Try
            ' Nothing from the serial number query means no boards are connected; that case and
            ' any exception both return before the dialog is shown.
            serNumAry = GetConnectedUSBXpressControllers(ConnectedControllerStringOption.SerialNumber)

            If serNumAry Is Nothing Then
                MsgBox("There are no EVBs connected to the computer. Ensure that the driver and EVB are installed correctly and try again.", MsgBoxStyle.Information, TITLE)
                Return
            End If
        Catch ex As Exception
            MsgBox("There is an error communicating with the EVB. Ensure that the driver and EVB are installed correctly and try again.", MsgBoxStyle.Information, TITLE)
            Return
        End Try

        Dim ser As New frmOpenDeviceI2C

        'get the serial numbers from the driver
        ser.SetSerialNumberList(serNumAry)

        ' The dialog's values are read even when it is cancelled, but only the OK branch passes
        ' them to ops.
        Dim dr As DialogResult = ser.ShowDialog()
        Dim slaveAddress As Integer = -1 'unassigned
        Dim mcuID As String = Nothing
        Dim i2cAddress As Integer

        i2cAddress = ser.I2CSlaveAddress
        mcuID = ser.SerialNumber
        _letter = ser.Letter
        _isA2Zero = ser.IsA2Zero

        ' Cleared before the result is checked, so cancelling leaves no valid device even if one
        ' was selected earlier.
        _validMcuID = False

        If dr = Windows.Forms.DialogResult.OK Then

            If slaveAddress > -1 Then
                _mainTitle = TITLE & " - " & mcuID & " - Slave Address: " & slaveAddress.ToString
                ops.SetMCUID(mcuID, slaveAddress, -1)
            ElseIf i2cAddress > -1 Then
                ' The dialog's address is passed to ops first, then ChangeI2CAddress recomputes it
                ' from the letter, updates the menus and title, and sets ops again.
                ops.SetMCUID(mcuID, -1, i2cAddress)

                Call ChangeI2CAddress(_letter)
                mnuDSPLL.Enabled = True
            Else
                ' With no address from the dialog, the title shows only the identifier and ops
                ' gets -1 for both addresses.
                _mainTitle = TITLE & " - " & mcuID
                ops.SetMCUID(mcuID, -1, -1)
            End If

            _validMcuID = True
            WriteStatus("EVB selected")

        Else
            _mainTitle = TITLE
            WriteStatus("No EVB selected")
        End If

        ' The title is applied once for all branches; in the I2C branch, _mainTitle was already
        ' built by ChangeI2CAddress.
        Me.Text = _mainTitle
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Public Sub AlertInvalidUSBIdentifier()
        MakeMsgBox("There is no EVB identifier assigned so the program cannot connect. Please try again by clicking File -> Select EVB.")
        WriteStatus("No EVB identifier assigned")
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If data Is Nothing Then
            Exit Sub
        End If
        ' Controls stay disabled while the save dialog is open and the export runs, then are
        ' enabled again whatever the outcome.
        EnableControls(False)
        SaveFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' The radio selection decides whether the file is written in hex or in decimal.
                Operations.ExportDataToTextFile(SaveFileDialog.FileName, data, rbHex.Checked)
                WriteStatus("Export complete")
            Catch ex As Exception
                MsgBox("Exporting the data to the text file failed possibly. All data may not be saved. Details: " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                WriteStatus("Export of the data failed.")
            End Try

        End If
        EnableControls(True)
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        If data Is Nothing Then
            Exit Sub
        End If
        EnableControls(False)
        Try
            ' Printing goes through a temporary text file with a fixed name, overwritten on each
            ' print, which is then sent to the default printer.
            Operations.ExportDataToTextFile(IO.Path.GetTempPath & "exported_canbedeleted.txt", data, rbHex.Checked)
            Operations.PrintFileToDefaultPrinter(IO.Path.GetTempPath & "exported_canbedeleted.txt")
            WriteStatus("Printing complete")
        Catch ex As Exception
            MsgBox("Printing the data to the text file failed possibly. Details: " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            WriteStatus("Printing of the data failed.")
        End Try
        EnableControls(True)
    End Sub

    Private Sub mnuClearLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearLogFile.Click
        If MsgBox("Are you sure you want to clear the log file?", MsgBoxStyle.YesNo, TITLE) = MsgBoxResult.Yes Then
            ' The log file is cleared only after the user confirms with Yes.
            StatusLogFile.ClearLogFile()
        End If
    End Sub

    Private Sub mnuPinReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPinReset.Click
        If _validMcuID Then
            ' Pin reset opens a separate low-level connection by identifier, and Finally closes it
            ' on both success and failure; only CommunicationException is caught and logged.
            Dim pin As New PrecisionClkLowLevelPin
            Try
                pin.Open(ops.MCU_Identifier)
                pin.Reset(CChar(_letter))
                WriteStatus("The device is reset via the pin.")
            Catch ex As CommunicationException
                ex.Log()
                MakeMsgBox("The device cannot be reset via its pin. Details: " & ex.Message)
                WriteStatus("The device cannot be reset via its pin.")
            Finally
                pin.Close()
            End Try
        Else
            AlertInvalidUSBIdentifier()
        End If
    End Sub

    Private Sub mnuReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReset.Click
        If _validMcuID Then
            Try
                ' Unlike the pin reset, this goes through ops and the device registers.
                ops.ResetDevice()
                WriteStatus("The device is reset.")
            Catch ex As CommunicationException
                ex.Log()
                MakeMsgBox("The device cannot be reset via its register. Details: " & ex.Message)
                WriteStatus("The device cannot be reset via its register")
            End Try
        Else
            AlertInvalidUSBIdentifier()
        End If
    End Sub

    Private Sub mnuICAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICAL.Click
        If _validMcuID Then
            Try
                ' Runs ICAL through ops on the currently selected device; communication failures
                ' are logged and reported.
                ops.ICAL()
                WriteStatus("ICAL is set.")
            Catch ex As CommunicationException
                ex.Log()
                MakeMsgBox("ICAL cannot be set. Details: " & ex.Message)
                WriteStatus("ICAL cannot be set!")
            End Try
        Else
            AlertInvalidUSBIdentifier()
        End If
    End Sub

    Private Sub mnuICALAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICALAll.Click
        If _validMcuID Then
            Try
                ' Same pattern as ICAL, but asks ops to run it for all DSPLLs.
                ops.ICALAll()
                WriteStatus("ICAL was set for all DSPLLs.")
            Catch ex As CommunicationException
                ex.Log()
                MakeMsgBox("ICAL cannot be set for all DSPLLs. Details: " & ex.Message)
                WriteStatus("ICAL cannot be set for all DSPLLs")
            End Try
        Else
            AlertInvalidUSBIdentifier()
        End If
    End Sub

    Private Sub mnuFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFirmware.Click
        If _validMcuID Then
            ' The text returned by QueryEVBInfo is shown exactly as it comes back.
            MsgBox(ops.QueryEVBInfo, MsgBoxStyle.Information, TITLE)
        Else
            AlertInvalidUSBIdentifier()
        End If
    End Sub

    Private Sub mnuGetLatest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGetLatest.Click
        Try
            ' Opens the release web page in the default browser; any failure shows the address and
            ' error in a message box.
            System.Diagnostics.Process.Start("http://www.valmerix.com/timing-software")
        Catch ex As Exception
            MakeMsgBox("Cannot open the webpage: " & vbCrLf & _
                       "http://www.valmerix.com/timing-software" & vbCrLf & _
                       "Error: " & ex.Message)
        End Try
    End Sub

    Private Sub mnuA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuA.Click
        Call ChangeI2CAddress("A")
    End Sub

    Private Sub mnuB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuB.Click
        Call ChangeI2CAddress("B")
    End Sub

    Private Sub mnuC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC.Click
        Call ChangeI2CAddress("C")
    End Sub

    Private Sub mnuD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuD.Click
        Call ChangeI2CAddress("D")
    End Sub

    ''' <summary>
    ''' Stores the letter and checks only its menu item; a letter outside A to D leaves the checks
    ''' unchanged but is still passed to GetI2CAddress.
    ''' </summary>
    Private Sub ChangeI2CAddress(ByVal letter As String)
        _letter = letter

        Select Case letter
            Case "A"
                mnuA.Checked = True
                mnuB.Checked = False
                mnuC.Checked = False
                mnuD.Checked = False
            Case "B"
                mnuA.Checked = False
                mnuB.Checked = True
                mnuC.Checked = False
                mnuD.Checked = False
            Case "C"
                mnuA.Checked = False
                mnuB.Checked = False
                mnuC.Checked = True
                mnuD.Checked = False
            Case "D"
                mnuA.Checked = False
                mnuB.Checked = False
                mnuC.Checked = False
                mnuD.Checked = True
        End Select

        Dim I2CAddress As Byte = Identifier.GetI2CAddress(letter, _isA2Zero)

        ' The address is shown in hex without padding, so a value of 10 appears as 0xA.
        _mainTitle = TITLE & " - " & ops.MCU_Identifier & " - DSPLL: " & letter & " - I2C: 0x" & I2CAddress.ToString("X")
        Me.Text = _mainTitle

        sbpLetter.Text = "DSPLL: " & letter

        ' Keeps the current identifier and replaces only the I2C address, with -1 for the slave
        ' address.
        ops.SetMCUID(ops.MCU_Identifier, -1, I2CAddress)
        WriteStatus("DSPLL changed")
    End Sub
#End Region

End Class
