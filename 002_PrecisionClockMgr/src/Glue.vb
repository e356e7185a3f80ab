' Connects a user interface to a precision clock on an evaluation board. The class checks the
' board type stored in the board EEPROM, sets up the CPLD, and probes the clock over low-level
' I2C. It then writes defaults and single settings, and reads the frequency plan back from the
' device as report text. Register-programmed chip types go through dut, and pin-programmed ones go
' through dutPin only. Open sets hasRegisters from chipType, and most later methods branch on it,
' so the usual order is SetChipType, then CheckEVBConnectivity (which stores serialNumber), then
' Open. GetFreqPlanFromDevice fills the planAnswer fields, which SetFreqPlanInDevice and the
' *WithMembers formatters read afterwards.
Imports ChipConfiguration
Imports MCUInterface
Imports PrecisionClock
Imports FrequencyPlanner
Imports System.IO
Imports PrecisionClockEVB

''' <summary>
''' Holds one selected chip type at a time. Methods choose between the register object dut and the
''' pin object dutPin by checking hasRegisters or chipType, and they report failures through the
''' CreatedErrorMsg event rather than return codes where an allowException flag permits.
''' </summary>
Public Class Glue
    'Class Variables
    'GUI calls this class and workflow is down through Glue to DUT Objects
    Public dut As New PrecisionClk 'has registers
    ''' <summary>
    ''' Open opens dutPin for every chip type, so the Connected getter always reads from it; dut is
    ''' opened only for the register chip types.
    ''' </summary>
    Public dutPin As New PrecisionClkPin 'has pins
    ''' <summary>
    ''' Filled by GetFreqPlanFromDevice on register chips; SetFreqPlanInDevice writes it back and
    ''' the plan, lock range and phase offset text read it, so those calls need a plan loaded first.
    ''' </summary>
    Public planAnswer As FrequencyPlanValuesM
    ''' <summary>
    ''' SetFreqPlanInDevice programs the item at Count - 1 as BWSEL, and CreateLoopBWAnswer prints
    ''' the table from Count - 1 down to 0, so that same item heads the printed list.
    ''' </summary>
    Public planAnswerBW As LoopBandwidthValues
    ''' <summary>
    ''' Pin-chip plan read back by GetFreqPlanFromDevice for every pin chip type except the one with
    ''' its own Si5316 plan field below.
    ''' </summary>
    Public planAnswerPin As FrequencyPlanValuesPin
    ''' <summary>
    ''' Computed from planAnswerPin only in the pin branch of GetFreqPlanFromDevice;
    ''' CreateDiv34AnswerWithMembers prints nothing while it is Nothing.
    ''' </summary>
    Public planAnswerDiv34 As Div34Values
    ''' <summary>
    ''' Used instead of planAnswerPin whenever chipType is Si5316, in reading, writing and
    ''' formatting alike.
    ''' </summary>
    Public planAnswerSi5316 As FrequencyPlanValuesSi5316
    ''' <summary>
    ''' Copied from the register or pin plan when it is read back; it switches the fifth output and
    ''' the CKIN3/CKIN4 lines between frame-sync and plain wording in the plan text.
    ''' </summary>
    Public useFsync As Boolean
    ''' <summary>
    ''' Set by the caller, then raised to 2 whenever free run is in use. In EnableInputsAndOutputs
    ''' and in the plan text, 1, 2 and 3 select that many inputs and any other value is treated as
    ''' four.
    ''' </summary>
    Public inputCount As Integer
    ''' <summary>
    ''' Values 1 to 4 select that many outputs. In EnableInputsAndOutputs any other value enables
    ''' all five, but in the register plan text only 1 to 5 add output rows.
    ''' </summary>
    Public outputCount As Integer
    ''' <summary>
    ''' Defaults to False, so the caller must set it before WriteSetting, WriteSettingPin or
    ''' CheckEVBConnectivity do anything; while False those return early without touching hardware
    ''' or raising events.
    ''' </summary>
    Public allowUpdate As Boolean

    ''' <summary>
    ''' Changed only through SetChipType. Open, CheckEVBConnectivity, ConfigureCPLD and every
    ''' formatter read it, so a change takes effect in device access only after Open runs again.
    ''' </summary>
    Private chipType As ChipTypeOption = ChipTypeOption.Si5368
    ''' <summary>
    ''' Written only by SetCSOutputEnableBits and exposed through IsAutoselSetToManual.
    ''' </summary>
    Private isAutoselManual As Boolean
    ''' <summary>
    ''' False until Open runs; it then selects the register path in Connected, CheckDeviceControl,
    ''' WritePinAndRegDefaults, SetFreqPlanInDevice and the plan formatters.
    ''' </summary>
    Private hasRegisters As Boolean
    ''' <summary>
    ''' Each low-level, CPLD and EEPROM connection is opened by this serial number, and
    ''' CheckEVBConnectivity overwrites it with the value it is given.
    ''' </summary>
    Public serialNumber As String
    ''' <summary>
    ''' Holds the enum default until CheckEVBConnectivity reads the board EEPROM; it keeps the read
    ''' value even when that check then reports a mismatch.
    ''' </summary>
    Private evbType As EEPROM.EVBType
    ''' <summary>
    ''' CheckDeviceControl and ReadStatusRegisters open their own low-level connection at this
    ''' address, separate from dut.
    ''' </summary>
    Private i2cAddress As Integer = Identifier.I2C_ADDR_A

    ''' <summary>
    ''' Creates a user or exception error message to the UI. Use CreatedStatusMessage to display a status message.
    ''' </summary>
    ''' <param name="msg">Message text</param>
    ''' <param name="ex">Exception thrown from a lower level caught in this class</param>
    Public Event CreatedErrorMsg(msg As String, ex As Exception)
    ''' <summary>
    ''' Creates a user status message to the UI. Use CreatedErrorMsg to display a user or exception error message.
    ''' </summary>
    ''' <param name="msg">Message text</param>
    Public Event CreatedStatusMsg(msg As String)
    ''' <summary>
    ''' Raised after a register setting is read or written successfully, carrying the raw unsigned
    ''' value.
    ''' </summary>
    Public Event UpdatedSetting(settingType As PrecisionClockSettingType, newValue As ULong)
    ''' <summary>
    ''' Pin counterpart of UpdatedSetting, carrying the pin name and value as strings.
    ''' </summary>
    Public Event UpdatedSettingPin(settingType As String, newValue As String)

    ''' <summary>
    ''' dutPin is opened unconditionally, and hasRegisters is cleared before the Select, so
    ''' reopening with a pin-only chip type drops back to pin-only access.
    ''' </summary>
    Public Sub Open(connect As Boolean, resetInternalRegisterMap As Boolean)
        dutPin.Open(connect, chipType, serialNumber)
        hasRegisters = False

        ' Only the chip types listed here open dut with register access. Any type not listed
        ' leaves dut unopened, and later calls then take the pin branches.
        Select Case chipType
            Case ChipTypeOption.Si5319, ChipTypeOption.Si5324, ChipTypeOption.Si5325, ChipTypeOption.Si5326, ChipTypeOption.Si5327, ChipTypeOption.Si5328, ChipTypeOption.Si5367, ChipTypeOption.Si5368, ChipTypeOption.Si5369, ChipTypeOption.Si5374, ChipTypeOption.Si5375, ChipTypeOption.Si5376
                dut.Open(connect, chipType, serialNumber)
                hasRegisters = True
        End Select

        ' The reset table is loaded from a resource embedded in the assembly that defines
        ' Identifier, and the same table is used for every register chip type. Both conditions are
        ' plain Booleans, so the non-short-circuit And gives the same result as AndAlso.
        If hasRegisters And resetInternalRegisterMap Then 'Reset internal register map to the correct reset values
            ' This instance is created only so its type can locate the assembly that holds the
            ' resource.
            Dim dut_evb As New Identifier
            Dim resetTable As RegisterMap = DUTBase.GenericReadRegisterMapTextFile(New StreamReader( _
                                                                System.Reflection.Assembly.GetAssembly(dut_evb.GetType).GetManifestResourceStream("PrecisionClockEVB.5368_reset_regMap_all_5jun.txt")))
            ' Goes through WriteMap and therefore dut, which the hasRegisters test above
            ' guarantees was opened.
            WriteMap(resetTable)
        End If
    End Sub

    ''' <summary>
    ''' Writes each address and value of the map into dut, in the map's order.
    ''' </summary>
    Public Sub WriteMap(map As RegisterMap)
        ' An empty map writes nothing. Entries are written in index order, so if an address
        ' repeats, the later value is the one left in the device.
        For index As Integer = 0 To map.Count - 1
            dut.WriteRegister(map.Address(index), map.Register(index))
        Next
    End Sub

    ''' <summary>
    ''' The I2C address of this DSPLL, used by dut and by the low-level reads.
    ''' </summary>
    Public Sub SetI2CAddress(address As Integer)
        ' Stored before the EnableI2C call, so if CByte throws for an address outside 0 to 255,
        ' the low-level reads still use the new value while dut does not.
        i2cAddress = address
        dut.EnableI2C(True, CByte(address))
    End Sub

    ''' <summary>
    ''' Set the chip type to be serialized to the EEPROM. This can be used when reading the EVB type.
    ''' </summary>
    Public Sub SetChipType(newChipType As ChipTypeOption)
        ' Stores the type only. Call Open again so that dut, dutPin and hasRegisters follow the
        ' new type.
        chipType = newChipType
    End Sub

    ''' <summary>
    ''' These read-only properties expose private state as last set. For example, CurrentEVBType
    ''' stays at its default until CheckEVBConnectivity reads the EEPROM.
    ''' </summary>
    Public ReadOnly Property IsAutoselSetToManual As Boolean
        Get
            Return isAutoselManual
        End Get
    End Property
    Public ReadOnly Property CurrentChipType As PrecisionClock.ChipTypeOption
        Get
            Return chipType
        End Get
    End Property
    Public ReadOnly Property DeviceHasRegisters As Boolean
        Get
            Return hasRegisters
        End Get
    End Property
    Public ReadOnly Property CurrentEVBType As PrecisionClockEVB.EEPROM.EVBType
        Get
            Return evbType
        End Get
    End Property
    ''' <summary>
    ''' The getter reports only dutPin. The setter also updates dut, but only when Open marked the
    ''' chip as register-based, so an unopened dut is never touched.
    ''' </summary>
    Public Property Connected As Boolean
        Get
            Return dutPin.Connected
        End Get
        Set(value As Boolean)
            dutPin.Connected = value
            If hasRegisters = True Then
                dut.Connected = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pin chip types ask dutPin and register chip types ask dut; a chip type missing from every
    ''' Case falls through to False. WritePinAndRegDefaults relies on this to choose its wideband
    ''' writes.
    ''' </summary>
    Public ReadOnly Property IsNarrowband As Boolean
        Get
            Select Case chipType
                Case ChipTypeOption.Si5316, ChipTypeOption.Si5322, ChipTypeOption.Si5323
                    Return dutPin.IsNarrowband
                Case ChipTypeOption.Si5319
                    Return dut.IsNarrowband
                Case ChipTypeOption.Si5324, ChipTypeOption.Si5325, ChipTypeOption.Si5326, ChipTypeOption.Si5327, ChipTypeOption.Si5328
                    Return dut.IsNarrowband
                Case ChipTypeOption.Si5365, ChipTypeOption.Si5366
                    Return dutPin.IsNarrowband
                Case ChipTypeOption.Si5367, ChipTypeOption.Si5368, ChipTypeOption.Si5369, ChipTypeOption.Si5374, ChipTypeOption.Si5375, ChipTypeOption.Si5376
                    Return dut.IsNarrowband
            End Select
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Uses the same routing as IsNarrowband: each chip type asks the object that programs it, and
    ''' unlisted types report False.
    ''' </summary>
    Public ReadOnly Property IsFsyncEnabled As Boolean
        Get
            Select Case chipType
                Case ChipTypeOption.Si5316, ChipTypeOption.Si5322, ChipTypeOption.Si5323
                    Return dutPin.IsFsyncEnabled
                Case ChipTypeOption.Si5319
                    Return dut.IsFsyncEnabled
                Case ChipTypeOption.Si5324, ChipTypeOption.Si5325, ChipTypeOption.Si5326, ChipTypeOption.Si5327, ChipTypeOption.Si5328
                    Return dut.IsFsyncEnabled
                Case ChipTypeOption.Si5365, ChipTypeOption.Si5366
                    Return dutPin.IsFsyncEnabled
                Case ChipTypeOption.Si5367, ChipTypeOption.Si5368, ChipTypeOption.Si5369, ChipTypeOption.Si5374, ChipTypeOption.Si5375, ChipTypeOption.Si5376
                    Return dut.IsFsyncEnabled
            End Select
            Return False
        End Get
    End Property

    ''' <summary>
    ''' EverythingIsFine is 0, and the rest number upward from 1 in declaration order.
    ''' </summary>
    Public Enum EVBStatusType
        EverythingIsFine = 0
        EVBTypeDoesNotMatchUserChipType
        CannotCommunicateWithEVB
        EVBInfoNotAvailable
        DUTPwrIsOff
    End Enum
    ''' <summary>
    ''' Runs the checks in order: serial device read, EEPROM read, then a board-to-chip match. The
    ''' first communication failure raises CreatedErrorMsg and returns CannotCommunicateWithEVB. For
    ''' example, a board type whose branch lists two chip types returns EverythingIsFine for either
    ''' of them and EVBTypeDoesNotMatchUserChipType for any other chipType.
    ''' </summary>
    Public Function CheckEVBConnectivity(SN As String) As EVBStatusType 'if connected
        ' Returns -1 converted to the enum before anything is stored or read, so serialNumber and
        ' evbType keep their earlier values.
        If allowUpdate = False Then Return -1
        ' Stored before any check runs, so the serial number stays set for later calls even when a
        ' check below fails.
        serialNumber = SN
        Dim finishState As Boolean = False 'check to see if we made it through the checks

        Try
            ' The returned value is not used; the call serves only to prove the board answers,
            ' since a throw ends the check.
            PrecisionClockEVB.SerialNumberDevice.ReadSerialNumberDevice(serialNumber, 2)
        Catch ex As Exception
            RaiseEvent CreatedErrorMsg("Cannot verify the connection with the EVB.", ex)
            Return EVBStatusType.CannotCommunicateWithEVB
        End Try

        Try
            ' A new EEPROM object is opened on every check, at the serial number just stored.
            Dim anEVBEEPROM As New EEPROM(serialNumber, 0)
            evbType = anEVBEEPROM.ReadEVBVersion()
        Catch ex As Exception
            RaiseEvent CreatedErrorMsg("Cannot connect with the EEPROM.", ex)
            Return EVBStatusType.CannotCommunicateWithEVB
        End Try

        ' A board with no type recorded is reported separately and never reaches the match table.
        If evbType = EEPROM.EVBType.None Then
            Return EVBStatusType.EVBInfoNotAvailable
        End If

        ' In each branch, the first = is the assignment and the rest are comparisons that bind
        ' tighter than Or, so finishState becomes True when chipType equals any listed type. A
        ' board type missing from the chain leaves finishState False, which reports a mismatch.
        If evbType = EEPROM.EVBType.Si5326BMO Then
            finishState = chipType = ChipTypeOption.Si5316 Or chipType = ChipTypeOption.Si5322 Or chipType = ChipTypeOption.Si5323 Or chipType = ChipTypeOption.Si5325 Or chipType = ChipTypeOption.Si5326
        ElseIf evbType = EEPROM.EVBType.Si5368OMO Then
            finishState = chipType = ChipTypeOption.Si5365 Or chipType = ChipTypeOption.Si5366 Or chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5368
        ElseIf evbType = EEPROM.EVBType.Si5316Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5316
        ElseIf evbType = EEPROM.EVBType.Si5319Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5319
        ElseIf evbType = EEPROM.EVBType.Si5322_3Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5322 Or chipType = ChipTypeOption.Si5323
        ElseIf evbType = EEPROM.EVBType.Si5325_6Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5325 Or chipType = ChipTypeOption.Si5326
        ElseIf evbType = EEPROM.EVBType.Si5365_6Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5365 Or chipType = ChipTypeOption.Si5366
        ElseIf evbType = EEPROM.EVBType.Si5367_8Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5368
        ElseIf evbType = EEPROM.EVBType.Si5324Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5324
        ElseIf evbType = EEPROM.EVBType.Si5369Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5369
        ElseIf evbType = EEPROM.EVBType.Si5327Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5327
        ElseIf evbType = EEPROM.EVBType.Si5328Leapfrog Then
            finishState = chipType = ChipTypeOption.Si5328
        End If

        'Finish and return
        If finishState = True Then
            Return EVBStatusType.EverythingIsFine
        Else
            Return EVBStatusType.EVBTypeDoesNotMatchUserChipType
        End If
    End Function

    ''' <summary>
    ''' Opens the CPLD on every call and always closes it in Finally, even when a write throws. It
    ''' returns True only when all the bit writes succeed; a failure raises CreatedErrorMsg and
    ''' returns False. The chip type list here is the same set that Open treats as register-based.
    ''' </summary>
    Public Function ConfigureCPLD(a2 As Byte) As Boolean
        Dim cpld As New CPLD
        Try
            cpld.Open(serialNumber)
            ' Register chip types set bits 6 and 7 (mask 192) of CPLD register 2; every other chip
            ' type clears them.
            If chipType = ChipTypeOption.Si5319 Or chipType = ChipTypeOption.Si5325 Or chipType = ChipTypeOption.Si5326 Or chipType = ChipTypeOption.Si5327 Or chipType = ChipTypeOption.Si5328 Or chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5368 Or chipType = ChipTypeOption.Si5324 Or chipType = ChipTypeOption.Si5369 Or chipType = ChipTypeOption.Si5374 Or chipType = ChipTypeOption.Si5375 Or chipType = ChipTypeOption.Si5376 Then
                cpld.SetDigitalBits(2, 192)
            Else
                cpld.ClearDigitalBits(2, 192)
            End If
            cpld.SetDigitalBits(4, 16)
            cpld.ClearDigitalBits(8, 16)
            ' The DSPLLs' A2 address pin is CPLD register 8, bit 5.
            If a2 = 0 Then cpld.ClearDigitalBits(8, 32) Else cpld.SetDigitalBits(8, 32)
            Return True
        Catch ex As Exception
            RaiseEvent CreatedErrorMsg("Cannot verify the connection with the EVB or the device.", ex)
            Return False
        Finally
            cpld.Close()
        End Try
    End Function

    ''' <summary>
    ''' Pin-only chips pass at once. Register chips read addresses 0 to 8 (nine reads) at i2cAddress
    ''' and fail only when all nine come back 0 or all nine come back 255. For example, nine zeros
    ''' make init0 equal 9, which matches upperByte + 1 and triggers the all-zeros message; a single
    ''' other value among them passes.
    ''' </summary>
    Public Function CheckDeviceControl() As Boolean
        If hasRegisters = False Then Return True
        Dim upperByte As Byte = &H8
        Dim regValue As Byte = 0
        Dim initFF As Integer = 0
        Dim init0 As Integer = 0

        ' Opens its own connection rather than going through dut, so SetI2CAddress must already
        ' hold the right address.
        Dim lowLevel As New PrecisionClkLowLevel()
        lowLevel.CommunicationMode = F32xMCUCommunication.CommunicationModeType.I2C
        lowLevel.I2C_ADDRESS = i2cAddress
        Try
            lowLevel.Open(serialNumber)

            ' The bound is inclusive, so upperByte = 8 gives nine reads.
            For i As Integer = 0 To upperByte

                ' The address is set before every read, so no auto-increment is assumed here.
                lowLevel.SetAddress(CByte(i))
                regValue = lowLevel.Read()

                'track init values
                If regValue = 0 Then
                    init0 += 1
                ElseIf regValue = 255 Then
                    initFF += 1
                End If

            Next

            ' A mix of 0 and 255 values matches neither count and is accepted.
            If init0 = upperByte + 1 Then
                RaiseEvent CreatedErrorMsg("Cannot access the clock device.", New CommunicationException("The device is returning all zeros when it was being read. Check that the device is connected correctly and powered on."))
                Return False
            ElseIf initFF = upperByte + 1 Then
                RaiseEvent CreatedErrorMsg("Cannot access the clock device.", New CommunicationException("The device is returning all ones when it was being read. Check that the device is connected correctly and powered on."))
                Return False
            End If

            Return True
        Catch ex As Exception
            RaiseEvent CreatedErrorMsg("Cannot verify the actual clock device.", ex)
            Return False
        Finally
            ' Closes the connection on every path, including after the Return statements above.
            lowLevel.Close()
        End Try
    End Function

    ''' <summary>
    ''' Dim regs(4) makes five bytes in Visual Basic, so starting at address 128 this reads
    ''' addresses 128 to 132 with auto-increment. Unlike the checks above, errors go to the caller
    ''' instead of the error event, and hasRegisters is not consulted.
    ''' </summary>
    Public Function ReadStatusRegisters() As Byte()
        Dim regs(4) As Byte
        Dim lowLevel As New PrecisionClkLowLevel()
        lowLevel.CommunicationMode = F32xMCUCommunication.CommunicationModeType.I2C
        lowLevel.I2C_ADDRESS = i2cAddress
        Try
            lowLevel.Open(serialNumber)
            lowLevel.SetAddress(128)
            For i As Integer = 0 To regs.Length - 1
                regs(i) = lowLevel.ReadAndIncrement()
            Next
            Return regs
        Catch ex As Exception
            Throw ex
        Finally
            lowLevel.Close()
        End Try
    End Function

    ''' <summary>
    ''' Builds the pin name from the letter; for example, letter "A" with enable True sets pin
    ''' "cs_output_enable_A" to "1". While allowUpdate is False, WriteSettingPin returns without
    ''' throwing, so isAutoselManual is still updated here.
    ''' </summary>
    Public Sub SetCSOutputEnableBits(letter As String, enable As Boolean)
        Try
            If enable = True Then
                WriteSettingPin("cs_output_enable_" & letter, CStr(1), True)
            Else
                WriteSettingPin("cs_output_enable_" & letter, CStr(0), True)
            End If
            ' Reached only when the pin write did not throw; allowException True makes any failure
            ' propagate before this line.
            isAutoselManual = enable
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Pulses the reset setting high then low with 20 ms waits, blocking the calling thread for
    ''' about 40 ms. It writes through dut directly, so allowUpdate is not checked and no
    ''' UpdatedSetting event is raised.
    ''' </summary>
    Public Sub ResetDeviceViaRegister()
        dut.WriteSettingDecimalFormat(PrecisionClockSettingType.RST_REG, 1) 'nothing is generated for this setting since it is a DUTBase setting
        System.Threading.Thread.Sleep(20)
        dut.WriteSettingDecimalFormat(PrecisionClockSettingType.RST_REG, 0) 'nothing is generated for this setting since it is a DUTBase setting
        System.Threading.Thread.Sleep(20)
    End Sub
    ''' <summary>
    ''' Drives the RSTb pin low then high with 200 ms waits, blocking for about 400 ms, and bypasses
    ''' allowUpdate just as the register reset does.
    ''' </summary>
    Public Sub ResetDeviceViaPin()
        dutPin.SetPin("RSTb", "0")
        System.Threading.Thread.Sleep(200)
        dutPin.SetPin("RSTb", "1")
        System.Threading.Thread.Sleep(200)
    End Sub
    ''' <summary>
    ''' The writes run in order, and later writes to the same pin register win. Register 1 is zeroed
    ''' first, may be set per chip type, and is then overwritten again for wideband unless
    ''' disableOutputs keeps the OE pins at zero. Register chips also get rateReg in RATE, and free
    ''' run keeps CKIN2 (XA-XB) on, as GetFreqPlanFromDevice does.
    ''' </summary>
    Public Sub WritePinAndRegDefaults(disableOutputs As Boolean, rateReg As Integer, useFreeRun As Boolean)
        ' This changes the shared inputCount, which later EnableInputsAndOutputs calls and the
        ' plan text then use.
        If useFreeRun And inputCount < 2 Then inputCount = 2
        ' All five pin registers are zeroed first, so each branch below only needs to set its
        ' nonzero values.
        dutPin.WriteRegister(1, 0) 'ctl0
        dutPin.WriteRegister(3, 0) 'ctl2
        dutPin.WriteRegister(5, 0) 'status 1
        dutPin.WriteRegister(6, 0) 'status 2
        dutPin.WriteRegister(7, 0) 'Si5316 only

        If hasRegisters = True Then
            If Not Me.CurrentChipType = ChipTypeOption.Si5319 And Not Me.CurrentChipType = ChipTypeOption.Si5327 Then
                dut.WriteRegister(&H4, &H92)
            End If
            dut.WriteRegister(3, &H15)
            ' Convert.ToUInt64 throws OverflowException for a negative rateReg, after the register
            ' writes above have already gone out.
            dut.WriteSetting(PrecisionClockSettingType.RATE, Convert.ToUInt64(rateReg))
            If Me.CurrentChipType = ChipTypeOption.Si5327 Then
                dutPin.WriteRegister(1, &HA0)
            End If
            If Me.CurrentChipType = ChipTypeOption.Si5328 Then
                dutPin.WriteRegister(1, &H80)
            End If
            If Me.CurrentChipType = ChipTypeOption.Si5324 Or Me.CurrentChipType = ChipTypeOption.Si5328 Or Me.CurrentChipType = ChipTypeOption.Si5369 Or Me.CurrentChipType = ChipTypeOption.Si5327 Then
                dut.WriteRegister(&H13, &H29)
                dut.WriteRegister(&H89, &H1)
            End If

            ' Both paths write the same values to pin registers 2 and 4; only the wideband path
            ' may also overwrite register 1.
            If Me.IsNarrowband Then
                dutPin.WriteRegister(2, &HC0)
                dutPin.WriteRegister(4, &H10)
            Else
                If Not disableOutputs Then dutPin.WriteRegister(1, &HF0)
                dutPin.WriteRegister(2, &HC0)
                dutPin.WriteRegister(4, &H10)
            End If

        Else
            ' Pin chip types not named in this chain keep the all-zero pin registers written
            ' above.
            If chipType = ChipTypeOption.Si5316 Then
                dutPin.WriteRegister(2, &H2)
                dutPin.WriteRegister(3, &H3)
                dutPin.WriteRegister(4, &H10)
                dutPin.WriteRegister(7, &H2)
            ElseIf chipType = ChipTypeOption.Si5323 Then
                dutPin.WriteRegister(1, &HC)
                dutPin.WriteRegister(2, &H2)
                dutPin.WriteRegister(3, &H3)
                dutPin.WriteRegister(4, &H10)
            ElseIf chipType = ChipTypeOption.Si5366 Then
                dutPin.WriteRegister(1, &HC)
                dutPin.WriteRegister(2, &H22)
                dutPin.WriteRegister(3, &HA3)
                dutPin.WriteRegister(4, &H10)
            ElseIf chipType = ChipTypeOption.Si5322 Then
                dutPin.WriteRegister(1, &HFC)
                dutPin.WriteRegister(2, &H2)
                dutPin.WriteRegister(3, &H3)
                dutPin.WriteRegister(4, &H1A)
            ElseIf chipType = ChipTypeOption.Si5365 Then
                dutPin.WriteRegister(1, &HFC)
                dutPin.WriteRegister(2, &H22)
                dutPin.WriteRegister(3, &HA3)
                dutPin.WriteRegister(4, &H1A)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The event is raised before the Int32 conversion, so a value above Int32.MaxValue reaches the
    ''' UI and then throws OverflowException in the same Try. When allowException is False, any
    ''' failure raises CreatedErrorMsg and returns 0, which looks the same as a real 0.
    ''' </summary>
    Public Function ReadSetting(settingType As PrecisionClockSettingType, allowException As Boolean) As Integer
        Dim answer As ULong
        Try
            answer = dut.ReadSetting(settingType)
            RaiseEvent UpdatedSetting(settingType, answer) 'Update UI
            Return Convert.ToInt32(answer)
        Catch ex As Exception
            If allowException Then Throw ex
            RaiseEvent CreatedErrorMsg("Error reading the register-based setting from the device. Setting = " & settingType.ToString, ex)
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' When allowException is False, a failure raises CreatedErrorMsg and returns an empty string.
    ''' UpdatedSettingPin is raised only after a successful read.
    ''' </summary>
    Public Function ReadSettingPin(settingType As String, allowException As Boolean) As String
        Dim answer As String = ""
        Try
            answer = dutPin.GetPinAsString(settingType)
            RaiseEvent UpdatedSettingPin(settingType, answer)
        Catch ex As Exception
            If allowException Then Throw ex
            RaiseEvent CreatedErrorMsg("Error reading the pin-based setting from the device. Setting = " & settingType.ToString, ex)
        End Try
        Return answer
    End Function
    ''' <summary>
    ''' Negative values and a False allowUpdate both return silently with no event. The event
    ''' follows the device write, so the UI hears only of writes that did not throw.
    ''' </summary>
    Public Sub WriteSetting(settingType As PrecisionClockSettingType, newValue As Integer, allowException As Boolean)
        Try
            If Me.allowUpdate = False Then Return
            If newValue < 0 Then Return
            dut.WriteSetting(settingType, Convert.ToUInt64(newValue))
            RaiseEvent UpdatedSetting(settingType, Convert.ToUInt64(newValue)) 'Update UI
        Catch ex As Exception
            If allowException Then Throw ex
            RaiseEvent CreatedErrorMsg("Error writing the register-based setting to the device. Setting = " & settingType.ToString, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The value is passed to dutPin unchecked. Only allowUpdate and exceptions from SetPin stop
    ''' it.
    ''' </summary>
    Public Sub WriteSettingPin(settingType As String, newValue As String, allowException As Boolean)
        Try
            If Me.allowUpdate = False Then Return
            dutPin.SetPin(settingType, newValue)
            RaiseEvent UpdatedSettingPin(settingType, newValue) 'Update Class
        Catch ex As Exception
            If allowException Then Throw ex
            RaiseEvent CreatedErrorMsg("Error writing the pin-based setting to the device. Setting = " & settingType.ToString, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Registers are written only for Si5325, Si5326, Si5367, Si5368, Si5319 and Si5374-6; every other chip
    ''' type gets pin writes only.
    ''' </summary>
    Public Sub WriteAllSettings()
        ' Pins are written for every chip type, and always before any registers.
        dutPin.WriteAllPins()

        If chipType = ChipTypeOption.Si5325 Or chipType = ChipTypeOption.Si5326 Or chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5368 Or chipType = ChipTypeOption.Si5319 Or chipType = ChipTypeOption.Si5374 Or chipType = ChipTypeOption.Si5375 Or chipType = ChipTypeOption.Si5376 Then
            dut.WriteAllRegisters()
        End If
    End Sub

    ''' <summary>
    ''' Items are appended without clearing, so loading the same control twice doubles its list.
    ''' Option i is labelled with its index in hex; for example, option 10 ends in "= 0xA". The
    ''' tooltip names only the first register of the setting.
    ''' </summary>
    Public Sub LoadControl(type As PrecisionClockSettingType, ByRef ctl As ctlComboBox)
        Dim sI As settingType = dut.GetSettingInformation(type.ToString)
        ctl.ControlText = sI.name.ToString
        Dim toolTip As String = sI.longName.ToString & " (Register " & sI.GetregisterAt(0).addr.ToString & ")"
        If sI.HasgeneralDescription Then toolTip &= " - " & sI.generalDescription.ToString
        ctl.ControlToolTip = toolTip

        If sI.optionInformationCount > 0 Then
            For i As Integer = 0 To sI.optionInformation.optionCount - 1
                ctl.AddItem(sI.optionInformation.GetoptionAt(i).shortDescription.ToString & " = " & "0x" & i.ToString("X"))
            Next
        Else
            ctl.AddItem("settings not loaded")
            ctl.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Each item is keyed by the option name. The label uses the option description when there is
    ''' one, and otherwise "pin=option". With no options, a single "NA" placeholder is added and
    ''' selected.
    ''' </summary>
    Public Sub LoadControlPin(type As String, ByRef ctl As ctlComboBoxIndexByString)
        Dim pinOption As pinOptionType
        Dim pI As pinDescriptionType = dutPin.GetPinDescription(type)
        ctl.ControlText = pI.name.ToString
        Dim toolTip As String = pI.longName.ToString
        If pI.HasgeneralDescription Then toolTip &= " - " & pI.generalDescription.ToString
        ctl.ControlToolTip = toolTip

        If pI.pinOptionCount > 0 Then
            For i As Integer = 0 To pI.pinOptionCount - 1
                pinOption = pI.GetpinOptionAt(i)
                If pinOption.Hasdescription Then
                    ctl.AddItem(pinOption.name.ToString, pinOption.description.ToString & " = " & pinOption.name.ToString)
                Else
                    ctl.AddItem(pinOption.name.ToString, pI.name.ToString & "=" & pinOption.name.ToString)
                End If
            Next
        Else
            ctl.AddItem("NA", "settings not loaded")
            ctl.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Only the caption and tooltip are set; the number box gets no range or value from the setting
    ''' description.
    ''' </summary>
    Public Sub LoadControl(type As PrecisionClockSettingType, ByRef ctl As ctlNumberBox)
        Dim sI As settingType = dut.GetSettingInformation(type.ToString)
        ctl.ControlText = sI.name.ToString
        Dim toolTip As String = sI.longName.ToString & " (Register " & sI.GetregisterAt(0).addr.ToString & ")"
        If sI.HasgeneralDescription Then toolTip &= " - " & sI.generalDescription.ToString
        ctl.ControlToolTip = toolTip
    End Sub
    ''' <summary>
    ''' A CheckBox has no tooltip property of its own, so the text goes through the ToolTip
    ''' component the caller passes in.
    ''' </summary>
    Public Sub LoadControl(type As PrecisionClockSettingType, ByRef ctl As CheckBox, ByRef tt As ToolTip)
        Dim sI As settingType = dut.GetSettingInformation(type.ToString)
        ctl.Text = sI.name.ToString
        Dim toolTip As String = sI.longName.ToString & " (Register " & sI.GetregisterAt(0).addr.ToString & ")"
        If sI.HasgeneralDescription Then toolTip &= " - " & sI.generalDescription.ToString
        tt.SetToolTip(ctl, toolTip)
    End Sub
    ''' <summary>
    ''' Same text and tooltip as the other register overloads, applied through the LED control's own
    ''' properties.
    ''' </summary>
    Public Sub LoadControl(type As PrecisionClockSettingType, ByRef ctl As LEDControl)
        Dim sI As settingType = dut.GetSettingInformation(type.ToString)
        ctl.LEDText = sI.name.ToString
        Dim toolTip As String = sI.longName.ToString & " (Register " & sI.GetregisterAt(0).addr.ToString & ")"
        If sI.HasgeneralDescription Then toolTip &= " - " & sI.generalDescription.ToString
        ctl.LEDToolTipText = toolTip
    End Sub
    ''' <summary>
    ''' Pin tooltips carry no register address, unlike the register overloads.
    ''' </summary>
    Public Sub LoadControlPin(type As String, ByRef ctl As LEDControl)
        Dim pI As pinDescriptionType = dutPin.GetPinDescription(type)

        ctl.LEDText = pI.name.ToString
        Dim toolTip As String = pI.longName.ToString
        If pI.HasgeneralDescription Then toolTip &= " - " & pI.generalDescription.ToString
        ctl.LEDToolTipText = toolTip
    End Sub
    ''' <summary>
    ''' Needs a loaded plan and a non-empty planAnswerBW, as set by GetFreqPlanFromDevice. On
    ''' register chips, inputs and outputs are enabled first, then BWSEL, then the frequencies. Pin
    ''' chips program BWSEL and then the pin plan that matches chipType.
    ''' </summary>
    Public Sub SetFreqPlanInDevice()
        'SetFreqPlan
        If hasRegisters = True Then
            'enable correct number of inputs and outputs
            EnableInputsAndOutputs()
            ' The BWSEL written is the k value of the last bandwidth row, passed as a decimal.
            dut.WriteSettingDecimalFormat(PrecisionClockSettingType.BWSEL_REG, CDec(planAnswerBW.GetkItem(planAnswerBW.Count - 1)))
            dut.SetFrequencies(planAnswer)
        Else
            If chipType = ChipTypeOption.Si5316 Then
                ' CByte throws when that k value is outside 0 to 255.
                dutPin.SetBWSEL(CByte(planAnswerBW.GetkItem(planAnswerBW.Count - 1)))
                dutPin.SetFrequencies(planAnswerSi5316)
            Else
                dutPin.SetBWSEL(CByte(planAnswerBW.GetkItem(planAnswerBW.Count - 1)))
                dutPin.SetFrequencies(planAnswerPin)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the plan back from the device, stores it in the plan fields, and returns the report
    ''' text. On register chips this also writes the PD_CK and DSBL settings through
    ''' EnableInputsAndOutputs. finHz is used only on that path; the pin paths ignore it.
    ''' </summary>
    Public Function GetFreqPlanFromDevice(finHz As Long) As String
        If hasRegisters = True Then
            'Load answer
            planAnswer = dut.GetFrequencies(finHz, True, True)

            'Load loop bandwidth
            Dim lBW As New LoopBandwidth(chipType)
            ' The bandwidth table is derived from the plan just read, so it always matches
            ' planAnswer.
            planAnswerBW = lBW.CalculateBandwidths(planAnswer)

            'Load lock range
            Dim lr As New LockRange(chipType)

            'Set fsync
            useFsync = planAnswer.useFSYNC

            'Set input count
            If planAnswer.useFreeRun = True And inputCount < 2 Then inputCount = 2

            'Enable correct number of inputs and outputs
            EnableInputsAndOutputs()

            ' The sections come in a fixed order: plan, loop bandwidths, lock range, then phase
            ' offset resolution.
            Return WriteFreqPlanAnswerWithMembers() & CreateLoopBWAnswerWithMembers() & lr.FindRange(inputCount, outputCount, planAnswer).ToString & WritePhaseOffsetResolutionWithMembers()
        Else
            If chipType = ChipTypeOption.Si5316 Then
                'Load loop bandwidth
                Dim lBW5316 As New LoopBandwidth(chipType)
                ' useFsync is not updated on this path, so it keeps whatever value it had before.
                planAnswerSi5316 = dutPin.GetFrequenciesSi5316
                planAnswerBW = lBW5316.CalculateBandwidths(planAnswerSi5316)

                'Load lock range
                Dim lr5316 As New LockRange(ChipTypeOption.Si5316)
                ' The Si5316 report has no divider or phase offset sections, only the plan text,
                ' bandwidths and lock range.
                Return "Frequency Plan" & vbCrLf & vbCrLf & planAnswerSi5316.ToString & CreateLoopBWAnswerWithMembers() & lr5316.FindRange(planAnswerSi5316).ToString

            Else
                'Load loop bandwidth
                Dim lBW As New LoopBandwidth(chipType)
                planAnswerPin = dutPin.GetFrequencies
                useFsync = planAnswerPin.useFSYNC
                planAnswerBW = lBW.CalculateBandwidths(planAnswerPin)

                'Load DIV34 frequency plan
                Dim div34 As New Div34(chipType)

                'Load lock range
                Dim lr As New LockRange(chipType)

                ' The DIV34 table is stored so that CreateDiv34AnswerWithMembers can print it
                ' later without recomputing.
                planAnswerDiv34 = div34.FindDividers(planAnswerPin, False)
                Return WriteFreqPlanAnswerWithMembers() & CreateLoopBWAnswerWithMembers() & lr.FindRange(planAnswerPin).ToString & CreateDiv34AnswerWithMembers()
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns an empty string until a bandwidth table has been computed.
    ''' </summary>
    Public Function CreateLoopBWAnswerWithMembers() As String
        If planAnswerBW Is Nothing Then Return ""
        CreateLoopBWAnswerWithMembers = CreateLoopBWAnswer(chipType, planAnswerBW)
    End Function
    ''' <summary>
    ''' Rows are written in reverse, so the item at Count - 1 comes first. Units depend on chip
    ''' type: kHz with 2 decimals for Si5319, 5325, 5326, 5367 and 5368; Hz with 0 decimals for
    ''' Si5324, 5327, 5369, 5374, 5375 and 5376; Hz with 3 decimals for Si5328. Every other chip prints the BWSEL pin
    ''' string. For example, an f3db of 4100 Hz prints "4.10" in the kHz branch.
    ''' </summary>
    Public Shared Function CreateLoopBWAnswer(chipType As ChipTypeOption, values As LoopBandwidthValues) As String
        ' The kHz header is kept by the first and last branches; the two Hz branches replace it.
        Dim ans As String = "Available Loop Bandwidths using BWSEL (kHz)" & vbCrLf
        If chipType = ChipTypeOption.Si5319 Or chipType = ChipTypeOption.Si5325 Or chipType = ChipTypeOption.Si5326 Or chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5368 Then
            ' For example, an f3db of 4100 Hz prints as "4.10" here.
            For row As Integer = values.Count - 1 To 0 Step -1
                ans &= "  " & (values.Getf3dbItem(row) / 1000).ToString("f2") & " (BWSEL_REG = " & values.GetkItem(row).ToString & ")" & vbCrLf
            Next
        ElseIf chipType = ChipTypeOption.Si5324 Or chipType = ChipTypeOption.Si5327 Or chipType = ChipTypeOption.Si5369 Or chipType = ChipTypeOption.Si5374 Or chipType = ChipTypeOption.Si5375 Or chipType = ChipTypeOption.Si5376 Then
            ans = "Available Loop Bandwidths using BWSEL (Hz)" & vbCrLf
            For row As Integer = values.Count - 1 To 0 Step -1
                ans &= "  " & (values.Getf3dbItem(row)).ToString("f0") & " (BWSEL_REG = " & values.GetkItem(row).ToString & ")" & vbCrLf
            Next
        ElseIf chipType = ChipTypeOption.Si5328 Then
            ans = "Available Loop Bandwidths using BWSEL (Hz)" & vbCrLf
            For row As Integer = values.Count - 1 To 0 Step -1
                ans &= "  " & (values.Getf3dbItem(row)).ToString("f3") & " (BWSEL_REG = " & values.GetkItem(row).ToString & ")" & vbCrLf
            Next
        Else
            For row As Integer = values.Count - 1 To 0 Step -1
                ' The pin branch prints the BWSEL pin string for each row instead of a register
                ' value.
                ans &= "  " & (values.Getf3dbItem(row) / 1000).ToString("f2") & " (BWSEL = " & New String(values.GetBwselPinItem(row).ToCharArray) & ")" & vbCrLf
            Next
        End If
        ' Ends with a blank line so the next report section starts on its own line.
        CreateLoopBWAnswer = ans & vbCrLf
    End Function

    ''' <summary>
    ''' Builds a new LockRange for the current chipType and picks the plan field the same way
    ''' GetFreqPlanFromDevice does, so that call must have run first.
    ''' </summary>
    Public Function WriteLockRangeAnswerWithMembers() As String
        Dim lr As New LockRange(chipType)
        If hasRegisters Then
            Return lr.FindRange(inputCount, outputCount, planAnswer).ToString
        Else
            If chipType = ChipTypeOption.Si5316 Then
                Return lr.FindRange(planAnswerSi5316).ToString
            Else
                Return lr.FindRange(planAnswerPin).ToString
            End If
        End If
    End Function

    ''' <summary>
    ''' Routes to the formatter and plan field that match hasRegisters and chipType; the Si5316 path
    ''' returns plain plan text.
    ''' </summary>
    Public Function WriteFreqPlanAnswerWithMembers() As String
        If hasRegisters Then
            Return WriteFreqPlanAnswer(planAnswer, planAnswer.outputRatios, inputCount, outputCount, useFsync, chipType)
        Else
            If chipType = ChipTypeOption.Si5316 Then
                Return "Frequency Plan" & vbCrLf & vbCrLf & planAnswerSi5316.ToString
            Else
                Return WriteFreqPlanAnswer(planAnswerPin, useFsync, chipType)
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns text only for pin chips other than Si5316, and only once a DIV34 table exists.
    ''' </summary>
    Public Function CreateDiv34AnswerWithMembers() As String
        If hasRegisters Then Return ""
        If chipType = ChipTypeOption.Si5316 Then Return ""

        If planAnswerDiv34 Is Nothing Then Return ""
        Return CreateDIV34Answer(planAnswerDiv34)
    End Function
    ''' <summary>
    ''' Rows keep table order. Each frequency is converted from Hz to MHz with six decimals; for
    ''' example, 155520000 prints as "155.520000".
    ''' </summary>
    Public Shared Function CreateDIV34Answer(values As Div34Values) As String
        Dim ans As String = "Available CKOUT3 and CKOUT4 Frequencies using DIV34 (MHz)" & vbCrLf
        For row As Integer = 0 To values.Count - 1
            ans &= "  " & (values.GetItem_FrequencyHz(row) / 1000000).ToString("f6").PadLeft(4, " "c) & vbCrLf
        Next
        CreateDIV34Answer = ans
    End Function
    ''' <summary>
    ''' Every fragment is built first, then only the rows for the enabled inputs and outputs are
    ''' joined. inputCount 1, 2 or 3 picks those rows and any other value prints all four inputs.
    ''' outputCount 1 to 5 picks output rows; any other value adds no output rows, ratios or output
    ''' dividers.
    ''' </summary>
    Public Shared Function WriteFreqPlanAnswer(planAnswer As FrequencyPlanValuesM, outputRatios As RatioList, inputCount As Integer, outputCount As Integer, fsyncEnabled As Boolean, chipType As ChipTypeOption) As String
        'convert frequencies in frequency plan to MHz
        Dim CKIN1 As String = WriteMHz(True, 1, planAnswer.fin1)
        Dim CKIN2 As String = WriteMHz(True, 2, planAnswer.fin2)
        Dim CKIN3 As String = WriteMHz(True, 3, planAnswer.fin3)
        Dim CKIN4 As String = WriteMHz(True, 4, planAnswer.fin4)

        'Assign text to variables
        Dim fosc As String = "fosc: " & (planAnswer.fosc / 1000000000).ToString("f6") & " GHz" & vbCrLf & vbCrLf
        Dim ckout1_to_ckin1_text As String = "  CKOUT1 to CKIN1: " & planAnswer.ReduceCKOUTtoCKINRatio.ToString & vbCrLf
        Dim ckout2_to_ckout1_text As String = "  CKOUT2 to CKOUT1: " & outputRatios.GetRatio(2).ToString & vbCrLf
        Dim ckout3_to_ckout1_text As String = "  CKOUT3 to CKOUT1: " & outputRatios.GetRatio(3).ToString & vbCrLf
        Dim ckout4_to_ckout1_text As String = "  CKOUT4 to CKOUT1: " & outputRatios.GetRatio(4).ToString & vbCrLf
        Dim fsout_to_ckout2_text As String = ""
        ' With frame sync on, ratio 5 is labelled as FS_OUT to CKOUT2, but it is the same ratio
        ' entry either way.
        If fsyncEnabled Then
            fsout_to_ckout2_text = "  FS_OUT to CKOUT2: " & outputRatios.GetRatio(5).ToString & vbCrLf
        Else
            fsout_to_ckout2_text = "  CKOUT5 to CKOUT1: " & outputRatios.GetRatio(5).ToString & vbCrLf
        End If
        Dim clkin2_to_clkin1_text As String = "  CKIN2 to CKIN1: " & planAnswer.inputRatios.GetRatio(2).ToString & vbCrLf ' CKIN2/CKIN1 ratio
        Dim clkin3_to_clkin1_text As String = ""
        Dim clkin4_to_clkin1_text As String = ""
        ' With frame sync on, these stay empty, so the three- and four-input layouts print only
        ' the CKIN2 ratio.
        If Not fsyncEnabled Then
            clkin3_to_clkin1_text = "  CKIN3 to CKIN1: " & planAnswer.inputRatios.GetRatio(3).ToString & vbCrLf ' CKIN3/CKIN1 ratio
            clkin4_to_clkin1_text = "  CKIN4 to CKIN1: " & planAnswer.inputRatios.GetRatio(4).ToString & vbCrLf ' CKIN4/CKIN1 ratio
        End If

        Dim fsync_enabled As String = ""
        ' The CK_CONFIG line is added for Si5368 only; other chip types get no frame-sync line.
        If chipType = ChipTypeOption.Si5368 And fsyncEnabled Then
            fsync_enabled = "Frame Synchronization Enabled (CK_CONFIG = 1)" & vbCrLf & vbCrLf
        ElseIf chipType = ChipTypeOption.Si5368 And Not fsyncEnabled Then
            fsync_enabled = "Frame Synchronization Disabled (CK_CONFIG = 0)" & vbCrLf & vbCrLf
        End If

        Dim freeRunModeEnabled As String = ""
        If planAnswer.useFreeRun Then
            Dim fins As String = ""
            ' A zero XA-XB frequency leaves its line out, while the free-run header is still
            ' printed.
            If Not planAnswer.xaxbFreq = 0 Then fins = "  XA-XB Frequency: " & (planAnswer.xaxbFreq / 1000000).ToString("f6") & " MHz" & vbCrLf

            freeRunModeEnabled = "Free Run Mode Enabled (FREE_RUN_EN = 1)" & vbCrLf _
            & fins & vbCrLf

        End If


        'convert frequencies in frequency plan to MHz
        Dim CKOUT1 As String = WriteMHz(False, 1, planAnswer.fout1)
        Dim CKOUT2 As String = WriteMHz(False, 2, planAnswer.fout2)
        Dim CKOUT3 As String = WriteMHz(False, 3, planAnswer.fout3)
        Dim CKOUT4 As String = WriteMHz(False, 4, planAnswer.fout4)
        Dim CKOUT5 As String
        If fsyncEnabled Then
            CKOUT5 = "  FS_OUT: " & (planAnswer.fout5 / 1000000).ToString("f6") & vbCrLf
        Else
            CKOUT5 = WriteMHz(False, 5, planAnswer.fout5)
        End If

        Dim N1_HS As String = "  N1_HS: " & planAnswer.N1_HS.ToString & vbCrLf
        Dim NC1_LS As String = "  NC1_LS: " & planAnswer.NC1_LS.ToString & vbCrLf
        Dim NC2_LS As String = "  NC2_LS: " & planAnswer.NC2_LS.ToString & vbCrLf
        Dim NC3_LS As String = "  NC3_LS: " & planAnswer.NC3_LS.ToString & vbCrLf
        Dim NC4_LS As String = "  NC4_LS: " & planAnswer.NC4_LS.ToString & vbCrLf
        Dim NC5_LS As String = "  NC5_LS: " & planAnswer.NC5_LS.ToString & vbCrLf
        Dim N2_HS As String = ""
        If planAnswer.useNarrowband Then N2_HS = "  N2_HS: " & planAnswer.N2_HS.ToString & vbCrLf
        Dim N2_LS As String = "  N2_LS: " & planAnswer.N2_LS.ToString & vbCrLf
        Dim PLL_Dividers As String = N2_HS & N2_LS & vbCrLf
        Dim N31 As String = "  N31: " & planAnswer.N31.ToString & vbCrLf
        Dim N32 As String = "  N32: " & planAnswer.N32.ToString & vbCrLf

        Dim N33 As String = ""
        Dim N34 As String = ""
        If fsyncEnabled Then
            ' With frame sync on, N33 and N34 are printed as powers of two; for example, N33 = 3
            ' prints "Divide by 8".
            N33 = "  CLKIN3RATE: Divide by " & Math.Pow(2, CDbl(planAnswer.N33)).ToString & vbCrLf
            N34 = "  CLKIN4RATE: Divide by " & Math.Pow(2, CDbl(planAnswer.N34)).ToString & vbCrLf
        Else
            N33 = "  N33: " & planAnswer.N33.ToString & vbCrLf
            N34 = "  N34: " & planAnswer.N34.ToString & vbCrLf
        End If

        'Create header strings
        Dim ckinTitle As String = "CKIN Frequencies (MHz)" & vbCrLf
        Dim ckoutTitle As String = "CKOUT Frequencies (MHz)" & vbCrLf
        Dim pllDividerTitle As String = "PLL Divider Settings" & vbCrLf & "(Note: These are not binary register values.)" & vbCrLf
        Dim multiplicationRatioTitle As String = "Output Clock Multiplication Ratios " & vbCrLf
        Dim multiplicationRatioInputTitle As String = ""

        'Build frequency plan text based on the number of inputs and outputs. Also builds multiplication ratio text
        Dim pllDividerStartupText As String
        ' Each input layout adds the same number of N3 divider lines as CKIN rows.
        If inputCount = 1 Then 'one input is enabled
            ckinTitle &= CKIN1 & vbCrLf
            pllDividerStartupText = N31 & vbCrLf
        ElseIf inputCount = 2 Then 'two inputs are enabled
            ckinTitle &= CKIN1 & CKIN2 & vbCrLf
            pllDividerStartupText = N31 & N32 & vbCrLf
            multiplicationRatioInputTitle = "Input Clock Multiplication Ratios " & vbCrLf & multiplicationRatioInputTitle & clkin2_to_clkin1_text & vbCrLf ' Add clock ratio text
        ElseIf inputCount = 3 Then 'three inputs are enabled
            ckinTitle &= CKIN1 & CKIN2 & (CKIN3) & vbCrLf
            pllDividerStartupText = N31 & N32 & N33 & vbCrLf
            multiplicationRatioInputTitle = "Input Clock Multiplication Ratios " & vbCrLf & multiplicationRatioInputTitle & clkin2_to_clkin1_text & clkin3_to_clkin1_text & vbCrLf ' Add clock ratio text
        Else 'four inputs are enabled
            ckinTitle &= CKIN1 & CKIN2 & CKIN3 & CKIN4 & vbCrLf
            pllDividerStartupText = N31 & N32 & N33 & N34 & vbCrLf
            multiplicationRatioInputTitle = "Input Clock Multiplication Ratios " & vbCrLf & multiplicationRatioInputTitle & clkin2_to_clkin1_text & clkin3_to_clkin1_text & clkin4_to_clkin1_text & vbCrLf ' Add clock ratio text
        End If

        'setup output strings
        If outputCount = 1 Then 'one output is enabled
            multiplicationRatioTitle &= ckout1_to_ckin1_text & vbCrLf
            ckoutTitle &= CKOUT1 & vbCrLf
            pllDividerTitle &= N1_HS & NC1_LS & vbCrLf
        ElseIf outputCount = 2 Then 'two outputs are enabled
            multiplicationRatioTitle &= ckout1_to_ckin1_text & ckout2_to_ckout1_text & vbCrLf
            ckoutTitle &= CKOUT1 & CKOUT2 & vbCrLf
            pllDividerTitle &= N1_HS & NC1_LS & NC2_LS & vbCrLf
        ElseIf outputCount = 3 Then 'three outputs are enabled
            multiplicationRatioTitle &= ckout1_to_ckin1_text & ckout2_to_ckout1_text & ckout3_to_ckout1_text & vbCrLf
            ckoutTitle &= CKOUT1 & CKOUT2 & CKOUT3 & vbCrLf
            pllDividerTitle &= N1_HS & NC1_LS & NC2_LS & NC3_LS & vbCrLf
        ElseIf outputCount = 4 Then 'four outputs are enabled
            multiplicationRatioTitle &= ckout1_to_ckin1_text & ckout2_to_ckout1_text & ckout3_to_ckout1_text & ckout4_to_ckout1_text & vbCrLf
            ckoutTitle &= CKOUT1 & CKOUT2 & CKOUT3 & CKOUT4 & vbCrLf
            pllDividerTitle &= N1_HS & NC1_LS & NC2_LS & NC3_LS & NC4_LS & vbCrLf
        ElseIf outputCount = 5 Then ' five outputs are enabled
            multiplicationRatioTitle &= ckout1_to_ckin1_text & ckout2_to_ckout1_text & ckout3_to_ckout1_text & ckout4_to_ckout1_text & fsout_to_ckout2_text & vbCrLf
            ckoutTitle &= CKOUT1 & CKOUT2 & CKOUT3 & CKOUT4 & CKOUT5 & vbCrLf
            pllDividerTitle &= N1_HS & NC1_LS & NC2_LS & NC3_LS & NC4_LS & NC5_LS & vbCrLf
        End If

        ''''''''''Build the frequency plan string

        'build header
        Dim summary As String = chipType.ToString & " Frequency Plan" & vbCrLf & vbCrLf

        Dim f3 As String = "f3: " & (planAnswer.f3 / 1000000).ToString("f6") & " MHz" & vbCrLf & vbCrLf 'Add f3 frequency
        ' The final text order is header, inputs, input ratios, fosc, output ratios, outputs,
        ' output dividers, N2, N3, f3, then the frame sync and free run notes.
        WriteFreqPlanAnswer = summary & ckinTitle & multiplicationRatioInputTitle & fosc & multiplicationRatioTitle & ckoutTitle & pllDividerTitle & PLL_Dividers & pllDividerStartupText & f3 & fsync_enabled & freeRunModeEnabled

    End Function

    ''' <summary>
    ''' A pin plan holds a single input and a single output frequency, so every CKIN row shows fin
    ''' and every CKOUT row shows fout. Si5322 and Si5323 list two of each; the other chip types
    ''' list four inputs and five outputs.
    ''' </summary>
    Public Shared Function WriteFreqPlanAnswer(planAnswerPin As FrequencyPlanValuesPin, fsyncEnabled As Boolean, chiptype As ChipTypeOption) As String
        'convert frequencies in frequency plan to MHz
        Dim CKIN1 As String = WriteMHz(True, 1, planAnswerPin.fin)
        Dim CKIN2 As String = WriteMHz(True, 2, planAnswerPin.fin)
        Dim CKIN3 As String = WriteMHz(True, 3, planAnswerPin.fin)
        Dim CKIN4 As String = WriteMHz(True, 4, planAnswerPin.fin)

        'convert outputs to MHz
        Dim CKOUT1 As String = WriteMHz(False, 1, planAnswerPin.fout)
        Dim CKOUT2 As String = WriteMHz(False, 2, planAnswerPin.fout)
        Dim CKOUT3 As String = WriteMHz(False, 3, planAnswerPin.fout)
        Dim CKOUT4 As String = WriteMHz(False, 4, planAnswerPin.fout)
        Dim CKOUT5 As String = ""
        Dim fsyncText As String = ""
        If fsyncEnabled Then
            CKOUT5 = "  FS_OUT: " & (planAnswerPin.fsyncout / 1000000).ToString("f6") & vbCrLf
            fsyncText = "  CK_CONF = 1" & vbCrLf
        Else
            CKOUT5 = WriteMHz(False, 5, planAnswerPin.fout)
        End If

        'Create header strings
        Dim ckinTitle As String = "CKIN Frequencies (MHz)" & vbCrLf
        Dim ckoutTitle As String = "CKOUT Frequencies (MHz)" & vbCrLf
        If chiptype = PrecisionClock.ChipTypeOption.Si5322 Or chiptype = PrecisionClock.ChipTypeOption.Si5323 Then
            ckinTitle &= CKIN1 & CKIN2 & vbCrLf
            ckoutTitle &= CKOUT1 & CKOUT2 & vbCrLf
        Else
            ckinTitle &= CKIN1 & CKIN2 & CKIN3 & CKIN4 & vbCrLf
            ckoutTitle &= CKOUT1 & CKOUT2 & CKOUT3 & CKOUT4 & CKOUT5 & vbCrLf
        End If
        Dim f3 As String = "f3: " & (planAnswerPin.f3 / 1000000).ToString("f6") & " MHz" & vbCrLf & vbCrLf 'Add f3 frequency

        'Create a multiplication ratio
        Dim gcd As Long = FrequencyPlanner.GCD.ComputeGCD_Iterative(planAnswerPin.fin, planAnswerPin.fout)

        Dim ratio As String = ""
        ' The multiplication factor is printed as stored in the plan, not derived from fin and
        ' fout.
        ratio = "Clock Multiplication Ratio: " & planAnswerPin.multiFactor & vbCrLf & vbCrLf

        ' The table name is shown in upper case; the setting number follows it.
        Dim tableInfo As String = "  Table Name: " & planAnswerPin.tableName.ToUpper & vbCrLf
        Dim settingInfo As String = "  Setting Number: " & planAnswerPin.settingNumber.ToString & vbCrLf & vbCrLf

        Dim setting As String = "Device Settings" & vbCrLf
        Dim frqsel As String = "  FRQSEL: " & planAnswerPin.FRQSEL & vbCrLf
        Dim frqtbl As String = "  FRQTBL: " & planAnswerPin.FRQTBL & vbCrLf


        Return ((chiptype).ToString & " Frequency Plan" & vbCrLf & vbCrLf) & ckinTitle & ckoutTitle & f3 & ratio & setting & frqsel & frqtbl & fsyncText & tableInfo & settingInfo
    End Function

    ''' <summary>
    ''' Converts Hz to MHz with six decimals using floating-point division; for example, input 1 at
    ''' 19440000 Hz gives "  CKIN1: 19.440000".
    ''' </summary>
    Private Shared Function WriteMHz(isinput As Boolean, order As Integer, num As Long) As String
        If isinput Then
            Return "  CKIN" & order.ToString & ": " & (num / 1000000).ToString("f6") & vbCrLf
        Else
            Return "  CKOUT" & order.ToString & ": " & (num / 1000000).ToString("f6") & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Resolution is N1_HS divided by fosc, in seconds, times 1e9 for nanoseconds. For example,
    ''' N1_HS = 5 and fosc = 5000000000 give 1e-9 s, printed as "1.0000 ns". A zero fosc gives a
    ''' Double infinity rather than an exception.
    ''' </summary>
    Public Shared Function WritePhaseOffsetResolution(N1_HS As Integer, fosc As Long) As String
        'N1_HS/fosc in GHz

        Dim div As Double = CDbl(N1_HS) / CDbl(fosc)
        Return "Phase Offset Resolution for Independent Skew: " & (div * 1000000000).ToString("f4") & " ns" & vbCrLf & vbCrLf
    End Function
    ''' <summary>
    ''' Returns text only for register chips other than Si5319, using the stored planAnswer.
    ''' </summary>
    Public Function WritePhaseOffsetResolutionWithMembers() As String
        If hasRegisters And Not chipType = ChipTypeOption.Si5319 Then
            Return WritePhaseOffsetResolution(planAnswer.N1_HS, planAnswer.fosc)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Writes through dut directly, so allowUpdate is not checked and no events are raised. A PD or
    ''' DSBL value of 0 enables the channel and 1 disables it. The first branch always enables one
    ''' input and one output, whatever the counts say.
    ''' </summary>
    Private Sub EnableInputsAndOutputs()
        If chipType = ChipTypeOption.Si5319 Then
            dut.WriteSetting(PrecisionClockSettingType.PD_CK1, Convert.ToUInt64(0))
            dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
        ElseIf chipType = ChipTypeOption.Si5325 Or chipType = ChipTypeOption.Si5326 Or chipType = ChipTypeOption.Si5327 Or chipType = ChipTypeOption.Si5328 Or chipType = ChipTypeOption.Si5324 Then
            ' Two-channel chip types: any inputCount other than 1 enables both inputs, and
            ' likewise any outputCount other than 1 enables both outputs.
            If inputCount = 1 Then 'one input is enabled
                dut.WriteSetting(PrecisionClockSettingType.PD_CK1, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK2, Convert.ToUInt64(1))
            Else
                dut.WriteSetting(PrecisionClockSettingType.PD_CK1, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK2, Convert.ToUInt64(0))
            End If

            If outputCount = 1 Then 'one output is enabled
                dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL2_REG, Convert.ToUInt64(1))
            Else
                dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL2_REG, Convert.ToUInt64(0))
            End If

        Else
            'CKIN
            If inputCount = 1 Then 'one input is enabled
                dut.WriteSetting(PrecisionClockSettingType.PD_CK1, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK2, Convert.ToUInt64(1))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK3, Convert.ToUInt64(1))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK4, Convert.ToUInt64(1))
            ElseIf inputCount = 2 Then 'two inputs are enabled
                dut.WriteSetting(PrecisionClockSettingType.PD_CK1, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK2, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK3, Convert.ToUInt64(1))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK4, Convert.ToUInt64(1))
            ElseIf inputCount = 3 Then 'three inputs are enabled
                dut.WriteSetting(PrecisionClockSettingType.PD_CK1, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK2, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK3, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK4, Convert.ToUInt64(1))
            Else 'four inputs are enabled
                dut.WriteSetting(PrecisionClockSettingType.PD_CK1, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK2, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK3, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.PD_CK4, Convert.ToUInt64(0))
            End If

            'CKOUT
            If outputCount = 1 Then 'one output is enabled
                dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL2_REG, Convert.ToUInt64(1))
                dut.WriteSetting(PrecisionClockSettingType.DSBL3_REG, Convert.ToUInt64(1))
                dut.WriteSetting(PrecisionClockSettingType.DSBL4_REG, Convert.ToUInt64(1))
                If chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5369 Then
                    dut.WriteSetting(PrecisionClockSettingType.DSBL5_REG, Convert.ToUInt64(1))
                Else
                    dut.WriteSetting(PrecisionClockSettingType.DSBL_FSOUT_REG, Convert.ToUInt64(1))
                End If

            ElseIf outputCount = 2 Then 'two outputs are enabled
                dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL2_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL3_REG, Convert.ToUInt64(1))
                dut.WriteSetting(PrecisionClockSettingType.DSBL4_REG, Convert.ToUInt64(1))
                If chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5369 Then
                    dut.WriteSetting(PrecisionClockSettingType.DSBL5_REG, Convert.ToUInt64(1))
                Else
                    dut.WriteSetting(PrecisionClockSettingType.DSBL_FSOUT_REG, Convert.ToUInt64(1))
                End If

            ElseIf outputCount = 3 Then 'three outputs are enabled
                dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL2_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL3_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL4_REG, Convert.ToUInt64(1))
                If chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5369 Then
                    dut.WriteSetting(PrecisionClockSettingType.DSBL5_REG, Convert.ToUInt64(1))
                Else
                    dut.WriteSetting(PrecisionClockSettingType.DSBL_FSOUT_REG, Convert.ToUInt64(1))
                End If

            ElseIf outputCount = 4 Then 'four outputs are enabled
                dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL2_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL3_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL4_REG, Convert.ToUInt64(0))
                If chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5369 Then
                    dut.WriteSetting(PrecisionClockSettingType.DSBL5_REG, Convert.ToUInt64(1))
                Else
                    dut.WriteSetting(PrecisionClockSettingType.DSBL_FSOUT_REG, Convert.ToUInt64(1))
                End If
            Else
                ' Any outputCount other than 1 to 4 enables all five outputs.
                dut.WriteSetting(PrecisionClockSettingType.DSBL1_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL2_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL3_REG, Convert.ToUInt64(0))
                dut.WriteSetting(PrecisionClockSettingType.DSBL4_REG, Convert.ToUInt64(0))
                If chipType = ChipTypeOption.Si5367 Or chipType = ChipTypeOption.Si5369 Then
                    dut.WriteSetting(PrecisionClockSettingType.DSBL5_REG, Convert.ToUInt64(0))
                Else
                    dut.WriteSetting(PrecisionClockSettingType.DSBL_FSOUT_REG, Convert.ToUInt64(0))
                End If
            End If

        End If


    End Sub

End Class
