' Windows Forms front end for reading and writing the settings and pins of a clock device on an
' evaluation board. Form1_Load opens two device objects offline: dut holds named register settings
' and dutPin holds device pins. Load then starts a one-shot timer that opens the connect dialog
' through mnuOnline_Click, which reopens both objects for the chosen chip type, serial number and
' I2C address and ends in GoOnline. Read and write handlers take the setting name from GetName and
' pass it to dut, or take the pin from cbxSettingPin and pass it to dutPin. The shared fields
' chipType and letter are set by the dialog and the DSPLL radio buttons, and several menu handlers
' read them later. Every handler reports its result through MakeStatusMessage.
Option Explicit On

Imports MCUInterface.MCUInterface
Imports MCUInterface.PrecisionClockEVB

Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used as the window caption at load and as the caption of every message box raised through
    ''' MakeStatusMessage and the log-clearing prompt.
    ''' </summary>
    Private Const TITLE As String = "Si537x Setting Utility"

    '*** Variables to hold the selected input/output and their board index
    Private letter As String
    '*** Help file
    Private Const HELP_FILE As String = "\Si537xDSPLLsimUserGuide.pdf"
    '*** DUT
    Private dut As PrecisionClock.PrecisionClk
    ''' <summary>
    ''' Pin-level counterpart of dut. It is opened and reopened alongside dut, and its Connected
    ''' flag is the only check mnuEVB_Click makes before querying the board.
    ''' </summary>
    Private dutPin As PrecisionClock.PrecisionClkPin
    ''' <summary>
    ''' Set to -1 in Form1_Load and passed as the last argument when mnuICALAll_Click opens its
    ''' temporary device object.
    ''' </summary>
    Private slaveAddress As Integer
    '*** current directory of the program
    Private runTimeDirectory As String
    ''' <summary>
    ''' Copied from the connect dialog only when it returns Connect or Disconnect. Until then it
    ''' holds the enum's default value. Most menu handlers compare it against a fixed list of nine
    ''' chip types, and only for those types do they make register-level calls on dut.
    ''' </summary>
    Private chipType As PrecisionClock.ChipTypeOption

    ''' <summary>
    ''' Runs the message loop on the My.Forms default instance of Form1, so Form1 is created by the
    ''' My framework rather than by an explicit New here.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()

        Application.Run(My.Forms.Form1)

    End Sub

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim frm As New frmOpenDevice
        Dim result As String = System.Reflection.Assembly.GetAssembly(frm.GetType).GetName.Version.ToString
        MsgBox("Si537x Setting Utility " & result & vbCrLf & "Copyright " & Now.Year.ToString & " Example Corp" & vbCrLf & "Si537x EVB Software Release 3.1" & vbCrLf & "Build Date: April 3, 2012", MsgBoxStyle.Information, "About")
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ' runTimeDirectory is captured in Form1_Load and has no trailing backslash, so HELP_FILE
        ' must start with one for the path to join correctly.
        System.Windows.Forms.Help.ShowHelp(Me, runTimeDirectory & HELP_FILE)
    End Sub

    ''' <summary>
    ''' Runs four independent queries against the board identified by dutPin.SerialNumber. Each
    ''' query has its own Try, so one failure sets only its own line to "not available" and the
    ''' remaining lines are still filled.
    ''' </summary>
    Private Sub mnuEVB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEVB.Click
        If dutPin.Connected = False Then
            MakeStatusMessage(True, "Please connect to the device before reading the version information.")
            Exit Sub
        End If
        Dim msg1 As String = "EVB Serial Number: "
        Dim msg2 As String = "MCU Firmware Version: "
        Dim msg3 As String = "CPLD Build: "
        Dim msg4 As String = "EVB Type: "
        ' Collects message and stack trace for every failed query, separated by blank lines, so
        ' all failures appear in one box.
        Dim excmsg As String = ""
        Try
            msg1 = msg1 & PrecisionClockEVB.Identifier.Query(dutPin.SerialNumber, PrecisionClockEVB.Identifier.QueryTypeOption.EVBSerial) & vbCrLf
        Catch ex As Exception
            msg1 = msg1 & "not available" & vbCrLf
            excmsg = excmsg & ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try
        Try
            msg2 = msg2 & PrecisionClockEVB.Identifier.Query(dutPin.SerialNumber, PrecisionClockEVB.Identifier.QueryTypeOption.MCUVersion) & vbCrLf
        Catch ex As Exception
            msg2 = msg2 & "not available" & vbCrLf
            excmsg = excmsg & ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try
        Try
            msg3 = msg3 & PrecisionClockEVB.Identifier.Query(dutPin.SerialNumber, PrecisionClockEVB.Identifier.QueryTypeOption.CPLDVersion) & vbCrLf
        Catch ex As Exception
            msg3 = msg3 & "not available" & vbCrLf
            excmsg = excmsg & ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try
        Try
            msg4 = msg4 & PrecisionClockEVB.Identifier.Query(dutPin.SerialNumber, PrecisionClockEVB.Identifier.QueryTypeOption.EVBType) & vbCrLf
        Catch ex As Exception
            msg4 = msg4 & "not available" & vbCrLf
            excmsg = excmsg & ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try

        ' The exception text is appended only when at least one query failed. If all four succeed,
        ' the box shows just the four labelled lines.
        If excmsg.Length = 0 Then
            MakeStatusMessage(True, msg1 & msg2 & msg3 & msg4)
        Else
            MakeStatusMessage(True, msg1 & msg2 & msg3 & msg4 & " " & excmsg)
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: the format radio state is applied first, then both device objects are
    ''' created, then the selection controls and pin list are filled from them, and only after that
    ''' does the timer start that opens the connect dialog.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = TITLE
        slaveAddress = -1
        ' The current directory at startup, not necessarily the executable's folder. The help path
        ' and the log file path are both built from this value.
        runTimeDirectory = System.IO.Directory.GetCurrentDirectory()
        ' The library's temporary register-map directory gets a trailing backslash here, unlike
        ' runTimeDirectory.
        MCUInterface.ClockFileReader.TEMP_REG_MAP_DIR = System.IO.Directory.GetCurrentDirectory() & "\"

        '*** Initialize format options
        rbHex_CheckedChanged(sender, e)

        ' dut is opened offline with a default chip type and a placeholder serial string, so that
        ' the setting lists can be filled before any hardware is attached. mnuOnline_Click and
        ' ChangeI2CAddress reopen it later.
        dut = New PrecisionClock.PrecisionClk
        dut.Open(False, PrecisionClock.ChipTypeOption.Si5375, "Precision Clock EVB")
        ' Both selection controls are filled from the same dut with opposite flags. GetName
        ' decides which control supplies the setting name, based on rbRegister.
        ctlSettingReg.AddSettings(dut, True)
        ctlSettingAlpha.AddSettings(dut, False)
        dutPin = New PrecisionClock.PrecisionClkPin
        dutPin.Open(False, PrecisionClock.ChipTypeOption.Si5375, "Precision Clock EVB")

        '*** Initialize pins
        Dim i As Integer
        ' The loop index is also the pin description index. The item order therefore matches
        ' GetPinDescription, and the pin handlers use cbxSettingPin.SelectedIndex directly as that
        ' index. At load each item shows the pin number, while mnuOnline_Click refills the list
        ' with names only.
        For i = 0 To dutPin.PinDescriptionCount - 1
            cbxSettingPin.Items.Add(dutPin.GetPinDescription(i).name.Value & " (Pin " & dutPin.GetPinDescription(i).pinNumber.ToString & ")")
        Next

        ' These settings decide which menu items are reachable. The logging and settings-file
        ' items are hidden, so their handlers can't be reached from the menu. The DSPLL group is
        ' shown but stays disabled until GoOnline(True).
        mnuOpenFileAllDSPLLs.Visible = True
        mnuSaveRegMapAllDSPLLs.Visible = True
        gbxDSPLL.Visible = True
        gbxDSPLL.Enabled = False
        mnuEnableLogging.Visible = False
        mnuViewLogFile.Visible = False
        mnuClearLogFile.Visible = False
        mnuBar1.Visible = False
        mnuBar2.Visible = False
        mnuSaveSettings.Visible = False
        mnuOpenSettings.Visible = False
        mnuICALAll.Visible = True

        ' Selecting index 0 raises cbxSettingPin_SelectedIndexChanged, which fills the pin option
        ' list. This assumes dutPin reported at least one pin description.
        cbxSettingPin.SelectedIndex = 0

        MakeStatusMessage(False, "Ready")

        ' The connect dialog is opened from the first timer tick rather than inside Load, so it
        ' appears only after the main form has finished loading.
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Stopping the timer and dropping the reference makes the dialog open only once per run.
    ''' Nothing is passed for both arguments because mnuOnline_Click does not use them.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1 = Nothing
        mnuOnline_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Every setting read and write uses this name. It comes from ctlSettingReg when rbRegister is
    ''' checked and from ctlSettingAlpha otherwise.
    ''' </summary>
    Private Function GetName() As String
        If rbRegister.Checked = True Then
            Return ctlSettingReg.SelectedSettingName
        Else
            Return ctlSettingAlpha.SelectedSettingName
        End If
    End Function

    ''' <summary>
    ''' Takes no arguments so it can be attached to the controls' CtlSelectedIndexChanged events in
    ''' GoOnline, and it is also called directly by rbAlpha and rbRegister. The dut check guards
    ''' calls that arrive before Form1_Load has created it.
    ''' </summary>
    Private Sub cbxSetting_SelectedIndexChanged()
        If dut Is Nothing Then
            Exit Sub
        End If

        '*** Initialize write option(s)
        Dim setting As ChipConfiguration.settingType = dut.GetSettingInformation(GetName)
        ' Settings that list named values get a drop-down of those values. Settings without them
        ' hide the option group, and only the numeric write box remains.
        If setting.optionInformation.Hasoption = True Then
            gbxRegWriteOption.Visible = True
            cbxRegWriteOption.Items.Clear()
            Dim i As Integer
            For i = 0 To setting.optionInformation.optionCount - 1
                ' Each item reads as the short description, then " = 0x", then the value in hex.
                ' For example, an option with value 10 appears as "... = 0xA". Item positions
                ' equal option indices, which btnRegWriteOption_Click depends on.
                cbxRegWriteOption.Items.Add(setting.optionInformation.GetoptionAt(i).shortDescription.ToString & " = 0x" & setting.optionInformation.GetoptionAt(i).Getvalue2.IntValue.ToString("X"))
            Next
            ' Preselecting the first entry ensures btnRegWriteOption_Click always has a valid
            ' index to look up.
            cbxRegWriteOption.SelectedIndex = 0
        Else
            gbxRegWriteOption.Visible = False
        End If
    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Try
            ' The decimal from the numeric box is converted to UInt64. A negative value makes
            ' Convert.ToUInt64 throw OverflowException, which is reported through the Catch below.
            dut.WriteSetting(GetName, System.Convert.ToUInt64(nudWriteValue.Value))
            MakeStatusMessage(False, "Write completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    Private Sub btnRegWriteOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegWriteOption.Click
        Try
            ' The value to write is looked up again from the setting's option list using the combo
            ' index, rather than parsed back out of the displayed item text.
            Dim val As Integer = dut.GetSettingInformation(GetName).optionInformation.GetoptionAt(cbxRegWriteOption.SelectedIndex).Getvalue2.IntValue
            dut.WriteSetting(GetName, System.Convert.ToUInt64(val))
            MakeStatusMessage(False, "Write completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the raw value, shows it, then searches the setting's options for one whose value
    ''' equals it so that its description can be shown next to the number.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Try
            Dim isAMatch As Boolean = False
            Dim idx As Integer
            Dim optionInfo As ChipConfiguration.optionInformationType
            Dim regvalue As Decimal = dut.ReadSetting(GetName)
            ' Assigning a value outside the box's Minimum and Maximum throws
            ' ArgumentOutOfRangeException. The Catch then resets the box to 0.
            nudReadValue.Value = regvalue

            If dut.GetSettingInformation(GetName).optionInformation.Hasoption = True Then
                optionInfo = dut.GetSettingInformation(GetName).optionInformation
                For idx = 0 To optionInfo.GetoptionCount - 1
                    ' Exit For on the first hit leaves idx on the matching option. For example, a
                    ' read value of 3 with option values 0, 1, 3 stops with idx = 2. If nothing
                    ' matches, isAMatch ends False and the description box is cleared.
                    isAMatch = optionInfo.GetoptionAt(idx).Getvalue2.IntValue = regvalue

                    If isAMatch Then
                        Exit For
                    End If
                Next
                If isAMatch Then
                    tbxRegReadOption.Text = optionInfo.GetoptionAt(idx).shortDescription.ToString
                Else
                    tbxRegReadOption.Text = ""
                End If
            Else
                tbxRegReadOption.Text = ""
            End If

            MakeStatusMessage(False, "Read completed")
        Catch ex As Exception
            nudReadValue.Value = 0
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the option list for the chosen pin. Options with a description show "description =
    ''' name", others show just the name. The item order follows GetpinOptionAt, which
    ''' btnWriteStringPin_Click relies on.
    ''' </summary>
    Private Sub cbxSettingPin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSettingPin.SelectedIndexChanged
        Dim pin As ChipConfiguration.pinDescriptionType = dutPin.GetPinDescription(cbxSettingPin.SelectedIndex)

        If cbxWritePinOption.Items.Count > 0 Then
            cbxWritePinOption.Items.Clear()
        End If
        Dim i As Integer
        For i = 0 To pin.pinOptionCount - 1
            If pin.GetpinOptionAt(i).Hasdescription = True Then
                cbxWritePinOption.Items.Add(pin.GetpinOptionAt(i).description.ToString & " = " & pin.GetpinOptionAt(i).name.Value)
            Else
                cbxWritePinOption.Items.Add(pin.GetpinOptionAt(i).name.Value)
            End If
        Next

        ' Assumes the pin has at least one option. An empty list makes this assignment throw.
        cbxWritePinOption.SelectedIndex = 0

    End Sub

    Private Sub btnWriteBytePin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteBytePin.Click
        If cbxSettingPin.SelectedIndex = -1 Then
            Exit Sub
        End If
        Try
            ' Convert.ToByte throws OverflowException for values above 255 or below 0, and that is
            ' reported through the Catch.
            dutPin.SetPin(dutPin.GetPinDescription(cbxSettingPin.SelectedIndex).name.Value, System.Convert.ToByte(nudWritePin.Value))
            MakeStatusMessage(False, "Write completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    Private Sub btnWriteStringPin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteStringPin.Click
        If cbxSettingPin.SelectedIndex = -1 Then
            Exit Sub
        End If
        Try
            ' Writes the chosen option's name as a string, unlike btnWriteBytePin_Click, which
            ' writes a raw byte.
            dutPin.SetPin(dutPin.GetPinDescription(cbxSettingPin.SelectedIndex).name.Value, dutPin.GetPinDescription(cbxSettingPin.SelectedIndex).GetpinOptionAt(Me.cbxWritePinOption.SelectedIndex).name.ToString)
            MakeStatusMessage(False, "Write String completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    Private Sub btnReadPin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadPin.Click
        If cbxSettingPin.SelectedIndex = -1 Then
            Exit Sub
        End If

        Try
            ' The same pin is read twice: once as a number into the numeric box and once as text
            ' into the string box.
            nudReadBytePin.Value = dutPin.GetPin(dutPin.GetPinDescription(cbxSettingPin.SelectedIndex).name.Value)
            tbxReadStringPin.Text = dutPin.GetPinAsString(dutPin.GetPinDescription(cbxSettingPin.SelectedIndex).name.Value)
            MakeStatusMessage(False, "Read completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Always stamps the status bar with the local long time and the message, for example "10:15:02
    ''' AM - Write completed", with the format depending on culture. It raises a modal box only when
    ''' makeMsgBox is True.
    ''' </summary>
    Private Sub MakeStatusMessage(ByVal makeMsgBox As Boolean, ByVal msg As String)
        If makeMsgBox = True Then
            MsgBox(msg, MsgBoxStyle.Information, TITLE)
        End If
        sbpStatus.Text = Now.ToLongTimeString() & " - " & msg
    End Sub

    ''' <summary>
    ''' The two radio handlers set the same four boxes. Each derives the setting from its own
    ''' button, so when both fire during a switch, the final state still matches the selected
    ''' button.
    ''' </summary>
    Private Sub rbHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHex.CheckedChanged
        nudReadValue.Hexadecimal = rbHex.Checked
        nudWriteValue.Hexadecimal = rbHex.Checked
        nudReadBytePin.Hexadecimal = rbHex.Checked
        nudWritePin.Hexadecimal = rbHex.Checked
    End Sub

    Private Sub rbDecimal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDecimal.CheckedChanged
        nudReadValue.Hexadecimal = Not rbDecimal.Checked
        nudWriteValue.Hexadecimal = Not rbDecimal.Checked
        nudReadBytePin.Hexadecimal = Not rbDecimal.Checked
        nudWritePin.Hexadecimal = Not rbDecimal.Checked
    End Sub

    ''' <summary>
    ''' Loads a register map file into dut. Cancelling only updates the status bar. Errors from the
    ''' dialog or from parsing the file are caught and shown together with the library's message.
    ''' </summary>
    Private Sub mnuOpenReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenRegMap.Click
        Try
            OpenFileDialog.Title = "Open register map file"
            OpenFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
            If OpenFileDialog.ShowDialog() = DialogResult.OK Then
                dut.ReadRegisterMapFile(OpenFileDialog.FileName)
                MakeStatusMessage(False, "Open complete")
            Else
                MakeStatusMessage(False, "Open cancelled")
                Exit Sub
            End If
        Catch ex As Exception
            MakeStatusMessage(True, "Cannot open the specified file. " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The file name, board serial, base I2C address and chipType are handed to frmLoadFile, which
    ''' does the work across all DSPLLs. The first argument is True here and False in the save
    ''' handler, and that is the only difference between the two calls.
    ''' </summary>
    Private Sub mnuOpenFileAllDSPLLs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenFileAllDSPLLs.Click
        OpenFileDialog.Title = "Open register map file"
        OpenFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            Dim frm As New frmLoadFile
            frm.SetCommParams(True, OpenFileDialog.FileName, dut.SerialNumber, PrecisionClockEVB.Identifier.I2C_ADDR_A, chipType)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub mnuSaveRegMapAllDSPLLs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveRegMapAllDSPLLs.Click
        SaveFileDialog.Title = "Save register map file"
        SaveFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim frm As New frmLoadFile
            frm.SetCommParams(False, SaveFileDialog.FileName, dut.SerialNumber, PrecisionClockEVB.Identifier.I2C_ADDR_A, chipType)
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Writes dut's register map to a text file. Cancel and failure are reported the same way as in
    ''' mnuOpenReg_Click.
    ''' </summary>
    Private Sub mnuSaveReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveRegMap.Click
        Try
            SaveFileDialog.Title = "Save register map file"
            SaveFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
            If SaveFileDialog.ShowDialog() = DialogResult.OK Then
                dut.WriteRegisterMapTextFile(SaveFileDialog.FileName)
                MakeStatusMessage(False, "Save complete")
            Else
                MakeStatusMessage(False, "Save cancelled")
                Exit Sub
            End If
        Catch ex As Exception
            MakeStatusMessage(True, "Cannot save the specified file. " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a settings-file manager around the chosen path. For chip types that have a register
    ''' map it also gets dut, and for the others it gets only the pin object. Then it saves.
    ''' </summary>
    Private Sub mnuSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveSettings.Click
        SaveFileDialog.Title = "Create or select a file for saving"
        SaveFileDialog.Filter = "XML files (*.xml)|*.xml|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim fm As PrecisionClock.SettingsFileManager
            Try
                ' The same nine-type list appears in the open, reset, read-all, write-all and ICAL
                ' handlers. Adding a register-map chip type means extending every copy.
                If chipType = PrecisionClock.ChipTypeOption.Si5379 Or chipType = PrecisionClock.ChipTypeOption.Si5380 Or _
                   chipType = PrecisionClock.ChipTypeOption.Si5374 Or chipType = PrecisionClock.ChipTypeOption.Si5375 Or chipType = PrecisionClock.ChipTypeOption.Si5376 Or _
                   chipType = PrecisionClock.ChipTypeOption.Si5377 Or chipType = PrecisionClock.ChipTypeOption.Si5375A Or chipType = PrecisionClock.ChipTypeOption.Si5374A Or chipType = PrecisionClock.ChipTypeOption.Si5378 Then
                    fm = New PrecisionClock.SettingsFileManager(SaveFileDialog.FileName, chipType, dutPin, dut)
                Else
                    fm = New PrecisionClock.SettingsFileManager(SaveFileDialog.FileName, chipType, dutPin)
                End If
                ' Me.letter is the DSPLL chosen last, in the connect dialog or with the DSPLL radio
                ' buttons.
                fm.Save2(Me.letter, "")
                MakeStatusMessage(False, "The file save is completed")
            Catch ex As Exception
                MakeStatusMessage(True, "The file save was unsuccesful. " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses two separate Try blocks, so the read-back of pins and registers in the second block
    ''' still runs after a parse failure in the first.
    ''' </summary>
    Private Sub mnuOpenSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenSettings.Click
        OpenFileDialog.Title = "Select a file to open"
        OpenFileDialog.Filter = "XML files (*.xml)|*.xml|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        If OpenFileDialog.ShowDialog = DialogResult.OK Then
            Dim fm As PrecisionClock.SettingsFileManager
            Try
                If chipType = PrecisionClock.ChipTypeOption.Si5379 Or chipType = PrecisionClock.ChipTypeOption.Si5380 Or _
                   chipType = PrecisionClock.ChipTypeOption.Si5374 Or chipType = PrecisionClock.ChipTypeOption.Si5375 Or chipType = PrecisionClock.ChipTypeOption.Si5375A Or _
                   chipType = PrecisionClock.ChipTypeOption.Si5376 Or chipType = PrecisionClock.ChipTypeOption.Si5377 Or chipType = PrecisionClock.ChipTypeOption.Si5374A Or chipType = PrecisionClock.ChipTypeOption.Si5378 Then
                    fm = New PrecisionClock.SettingsFileManager(OpenFileDialog.FileName, chipType, dutPin, dut)
                Else
                    fm = New PrecisionClock.SettingsFileManager(OpenFileDialog.FileName, chipType, dutPin)
                End If
                ' A non-empty error collection means some entries were skipped. The load is not
                ' rolled back; the user is told and processing continues.
                Dim fileErrors As PrecisionClock.SettingsFileManager.LoadFileError = fm.CheckFileParametersAndLoad()
                If fileErrors.Count > 0 Then
                    MsgBox("Some entries in the file may have been skipped when applying them in the program. Click OK to continue." & vbCrLf & "Error: " & fileErrors.ToString, MsgBoxStyle.Information, TITLE)
                    MakeStatusMessage(False, "Some entries in the file are skipped.")
                End If
            Catch ex As Exception
                MakeStatusMessage(True, "The parser did not initialize correctly. " & ex.Message)
            End Try
            Try
                ' Rereads the pins, and the registers for register-map chips, so the device
                ' objects reflect the hardware after the file was applied.
                dutPin.ReadAllPins()
                If chipType = PrecisionClock.ChipTypeOption.Si5379 Or chipType = PrecisionClock.ChipTypeOption.Si5380 Or _
                   chipType = PrecisionClock.ChipTypeOption.Si5374 Or chipType = PrecisionClock.ChipTypeOption.Si5375 Or chipType = PrecisionClock.ChipTypeOption.Si5375A Or _
                   chipType = PrecisionClock.ChipTypeOption.Si5376 Or chipType = PrecisionClock.ChipTypeOption.Si5377 Or chipType = PrecisionClock.ChipTypeOption.Si5374A Or chipType = PrecisionClock.ChipTypeOption.Si5378 Then
                    dut.ReadAllRegisters()
                End If
                MakeStatusMessage(False, "Update with the file completed")
            Catch ex As Exception
                MakeStatusMessage(True, ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The handler flips Checked itself and copies it into the library's logging flag. The log file
    ''' name is set on every toggle, always to the same path under runTimeDirectory.
    ''' </summary>
    Private Sub mnuEnableLogging_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnableLogging.Click
        mnuEnableLogging.Checked = Not mnuEnableLogging.Checked
        MCUInterface.StatusLogFile.EnableLogging = mnuEnableLogging.Checked
        MCUInterface.StatusLogFile.SetLogFileName(runTimeDirectory & "\PrecisionClockSettingLogFile.txt")
        If mnuEnableLogging.Checked = True Then
            MakeStatusMessage(False, "Logging enabled")
        Else
            MakeStatusMessage(False, "Logging disabled")
        End If

    End Sub

    Private Sub mnuViewLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewLogFile.Click
        Try
            ' Process.Start hands the log path to the shell's associated program. Only
            ' Win32Exception is caught, which covers a missing file or a missing association.
            Process.Start(runTimeDirectory & "\PrecisionClockSettingLogFile.txt")
        Catch ex As System.ComponentModel.Win32Exception
            MakeStatusMessage(True, "Cannot open the log file." & vbCrLf & "Details: " & ex.Message)
        End Try
    End Sub

    Private Sub mnuClearLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearLogFile.Click
        ' The log is cleared only when the user answers Yes.
        If MsgBox("Are you sure you want to clear the log file?", MsgBoxStyle.YesNo, TITLE) = MsgBoxResult.Yes Then
            MCUInterface.StatusLogFile.ClearLogFile()
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reset is a write of 0 to the RESET_ALL setting through dut. For chip types outside the
    ''' register-map list, only a status message is shown.
    ''' </summary>
    Private Sub mnuResetReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetReg.Click
        Try
            If chipType = PrecisionClock.ChipTypeOption.Si5379 Or chipType = PrecisionClock.ChipTypeOption.Si5380 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5374 Or chipType = PrecisionClock.ChipTypeOption.Si5375 Or chipType = PrecisionClock.ChipTypeOption.Si5376 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5377 Or chipType = PrecisionClock.ChipTypeOption.Si5375A Or chipType = PrecisionClock.ChipTypeOption.Si5374A Or chipType = PrecisionClock.ChipTypeOption.Si5378 Then
                dut.WriteSetting(PrecisionClockSettingType.RESET_ALL, System.Convert.ToUInt64(0))
                MakeStatusMessage(False, "Reset  completed")
            Else
                MakeStatusMessage(False, "Reset not available")
            End If
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    Private Sub mnuResetPin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetPin.Click
        Try
            ' The pin name is built from the DSPLL letter chosen last. The line is held low for
            ' 100 ms before it is released.
            dutPin.SetPin("rstb_" & Me.letter, "0")
            ' Sleep runs on the UI thread, so the form does not respond while the line is held.
            System.Threading.Thread.Sleep(100)
            dutPin.SetPin("rstb_" & Me.letter, "1")
            MakeStatusMessage(False, "Reset via pin completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Pins are read before registers, and registers only for register-map chip types. A failure in
    ''' ReadAllPins skips the register read.
    ''' </summary>
    Private Sub mnuReadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReadAll.Click
        Try
            dutPin.ReadAllPins()
            If chipType = PrecisionClock.ChipTypeOption.Si5379 Or chipType = PrecisionClock.ChipTypeOption.Si5380 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5374 Or chipType = PrecisionClock.ChipTypeOption.Si5375 Or chipType = PrecisionClock.ChipTypeOption.Si5376 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5377 Or chipType = PrecisionClock.ChipTypeOption.Si5375A Or chipType = PrecisionClock.ChipTypeOption.Si5374A Or chipType = PrecisionClock.ChipTypeOption.Si5378 Then
                dut.ReadAllRegisters()
            End If
            MakeStatusMessage(False, "Read all completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors mnuReadAll_Click in the write direction: pins first, then registers for register-map
    ''' chips.
    ''' </summary>
    Private Sub mnuWriteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWriteAll.Click
        Try
            dutPin.WriteAllPins()
            If chipType = PrecisionClock.ChipTypeOption.Si5379 Or chipType = PrecisionClock.ChipTypeOption.Si5380 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5374 Or chipType = PrecisionClock.ChipTypeOption.Si5375 Or chipType = PrecisionClock.ChipTypeOption.Si5376 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5377 Or chipType = PrecisionClock.ChipTypeOption.Si5375A Or chipType = PrecisionClock.ChipTypeOption.Si5374A Or chipType = PrecisionClock.ChipTypeOption.Si5378 Then
                dut.WriteAllRegisters()
            End If
            MakeStatusMessage(False, "Write all completed")
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ICAL is triggered by writing 1 to the ICAL setting of the DSPLL that dut currently
    ''' addresses.
    ''' </summary>
    Private Sub mnuIcal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIcal.Click
        Try
            If chipType = PrecisionClock.ChipTypeOption.Si5379 Or chipType = PrecisionClock.ChipTypeOption.Si5380 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5374 Or chipType = PrecisionClock.ChipTypeOption.Si5375 Or chipType = PrecisionClock.ChipTypeOption.Si5376 Or _
               chipType = PrecisionClock.ChipTypeOption.Si5377 Or chipType = PrecisionClock.ChipTypeOption.Si5375A Or chipType = PrecisionClock.ChipTypeOption.Si5374A Or chipType = PrecisionClock.ChipTypeOption.Si5378 Then
                dut.WriteSetting(PrecisionClockSettingType.ICAL, System.Convert.ToUInt64(1))
                MakeStatusMessage(False, "ICAL completed")
            Else
                MakeStatusMessage(False, "ICAL is not available")
            End If
        Catch ex As Exception
            MakeStatusMessage(True, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses a separate device object so dut keeps the address of the selected DSPLL. For each j
    ''' from 0 to 3, newdut is opened with dut's connection state, chip type and serial, pointed at
    ''' I2C_ADDR_A + j, and sent ICAL. For example, j = 2 addresses I2C_ADDR_A + 2.
    ''' </summary>
    Private Sub mnuICALAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICALAll.Click
        Dim j As Integer = 0
        Dim newdut As New PrecisionClock.PrecisionClk
        Try
            For j = 0 To 3
                newdut.Open(dut.Connected, dut.ChipType, dut.SerialNumber, slaveAddress)
                newdut.EnableI2C(True, CByte(PrecisionClockEVB.Identifier.I2C_ADDR_A + j))
                newdut.WriteSetting(PrecisionClockSettingType.ICAL, System.Convert.ToUInt64(1))
            Next
            MakeStatusMessage(False, "ICAL was set for all DSPLLs.")
        Catch ex As Exception
            ' j still holds the index of the DSPLL that failed, and the loop has stopped, so later
            ' DSPLLs were not reached. The first call shows details in a box, and the second
            ' overwrites the status bar with a shorter text.
            MakeStatusMessage(True, "ICAL cannot be set for DSPLL " & PrecisionClockEVB.Identifier.GetApolloLetter(j) & ". Details: " & ex.Message)
            MakeStatusMessage(False, "ICAL cannot be set for " & PrecisionClockEVB.Identifier.GetApolloLetter(j))
        End Try
    End Sub

    ''' <summary>
    ''' Both setting-change handlers are detached while the device objects are reopened and the
    ''' lists refilled, so the refills don't run cbxSetting_SelectedIndexChanged. Every path through
    ''' this method ends in GoOnline, which attaches them again.
    ''' </summary>
    Private Sub mnuOnline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectDevice.Click
        RemoveHandler ctlSettingAlpha.CtlSelectedIndexChanged, AddressOf cbxSetting_SelectedIndexChanged
        RemoveHandler ctlSettingReg.CtlSelectedIndexChanged, AddressOf cbxSetting_SelectedIndexChanged
        Dim frm As New frmOpenDeviceI2C
        frm.ShowDialog()
        ' Me.letter is set here and by ChangeI2CAddress.
        Me.letter = frm.ChipLetter
        ' Only Connect and Disconnect change chipType and reconfigure the objects. Any other
        ' dialog result just goes offline and keeps the previous chipType.
        If frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Connect Or frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Disconnect Then
            chipType = frm.ChipType
            Try
                ' For these five chip types the register controls and menus are cleared and
                ' disabled, and dut is not reopened. Only the pin object is reconfigured below.
                If frm.ChipType = PrecisionClock.ChipTypeOption.Si5370 Or frm.ChipType = PrecisionClock.ChipTypeOption.Si5371 Or _
                   frm.ChipType = PrecisionClock.ChipTypeOption.Si5369 Or frm.ChipType = PrecisionClock.ChipTypeOption.Si5368 Or frm.ChipType = PrecisionClock.ChipTypeOption.Si5372 Then
                    MakeStatusMessage(True, "There is no register map for this chip type, so there are no registers to control in the Register Map mode.")
                    ctlSettingAlpha.ClearItems()
                    ctlSettingReg.ClearItems()
                    cbxRegWriteOption.Items.Clear()
                    gbxRegWriteOption.Enabled = False
                    gbxRegWriteBits.Enabled = False
                    gbxRegRead.Enabled = False
                    gbxSort.Enabled = False
                    tbxRegReadOption.Text = ""
                    mnuResetReg.Enabled = False
                    mnuIcal.Enabled = False
                    mnuSaveRegMap.Enabled = False
                    mnuOpenRegMap.Enabled = False
                Else
                    gbxRegWriteOption.Enabled = True
                    gbxRegWriteBits.Enabled = True
                    gbxRegRead.Enabled = True
                    gbxSort.Enabled = True
                    mnuSaveRegMap.Enabled = True
                    mnuOpenRegMap.Enabled = True
                    If frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Connect Then
                        ' Follows the same EnableI2C-then-Open order as ChangeI2CAddress, so dut
                        ' is reopened at the address chosen in the dialog.
                        dut.EnableI2C(True, frm.SelectedI2CAddress)
                        dut.Open(True, frm.ChipType, frm.SerialNumber)
                    ElseIf frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Disconnect Then
                        dut.EnableI2C(False, 0)
                        dut.Open(False, frm.ChipType, "Precision Clock EVB")
                    End If
                    ' Refills both selection controls from the reopened dut while their change
                    ' handlers are detached.
                    ctlSettingReg.AddSettings(dut, True)
                    ctlSettingAlpha.AddSettings(dut, False)
                    mnuResetReg.Enabled = True
                    mnuIcal.Enabled = True
                End If
                If frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Connect Then
                    ' On connect, the board's CPLD is also opened and, for two chip types, digital
                    ' I/O port 1 is written with a type-specific value. Other types skip the
                    ' write. Finally always closes the CPLD, and any error goes on to the outer
                    ' Catch, which reports "Cannot connect."
                    dutPin.Open(True, frm.ChipType, frm.SerialNumber)
                    Dim cpld As New PrecisionClockEVB.CPLD
                    Try
                        cpld.Open(frm.SerialNumber)
                        If frm.ChipType = PrecisionClock.ChipTypeOption.Si5379 Then
                            cpld.WriteDigitalIOPort(1, &HAA)
                        ElseIf frm.ChipType = PrecisionClock.ChipTypeOption.Si5380 Then
                            cpld.WriteDigitalIOPort(1, 0)
                        End If
                    Catch ex As Exception
                        Throw ex
                    Finally
                        cpld.Close()
                    End Try
                Else
                    If frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Disconnect Then
                        dutPin.Open(False, frm.ChipType, "Precision Clock EVB")
                    End If
                End If
                ' The pin list is refilled with names only. Setting index 0 then rebuilds the pin
                ' option list for the first pin.
                cbxSettingPin.Items.Clear()
                Dim i As Integer
                For i = 0 To dutPin.PinDescriptionCount - 1
                    cbxSettingPin.Items.Add(dutPin.GetPinDescription(i).name.Value)
                Next
                cbxSettingPin.SelectedIndex = 0

                If frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Connect Then
                    ' Checking the radio for the dialog's letter runs ChangeI2CAddress, which
                    ' records the letter and reopens dut at that DSPLL's address. If that button
                    ' is already checked, no CheckedChanged event is raised.
                    Select Case frm.ChipLetter
                        Case "A"
                            rbA.Checked = True
                        Case "B"
                            rbB.Checked = True
                        Case "C"
                            rbC.Checked = True
                        Case "D"
                            rbD.Checked = True
                    End Select
                    ' The caption shows the chip string, the serial and the address in hex. For
                    ' example, an address of 104 appears as "I2C: 0x68".
                    Me.Text = "Si537x Setting Utility - " & PrecisionClockEVB.Identifier.GetApolloString(frm.ChipType) & " - " & frm.SerialNumber & "  I2C: 0x" & frm.SelectedI2CAddress.ToString("X")
                    GoOnline(True)
                Else
                    If frm.ConnectOptionResult = frmOpenDeviceI2C.DialogOptionsType.Disconnect Then
                        Me.Text = "Si537x Setting Utility - " & PrecisionClockEVB.Identifier.GetApolloString(frm.ChipType)
                        GoOnline(False)
                    End If
                End If
                ' Always switches to the view shown by ctlSettingAlpha. rbAlpha's handler also
                ' refreshes the write options for the selected setting.
                rbAlpha.Checked = True
            Catch ex As Exception
                MakeStatusMessage(True, "Cannot connect. " & ex.Message)
                GoOnline(False)
            End Try
        Else
            GoOnline(False)
        End If
    End Sub

    ''' <summary>
    ''' Goes offline without reopening either device object. Only their Connected flags are cleared
    ''' in GoOnline.
    ''' </summary>
    Private Sub mnuOffline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDisconnect.Click
        GoOnline(False)
    End Sub

    ''' <summary>
    ''' Always attaches both setting handlers, once each: any earlier attachment is removed first.
    ''' </summary>
    Private Sub GoOnline(ByVal online As Boolean)
        ' Online enables the DSPLL group and the all-DSPLL menus. Offline disables them and clears
        ' Connected on both dut and dutPin, which is the flag mnuEVB_Click checks.
        If online = True Then
            tbxConnectionStatus.Text = "CONNECTED"
            tbxConnectionStatus.ForeColor = System.Drawing.Color.DarkGreen
            MakeStatusMessage(False, "Connected")
            gbxDSPLL.Enabled = True
            mnuOpenFileAllDSPLLs.Enabled = True
            mnuSaveRegMapAllDSPLLs.Enabled = True
        Else
            tbxConnectionStatus.Text = "disconnected"
            tbxConnectionStatus.ForeColor = System.Drawing.Color.Firebrick
            Me.Text = "Si537x Setting Utility - " & chipType.ToString
            dut.Connected = False
            dutPin.Connected = False
            MakeStatusMessage(False, "Disconnected")
            mnuOpenFileAllDSPLLs.Enabled = False
            mnuSaveRegMapAllDSPLLs.Enabled = False
            Me.Text = "Si537x Setting Utility - " & PrecisionClockEVB.Identifier.GetApolloString(chipType)
            gbxDSPLL.Enabled = False
        End If
        RemoveHandler ctlSettingReg.CtlSelectedIndexChanged, AddressOf cbxSetting_SelectedIndexChanged
        RemoveHandler ctlSettingAlpha.CtlSelectedIndexChanged, AddressOf cbxSetting_SelectedIndexChanged
        AddHandler ctlSettingReg.CtlSelectedIndexChanged, AddressOf cbxSetting_SelectedIndexChanged
        AddHandler ctlSettingAlpha.CtlSelectedIndexChanged, AddressOf cbxSetting_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Acts only for the button that became checked, so switching views refreshes the option list
    ''' once rather than once per button.
    ''' </summary>
    Private Sub rbAlpha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlpha.CheckedChanged
        If rbAlpha.Checked = True Then
            ctlSettingAlpha.CtlVisible = True
            ctlSettingReg.CtlVisible = False
            cbxSetting_SelectedIndexChanged()
        End If
    End Sub

    Private Sub rbRegister_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRegister.CheckedChanged
        If rbRegister.Checked = True Then
            ctlSettingAlpha.CtlVisible = False
            ctlSettingReg.CtlVisible = True
            cbxSetting_SelectedIndexChanged()
        End If
    End Sub

    Private Sub mnuGetLatest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGetLatest.Click
        Try
            System.Diagnostics.Process.Start("http://www.clockvendor.example/timing-software")
        Catch ex As Exception
            MakeStatusMessage(True, "Cannot open the webpage: " & vbCrLf & "http://www.clockvendor.example/timing-software" & vbCrLf & "Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the four DSPLL radio buttons maps to one letter and shares the address change logic
    ''' in ChangeI2CAddress.
    ''' </summary>
    Private Sub rbA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA.CheckedChanged
        ChangeI2CAddress("A")
    End Sub

    Private Sub rbB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbB.CheckedChanged
        ChangeI2CAddress("B")
    End Sub

    Private Sub rbC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbC.CheckedChanged
        ChangeI2CAddress("C")
    End Sub

    Private Sub rbD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbD.CheckedChanged
        ChangeI2CAddress("D")
    End Sub


    ''' <summary>
    ''' Makes letter the current DSPLL. It looks up the letter's I2C address, updates the caption,
    ''' then points dut at that address and reopens it with its current connection state, chip type
    ''' and serial. dutPin is not touched. The parameter shadows the field, so Me.letter is needed
    ''' to store it.
    ''' </summary>
    Private Sub ChangeI2CAddress(ByVal letter As String)
        ' The radio buttons can raise CheckedChanged before Form1_Load has created dut, so those
        ' calls are ignored.
        If dut Is Nothing Then
            Exit Sub
        End If
        Me.letter = letter
        Dim addr As Byte = PrecisionClockEVB.Identifier.GetI2CAddress(letter, True)
        Me.Text = "Si537x Setting Utility - " & PrecisionClockEVB.Identifier.GetApolloString(dut.ChipType) & " - " & dut.SerialNumber & " - I2C Address: 0x" & addr.ToString("X") & " - DSPLL: " & letter
        ' Passing dut.Connected unchanged means switching DSPLL never changes whether the tool is
        ' online or offline.
        dut.EnableI2C(dut.Connected, addr)
        dut.Open(dut.Connected, dut.ChipType, dut.SerialNumber)
        MakeStatusMessage(False, "DSPLL changed")

    End Sub
End Class
