' Runs the main window of a program that configures four DSPLLs, A to D, each driven through its
' own Glue object kept in a Shared array, with _curr picking the one whose settings the tabs and
' the plan summary show. Startup goes from frmMain_Load through a one-shot timer to RunNewChipEvb,
' which asks for a chip type, tries to connect to the EVB, loads idle register maps and plans, and
' then calls RunStartupWizard, which branches to a default load, a file load or a frequency
' planner. Each of these paths ends in LoadPlanInGui, which clears and rebuilds the page controls
' for _curr and reads their values. The radio buttons change _curr through SwitchChips, and the
' menus read, write, calibrate, poll or save through the glues. Glue events feed the status bar
' and the message boxes.
Option Strict Off
Option Explicit On

Imports FrequencyPlanner
Imports System.Threading

Imports PrecisionClock
Imports PrecisionClockMgr
Imports PrecisionClockEVB

Imports MCUInterface

''' <summary>
''' The form owns the four Glue objects and the choice of current device; _glue, _glueGetsPlan and
''' _curr are Public Shared, so they can be reached from other classes without a reference to the
''' form, and changing _curr here changes what all of them see.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' When False, SwitchChips returns at once. It holds its default False until the first
    ''' AttemptConnectionWithEVB, which clears it while setting the device A button so that
    ''' CheckedChanged does not rebuild the GUI, and then sets it True for good.
    ''' </summary>
    Private _allowSwitch As Boolean ' allow the system to switch chips in DSPLLsim
    ' glue that manages commands sent to the device
    Public Shared _glue() As Glue ' stores the glue
    ''' <summary>
    ''' Per-device flag taken from the planner's DoesDeviceGetPlan; RunFreqPlanWizardI2C writes a
    ''' plan only to devices whose flag is True and leaves the others' plans as they were.
    ''' </summary>
    Public Shared _glueGetsPlan() As Boolean
    ''' <summary>
    ''' Index 0 to 3 of the DSPLL on show; LoadPlanInGui, the single-device menus and SwitchChips
    ''' all act on _glue(_curr).
    ''' </summary>
    Public Shared _curr As Byte ' stores the current device 
    ''' <summary>
    ''' One entry per device, appended last to the plan summary in LoadPlanInGui; RunNewChipEvb and
    ''' RunOpen set each entry to an empty string, and the planners replace the whole array with
    ''' their own.
    ''' </summary>
    Private _inexactOrFreeRunStrings() As String ' store the strings that display the error in inexact or free run mode
    ''' <summary>
    ''' Output-frequency error values from the last planner run; they go to the file manager only
    ''' when a register map file is saved with plan data.
    ''' </summary>
    Private _error() As Double

    ''' <summary>
    ''' Base I2C address shared by the four DSPLLs; device n is addressed at this value plus n.
    ''' </summary>
    Private _i2cAddressPrefix As Integer

    ' tooltips
    Public Shared WithEvents ToolTip As ToolTip

    ''' <summary>
    ''' Maps each setting group to the control that shows it; ResetProgram clears it,
    ''' LoadChipSpecificControls refills it, and ReadAllTabs does nothing while it is empty.
    ''' </summary>
    Private _controls As SettingControlCollection

    ''' <summary>
    ''' Created once in frmMain_Load and reused, so its chip type, serial number, I2C_A2 value and
    ''' connect option stay readable after the dialog closes; later methods read them again.
    ''' </summary>
    Private fSelect As frmDeviceSelectorI2C

#Region " Form programming"
    ''' <summary>
    ''' Display-only enum, used in the window title and messages; GetApolloChip maps the library's
    ''' chip type onto it.
    ''' </summary>
    Public Enum ApolloChipType
        Si5375
        Si5374
        Si5376
    End Enum

    '------------------------ Form specific elements  ------------------------
    ' General constant
    Private CTL_POINT As Point
    ''' <summary>
    ''' Set in frmMain_Load from tpGeneral's size; every generated page control gets this size and
    ''' all four anchors, so it resizes with its page.
    ''' </summary>
    Private CTL_TAB_SIZE As Size
    Private ANCHOR_FORMAT As AnchorStyles

    ''' <summary>
    ''' Used as the window title and as the caption of the message boxes; AttemptConnectionWithEVB
    ''' resets the title to it and then appends the chip type, and the serial number when connected.
    ''' </summary>
    Private Const TITLE As String = "Si537x DSPLLsim" ' Title of the program
    Private Const LOG_FILE As String = "DSPLLsimLogFile.txt" ' Log file name 
    ''' <summary>
    ''' Set in frmMain_Load to the startup path with a trailing backslash, so the help and log file
    ''' names can be appended directly.
    ''' </summary>
    Private WORKING_DIRECTORY As String = "" ' this directory is used when accessing files
    Private Const HELP_FILE As String = "Si537xDSPLLsimUserGuide.pdf"

    ' Status bar strings
    Private Const CONNECT As String = "-- CONNECTED --"
    ''' <summary>
    ''' mnuOffline_Click refers to it as frmMain.DISCONNECT; a Const is implicitly shared, so the
    ''' qualified name reaches the same value.
    ''' </summary>
    Private Const DISCONNECT As String = "disconnected"

    ' Communications specific constant
    ' I2C
    Private Const I2C_ADDR_PREFIX As Byte = &H68

    ' Colours for DSPLL A to D
    Private A_DEVICE_COLOR As Color = Color.LightBlue
    Private B_DEVICE_COLOR As Color = Color.Bisque
    Private C_DEVICE_COLOR As Color = Color.Pink
    Private D_DEVICE_COLOR As Color = Color.DarkSeaGreen

    ' Fonts of DSPLLs when selected and unselected 
    Private SELECTED_DSPLL As New Font("Tahoma", 16, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Private UNSELECTED_DSPLL As New Font("Tahoma", 12, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

#End Region

    ''' <summary>
    ''' The four page controls are recreated on every LoadPlanInGui; these fields hold the latest
    ''' set, which RunPolling and the settings collection use.
    ''' </summary>
    Friend WithEvents _CltSi5368General As cltSi5368General
    Friend WithEvents _CtlSi5368InputClocks As ctlSi5368InputClocks
    Friend WithEvents _CtlSi5368OutputClocks As ctlSi5368OutputClocks
    Friend WithEvents _CtlSi5368Status As ctlSi5368Status
    Friend WithEvents CtlRegisterMap As ctlRegisterMap

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sets the program going: one glue per DSPLL (A to D) with its events shown on this form, the
    ''' tab layout, and Timer1, whose first tick runs the start sequence once the form is shown.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim deviceNumber As Integer

        Me.Text = TITLE

        ' files such as the help and the log file are found next to the program
        WORKING_DIRECTORY = Application.StartupPath & "\"
        StatusLogFile.SetLogFileName(WORKING_DIRECTORY & LOG_FILE)

        ' controls are laid out to fill their tab page
        CTL_POINT = New Point(0, 0)
        ' tpGeneral's size is read before any control is added to it, so the page size set in the
        ' designer becomes the size of every generated control.
        CTL_TAB_SIZE = tpGeneral.Size
        ANCHOR_FORMAT = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        ' ToolTip is Shared, so the instance created here, held by this form's components
        ' container, is the one reached through frmMain.ToolTip.
        ToolTip = New System.Windows.Forms.ToolTip(components)
        _controls = New SettingControlCollection
        fSelect = New frmDeviceSelectorI2C

        CtlRegisterMap = New ctlRegisterMap
        With CtlRegisterMap
            .Anchor = ANCHOR_FORMAT
            .Location = CTL_POINT
            .Name = "CtlRegisterMap"
            .Size = CTL_TAB_SIZE
        End With
        ' The register map control is added once here; ResetProgram does not clear tpRegisterMap's
        ' controls, and LoadChipSpecificControls only re-adds the page and calls SetUpTheTables.
        tpRegisterMap.Controls.Add(CtlRegisterMap)

        ' create the glue for DSPLL A to D
        ReDim _glue(3)
        ' Each ReDim with an upper bound of 3 gives four elements, 0 to 3, one per DSPLL.
        ReDim _glueGetsPlan(3)
        ReDim _inexactOrFreeRunStrings(3)

        For deviceNumber = 0 To 3
            _glue(deviceNumber) = New Glue
            ' Every glue's UpdatedSetting goes both to the status bar handler and to
            ' CtlRegisterMap.UpdateSetting, so a setting written on any DSPLL reaches both,
            ' whether or not that DSPLL is current.
            AddHandler _glue(deviceNumber).UpdatedSetting, AddressOf UpdateOperationStatus
            AddHandler _glue(deviceNumber).UpdatedSetting, AddressOf CtlRegisterMap.UpdateSetting
            AddHandler _glue(deviceNumber).UpdatedSettingPin, AddressOf UpdateOperationStatusString
            AddHandler _glue(deviceNumber).CreatedStatusMsg, AddressOf WriteStatusMsg
            ' AddressOf MakeMsgBox binds to the overload whose parameters match the
            ' CreatedErrorMsg event.
            AddHandler _glue(deviceNumber).CreatedErrorMsg, AddressOf MakeMsgBox
        Next

        ' the device menus wait for a plan
        ResetProgram()

        ' start up the program
        Timer1.Interval = 10
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Makes newCurr the current device and rebuilds the GUI from its glue. If that throws, it puts
    ''' back the previous index and rebuilds again. If that also fails, the user sees a second
    ''' message, and _curr keeps the old index with whatever GUI state the failed load left.
    ''' </summary>
    Public Sub SwitchChips(ByVal newCurr As Byte)
        ' Stops the radio button handlers from rebuilding the GUI while AttemptConnectionWithEVB
        ' sets the buttons, and before the first connection attempt.
        If Not _allowSwitch Then Return

        Dim oldCurr As Byte

        oldCurr = _curr
        _curr = newCurr

        Try
            ' load the plan
            LoadPlanInGui()

        Catch ex As Exception
            ' if you detect a failure, revert back to the previous curr and load it
            MakeMsgBox("Cannot load the new configuration for device " & _
                       GetLetter(newCurr) & vbCrLf & _
                       "Click OK to load the previous configuration.", ex)

            Try
                _curr = oldCurr
                LoadPlanInGui()
            Catch ex2 As Exception
                MakeMsgBox("Cannot load the previous configuration for device " & GetLetter(oldCurr), ex2)
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Stopping the timer and setting the WithEvents field to Nothing unhooks Tick, so
    ''' RunNewChipEvb starts from here only once; later restarts come from mnuSelectDevice_Click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' don't allow recurrance
        Timer1.Stop()
        Timer1 = Nothing

        RunNewChipEvb()
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewPlan.Click
        RunStartupWizard()
    End Sub


#Region "Run routine"

    Private Sub mnuSelectDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectDevice.Click
        ' The question is asked because RunNewChipEvb sets up all four glues again, marks their
        ' plans idle and clears their extra plan text.
        If MsgBox("Are you sure you want to initialize? This will reset all the DSPLLs.", MsgBoxStyle.YesNo, TITLE) = MsgBoxResult.Yes Then
            RunNewChipEvb()
        End If
    End Sub

    Private Sub mnuOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOffline.Click
        ' Each of the four glues is marked disconnected, which the connection checks in the device
        ' menus read, and the status bar shows the disconnected text.
        _glue(0).Connected = False
        _glue(1).Connected = False
        _glue(2).Connected = False
        _glue(3).Connected = False
        sbpConnectionStatus.Text = frmMain.DISCONNECT
    End Sub

    ''' <summary>
    ''' Runs the full start sequence: the selection dialog, the connection attempt, an optional idle
    ''' clock load, per-device setup from embedded idle register maps, and finally the startup
    ''' wizard. Cancelling the selection dialog, a failed connection or cancelling the idle clock
    ''' dialog ends it before the per-device loop.
    ''' </summary>
    Private Sub RunNewChipEvb()
        Dim deviceNumber As Integer

        pbarLoading.Visible = False ' hide the progress bar

        ' get the chip type from the user
        If fSelect.ShowDialog() = DialogResult.OK Then
            ' attempt to connect to the EVB
            If Not AttemptConnectionWithEVB(fSelect.ChipType) Then Return ' quit if the EVB doesn't connect

            ' The idle clock is loaded through frmLoadIdle only in Connect mode; offline mode
            ' skips this step.
            If fSelect.ConnectOptionResult = frmDeviceSelectorI2C.DialogOptionsType.Connect Then
                Dim fLoadIdle As New frmLoadIdle

                ' set the idle clock
                fLoadIdle.SetCommParams(fSelect.SerialNumber, _i2cAddressPrefix, fSelect.ChipType)

                ' show a dialog telling the user what is going on while idle clock is being loaded
                If fLoadIdle.ShowDialog() = DialogResult.Cancel Then Return
            End If

            ' load the defaults
            Dim cr As New MCUInterface.ClockFileReader
            ' ParseMultipleRegMapSections must yield at least four sections, because section n is
            ' written to device n below.
            Dim idleMapList As ArrayList

            ' The idle maps come from one of two text files embedded in the assembly: the first
            ' serves the two chip types named in the condition, and the second serves any other
            ' type.
            If fSelect.ChipType = PrecisionClock.ChipTypeOption.Si5374 Or fSelect.ChipType = PrecisionClock.ChipTypeOption.Si5376 Then
                Using reader As New IO.StreamReader( _
                    System.Reflection.Assembly. _
                            GetAssembly(GetType(frmMsgBox)). _
                            GetManifestResourceStream("DSPLLsim.Si5374_idles.txt"))
                    idleMapList = cr.ParseMultipleRegMapSections(reader)
                End Using
            Else
                Using reader As New IO.StreamReader( _
                    System.Reflection.Assembly. _
                            GetAssembly(GetType(frmMsgBox)). _
                            GetManifestResourceStream("DSPLLsim.Si5375_idles.txt"))
                    idleMapList = cr.ParseMultipleRegMapSections(reader)
                End Using
            End If

            ' initialize the devices and glue
            For deviceNumber = 0 To 3
                ' Every glue gets the chosen chip type and its own address, the prefix plus its
                ' index; with a prefix of &H68, A to D sit at &H68 to &H6B.
                _glue(deviceNumber).SetChipType(fSelect.ChipType)
                _glue(deviceNumber).SetI2CAddress(_i2cAddressPrefix + deviceNumber)

                ' The serial number is copied from glue _curr, which AttemptConnectionWithEVB left
                ' at index 0.
                _glue(deviceNumber).serialNumber = _glue(_curr).serialNumber

                ' The Open call below takes both of its arguments from glue _curr's connection
                ' state, so all four devices follow device A; per its comment, a connected board
                ' is opened without initializing or resetting. For device 0 this reads the glue
                ' being opened.
                _glue(deviceNumber).allowUpdate = True

                ' open the devices
                ' do not initialize or resetting the chip if connected
                _glue(deviceNumber).Open(_glue(_curr).Connected, Not _glue(_curr).Connected)

                ' Write in the default register map
                If Not _glue(deviceNumber).Connected Then
                    ' Only unconnected glues get an idle map, device n taking section n of the
                    ' parsed list.
                    _glue(deviceNumber).WriteMap(CType(idleMapList(deviceNumber), RegisterMap))
                End If

                ' get the freq plan
                ' get a freq plan so that the software isn't blank on the first run up
                If fSelect.ChipType = PrecisionClock.ChipTypeOption.Si5374 Or fSelect.ChipType = PrecisionClock.ChipTypeOption.Si5376 Then
                    ' The chip type fixes the input and output counts before the plan is read from
                    ' the device, and both branches pass the same fixed argument to
                    ' GetFreqPlanFromDevice; a chip type that matches neither branch keeps its
                    ' earlier counts and gets no plan here.
                    _glue(deviceNumber).inputCount = 2
                    _glue(deviceNumber).outputCount = 1
                    _glue(deviceNumber).GetFreqPlanFromDevice(121109000)
                ElseIf fSelect.ChipType = PrecisionClock.ChipTypeOption.Si5375 Then
                    _glue(deviceNumber).inputCount = 1
                    _glue(deviceNumber).outputCount = 1
                    _glue(deviceNumber).GetFreqPlanFromDevice(121109000)
                End If

                ' make it idle
                _glue(deviceNumber).planAnswer.isIdlePlan = True
                ' Marking the plan idle and clearing the extra text leaves each device showing
                ' only its idle plan until the wizard replaces it.
                _inexactOrFreeRunStrings(deviceNumber) = ""
            Next

            ' The wizard then offers the default, file, planner or help options on top of this
            ' idle setup.
            RunStartupWizard()
        End If
    End Sub


    ''' <summary>
    ''' Hides the tab control, top panel and logo, disables the device and save menus, and detaches
    ''' all tab pages, the four pages' controls and the settings collection. The pages stay in their
    ''' fields; LoadChipSpecificControls re-adds them, and LoadPlanInGui runs the two in that order.
    ''' </summary>
    Private Sub ResetProgram()
        tcMain.Visible = False
        pTop.Visible = False
        pLogo.Visible = False
        mnuDevice.Enabled = False
        mnuSaveAllMap.Enabled = False

        ' clear the menu and controls
        tcMain.Controls.Clear()
        tpGeneral.Controls.Clear()
        tpInputClocks.Controls.Clear()
        tpOutputClocks.Controls.Clear()
        tpStatus.Controls.Clear()
        _controls.Clear()
    End Sub

    ''' <summary>
    ''' Starts from a cleared GUI and dispatches on the start dialog's choice; cancelling or
    ''' choosing help leaves the GUI cleared until New is chosen from the menu.
    ''' </summary>
    Private Sub RunStartupWizard()
        ResetProgram()

        Dim fStart As New frmStart

        ' check the startup option.
        If fStart.ShowDialog() = DialogResult.OK Then
            Select Case fStart.SelectedStartOption
                Case frmStart.StartOptionType.UseDefault
                    RunDefault()

                Case frmStart.StartOptionType.FileRead
                    RunOpen()

                Case frmStart.StartOptionType.NewConfig
                    RunFreqPlanWizardI2C(False) ' false, use the idle clock

                Case frmStart.StartOptionType.OpenHelp
                    Help.ShowHelp(Me, WORKING_DIRECTORY & HELP_FILE)

                Case frmStart.StartOptionType.NewConfigFreeRun
                    RunFreqPlanWizardI2C(True) ' true, use free run clocks
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows the plans the glues already hold, the idle plans from RunNewChipEvb, starting at
    ''' device A; nothing is written to the devices.
    ''' </summary>
    Private Sub RunDefault()
        _curr = 0
        pbarLoading.Visible = True

        Try
            LoadPlanInGui()

            ' update the correct radio buttons
            If _curr = 0 Then
                ' Checking a button that was not already checked raises CheckedChanged, and
                ' SwitchChips then rebuilds the GUI for the same device a second time.
                rbDeviceA.Checked = True
            ElseIf _curr = 1 Then
                rbDeviceB.Checked = True
            ElseIf _curr = 2 Then
                rbDeviceC.Checked = True
            ElseIf _curr = 3 Then
                rbDeviceD.Checked = True
            End If
        Catch ex As Exception
            MakeMsgBox("Major error: Cannot load the software correctly ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs either the normal or the free run planner and copies its per-device plans, counts, rate
    ''' value and error figures. Then, for each device flagged to get a plan, it resets the device,
    ''' writes pin and register defaults and writes the plan, before rebuilding the GUI.
    ''' </summary>
    Private Sub RunFreqPlanWizardI2C(ByVal useFreeRun As Boolean)
        Dim i As Integer
        Dim planAnswer() As FrequencyPlanner.FrequencyPlanValuesM
        Dim planAnswerBW() As LoopBandwidthValues
        Dim input As Integer
        Dim output As Integer
        Dim dr As DialogResult
        ' Default rate value for WritePinAndRegDefaults; both planner branches overwrite it with
        ' the planner's RATE_REGValue before it is used.
        Dim RATE_REG As Integer = 6

        pbarLoading.Value = 0
        pbarLoading.Maximum = 100

        ' In both branches the planner's outputs, including _curr, _error, _glueGetsPlan and the
        ' text array, are copied before the dialog result is checked, so they change whatever the
        ' user answered; only the device writes below wait for OK.
        If Not useFreeRun Then
            Dim freqPlanner As New PrecisionClockMgr.frmFrequencyPlannerSi537x
            freqPlanner.ChipType = fSelect.ChipType
            dr = freqPlanner.ShowDialog()

            planAnswer = freqPlanner.PlanAnswer
            planAnswerBW = freqPlanner.PlanAnswerBW
            input = freqPlanner.CountInput
            output = freqPlanner.CountOutput
            RATE_REG = freqPlanner.RATE_REGValue
            _error = freqPlanner.FoutError

            ' store the inex mode strings
            _inexactOrFreeRunStrings = freqPlanner.InexactModeDetailsString

            For i = 0 To 3
                _glueGetsPlan(i) = freqPlanner.DoesDeviceGetPlan(i)
            Next

            ' The planner decides which device the GUI opens on.
            _curr = freqPlanner.StartupDeviceNumber
        Else
            ' free run mode frequency planner
            ' get the plan from the underlying functions
            Dim freqPlanner As New PrecisionClockMgr.frmFrequencyPlannerFreeRunApollo
            freqPlanner.ChipType = fSelect.ChipType
            dr = freqPlanner.ShowDialog()

            planAnswer = freqPlanner.PlanAnswer
            planAnswerBW = freqPlanner.PlanAnswerBW
            input = freqPlanner.CountInput
            output = freqPlanner.CountOutput

            ' store the free run mode strings
            ReDim _inexactOrFreeRunStrings(3)
            ' The ReDim allocates a new array, but this line replaces the reference, so the
            ' planner's array and its length are what LoadPlanInGui indexes.
            _inexactOrFreeRunStrings = freqPlanner.FreeRunModeDetails

            RATE_REG = freqPlanner.RATE_REGValue
            _error = freqPlanner.FreeRunError

            ' look for what device gets a plan
            For i = 0 To 3
                _glueGetsPlan(i) = freqPlanner.DoesDeviceGetPlan(i)
            Next

            ' get the starting device number
            _curr = freqPlanner.StartupDeviceNumber
        End If

        If dr = DialogResult.OK Then
            pbarLoading.Visible = True
            Try
                For i = 0 To 3
                    ' Devices are handled in order A to D; an exception stops the loop, so devices
                    ' after the failing one are not touched.
                    If _glueGetsPlan(i) Then
                        _glue(i).planAnswer = planAnswer(i)
                        _glue(i).planAnswerBW = planAnswerBW(i)
                        _glue(i).inputCount = input
                        _glue(i).outputCount = output

                        ' The order is: reset, then the defaults with the OE pins held at zero as
                        ' the comment below says, then the plan itself; the defaults call also
                        ' receives the rate value and the free run flag.
                        _glue(i).ResetDeviceViaRegister()
                        ' write all OE pins to zero after the new frequency plan is determined if inexact mode is used.
                        ' This allows the inexact mode process to run on its own and doesn't give any erroneous clock output
                        ' IMPORTANT: This only works for the PL based OE pins. not I2C Output disable method
                        _glue(i).WritePinAndRegDefaults(True, RATE_REG, useFreeRun)

                        _glue(i).SetFreqPlanInDevice()
                        ' Value is an Integer and Option Strict is Off, so each 12.5 added is
                        ' rounded half to even: 12, 24, 36 and 48 after four devices; ReadAllTabs
                        ' then adds 10 per group.
                        pbarLoading.Value += 12.5
                        ' DoEvents repaints the progress bar between devices, and any other queued
                        ' events also run before the next device is written.
                        Application.DoEvents()
                    End If
                Next

                LoadPlanInGui()

                ' update the correct radio buttons
                If _curr = 0 Then
                    rbDeviceA.Checked = True
                ElseIf _curr = 1 Then
                    rbDeviceB.Checked = True
                ElseIf _curr = 2 Then
                    rbDeviceC.Checked = True
                ElseIf _curr = 3 Then
                    rbDeviceD.Checked = True
                End If
            Catch ex As Exception
                ' i names the device that failed; if the loop finished and LoadPlanInGui threw, i
                ' is 4, its value after the For loop ends.
                MakeMsgBox("Major error: Cannot load the software correctly for device number " & i.ToString, ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True in Connect mode when CheckDeviceControl succeeds, and at once in Disconnect
    ''' mode. Returns False for DoNothing, for a board that cannot be reached, for a chip mismatch
    ''' the user refuses, or when CPLD configuration or the device control check fails. Of the four
    ''' glues, only glue 0 is set up here.
    ''' </summary>
    Private Function AttemptConnectionWithEVB(ByVal chipType As PrecisionClock.ChipTypeOption) As Boolean
        sbpConnectionStatus.Text = DISCONNECT
        Me.Text = TITLE

        Dim EVBCheckStatus As Glue.EVBStatusType = Glue.EVBStatusType.DUTPwrIsOff

        ' set the system up for the Apollo EVB
        _curr = 0

        _glue(_curr).SetChipType(chipType)

        ' The guard is cleared so that checking device A below does not call SwitchChips and
        ' rebuild a GUI before any plan exists.
        _allowSwitch = False

        If _curr = 0 Then
            rbDeviceA.Checked = True
        ElseIf _curr = 1 Then
            rbDeviceB.Checked = True
        ElseIf _curr = 2 Then
            rbDeviceC.Checked = True
        ElseIf _curr = 3 Then
            rbDeviceD.Checked = True
        End If

        _allowSwitch = True

        ' start up the address
        _i2cAddressPrefix = I2C_ADDR_PREFIX + (fSelect.I2C_A2 << 2)

        ' &H68 plus fSelect.I2C_A2 shifted left two bits: a value of 1 gives &H6C, putting A to D
        ' at &H6C to &H6F, and 0 gives &H68 to &H6B.
        _glue(_curr).SetI2CAddress(_i2cAddressPrefix + _curr)
        _glue(_curr).allowUpdate = True
        ' Connected starts False and becomes True only after CheckDeviceControl succeeds, so every
        ' early return leaves glue 0 disconnected.
        _glue(_curr).Connected = False

        If fSelect.ConnectOptionResult = frmDeviceSelectorI2C.DialogOptionsType.Connect Then
            ' check for an update in the EVB connectivity
            Do
                ' Retries until the board reports a state other than DUTPwrIsOff or
                ' CannotCommunicateWithEVB, or the user answers No.
                EVBCheckStatus = _glue(_curr).CheckEVBConnectivity(fSelect.SerialNumber)
                If EVBCheckStatus = Glue.EVBStatusType.DUTPwrIsOff Then
                    If MsgBox("Please turn on the DUT VDD with the external power supply and click Yes to retest. Click No to ignore this.", MsgBoxStyle.YesNo, TITLE) = MsgBoxResult.No Then Exit Do
                ElseIf EVBCheckStatus = Glue.EVBStatusType.CannotCommunicateWithEVB Then
                    If MsgBox("Please check EVB connection to the PC and click OK to retest. Click No to ignore", MsgBoxStyle.YesNo, TITLE) = MsgBoxResult.No Then Exit Do
                Else
                    Exit Do
                End If
            Loop

            ' check to see if it worked
            If EVBCheckStatus = Glue.EVBStatusType.CannotCommunicateWithEVB Then
                ' Only CannotCommunicateWithEVB aborts here. Answering No while the status is
                ' DUTPwrIsOff still goes on to CPLD configuration.
                Return False
            ElseIf EVBCheckStatus = Glue.EVBStatusType.EVBTypeDoesNotMatchUserChipType Then
                ' A mismatch is reported with both types; answering Yes goes on to CPLD
                ' configuration despite the mismatch.
                If MsgBox("The EVB you are attempting to use does not match the chip type you selected." & vbCrLf & _
                       "EVB Type = " & _glue(_curr).CurrentEVBType.ToString & _
                       vbCrLf & "Chip Type = " & GetApolloChip(_glue(_curr).CurrentChipType).ToString & vbCrLf & _
                       "Would you like to continue anyway?", MsgBoxStyle.YesNo, TITLE) = MsgBoxResult.No Then
                    Return False
                End If
            ElseIf EVBCheckStatus = Glue.EVBStatusType.EVBInfoNotAvailable Then
                ' Missing type information only produces a notice; the sequence continues.
                MsgBox("The EVB you are attempting to use does not have its " & vbCrLf & _
                       "type stored in the EEPROM/CPLD, but it is still usable. " & _
                       "current type = " & _glue(_curr).CurrentEVBType.ToString & vbCrLf & _
                       "Click OK to continue.", MsgBoxStyle.OkOnly, TITLE)
            End If

            ' configure the EVB
            If Not _glue(_curr).ConfigureCPLD(fSelect.I2C_A2) Then
                Return False
            End If

            ' try connecting
            If _glue(_curr).CheckDeviceControl() Then
                _glue(_curr).Connected = True
                sbpConnectionStatus.Text = CONNECT
                Me.Text = "Si537x DSPLLsim - " & GetApolloChip(_glue(_curr).CurrentChipType).ToString & " - " & fSelect.SerialNumber
                Return True
            Else
                Return False
            End If
        ElseIf fSelect.ConnectOptionResult = frmDeviceSelectorI2C.DialogOptionsType.Disconnect Then
            ' Offline mode leaves glue 0 disconnected but returns True, so RunNewChipEvb still
            ' sets up all four glues.
            Me.Text = "Si537x DSPLLsim - " & GetApolloChip(_glue(_curr).CurrentChipType).ToString

            Return True 'keep doing everything normally as if connected
        ElseIf fSelect.ConnectOptionResult = frmDeviceSelectorI2C.DialogOptionsType.DoNothing Then
            Return False
        End If

        ' Reached only when the connect option matches none of the three branches.
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds the GUI for device _curr: it recreates the page controls, which read their values
    ''' through ReadAllTabs, then fills rtbCurrent from the glue. It returns early only when the
    ''' glue array has not been created yet.
    ''' </summary>
    Private Sub LoadPlanInGui()
        If _glue Is Nothing Then Return

        _glue(_curr).allowUpdate = True ' glue allows updating

        ResetProgram()
        LoadChipSpecificControls() ' load the specific controls
        PickBlockDiagram() ' bring up the block diagram

        ' With a plan, the summary sections come in a fixed order: frequency plan, loop bandwidth,
        ' lock range, the Div34 answer, phase offset resolution, and last the device's inexact or
        ' free run text.
        If _glue(_curr).planAnswer Is Nothing Then
            rtbCurrent.Text = "No plan is available."
        Else
            rtbCurrent.Text = _glue(_curr).WriteFreqPlanAnswerWithMembers() & _
                              _glue(_curr).CreateLoopBWAnswerWithMembers() & _
                              _glue(_curr).WriteLockRangeAnswerWithMembers() & _
                              _glue(_curr).CreateDiv34AnswerWithMembers() & _
                              _glue(_curr).WritePhaseOffsetResolutionWithMembers() & _
                              _inexactOrFreeRunStrings(_curr)
        End If
    End Sub

    ' runs the open method
    Private Function RunOpen() As Boolean
        ' RunOpen lets the user pick a register map text file, resets all four devices, parses the
        ' file, gives each glue the plan and loop bandwidth read from it, then shows device A. It
        ' returns False on cancel or on any failure. The resets come before parsing, so a file
        ' that fails to parse still leaves the devices reset.
        Dim deviceNumber As Byte
        Dim fileMgr As PrecisionClock.Si537xFileMgr
        Dim increment As Integer = 7

        rtbCurrent.Text = "No plan is available."

        pbarLoading.Value = 0
        pbarLoading.Maximum = 100

        OpenFileDialog.Title = "Select a file to open"
        OpenFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"

        ' attempt to open the device register settings
        If OpenFileDialog.ShowDialog <> DialogResult.OK Then
            Return False
        Else
            pbarLoading.Visible = True

            ' reset all four chips
            Try
                For deviceNumber = 0 To 3
                    _glue(deviceNumber).ResetDeviceViaRegister()
                Next ' change both devices
            Catch ex As Exception
                MakeMsgBox("Major error: Cannot reset the device number " & deviceNumber.ToString, ex)
                Return False
            End Try

            ' parse the reg map file
            fileMgr = MakeFileMgr(False)

            Try
                ' The manager came from MakeFileMgr(False), which holds only the device and pin
                ' objects; parsing supplies the per-device plans read below.
                fileMgr.ParseFile(OpenFileDialog.FileName)

            Catch ex As Exception
                MakeMsgBox("Cannot parse the register map text file", ex)
                Return False
            End Try

            Try
                For deviceNumber = 0 To 3
                    ' do not use fsync
                    _glue(deviceNumber).useFsync = False

                    ' clean out the exact or free run strings
                    _inexactOrFreeRunStrings(deviceNumber) = ""

                    ' parse the freq plan and set it
                    _glue(deviceNumber).planAnswer = fileMgr.GetFreqPlan(deviceNumber)
                    _glue(deviceNumber).planAnswerBW = fileMgr.GetLoopBw(deviceNumber)

                    ' Counts are set for two chip types only; a glue of any other type keeps the
                    ' counts it already had.
                    If fSelect.ChipType = PrecisionClock.ChipTypeOption.Si5375 Then
                        _glue(deviceNumber).inputCount = 1
                        _glue(deviceNumber).outputCount = 1
                    ElseIf fSelect.ChipType = PrecisionClock.ChipTypeOption.Si5374 Then
                        _glue(deviceNumber).inputCount = 2
                        _glue(deviceNumber).outputCount = 2
                    End If

                    pbarLoading.Value += 12.5
                    Application.DoEvents()
                Next ' change both devices
            Catch ex As Exception
                ' deviceNumber holds the index of the device being loaded when the exception
                ' occurred.
                MakeMsgBox("Major error: Cannot reset the device number " & deviceNumber.ToString, ex)
                Return False
            End Try

            Try
                ' A loaded file always opens on device A.
                _curr = 0

                LoadPlanInGui()

                ' update the correct radio buttons
                If _curr = 0 Then
                    rbDeviceA.Checked = True
                ElseIf _curr = 1 Then
                    rbDeviceB.Checked = True
                ElseIf _curr = 2 Then
                    rbDeviceC.Checked = True
                ElseIf _curr = 3 Then
                    rbDeviceD.Checked = True
                End If

            Catch ex As Exception
                MakeMsgBox("Major error: Cannot load the software correctly", ex)
            End Try
        End If

    End Function

    ''' <summary>
    ''' Re-adds the five tab pages, whose order sets the tab order, builds fresh controls for four
    ''' pages, and registers them, plus the non-user settings, in _controls. It then enables the
    ''' menus and reads every group through ReadAllTabs, which needs all five groups registered.
    ''' ReadAllTabs hides the progress bar, and its value is reset to 0 afterwards.
    ''' </summary>
    Private Sub LoadChipSpecificControls()

        pLogo.Visible = False

        CtlRegisterMap.SetUpTheTables()

        ' show the tabs
        tcMain.SelectedIndex = 0 ' set the tab to the general tab
        tcMain.Controls.AddRange(New Control() {tpGeneral, tpInputClocks, tpOutputClocks, tpStatus, tpRegisterMap})

        ' create the Si5368General control
        _glue(_curr).allowUpdate = False
        _CltSi5368General = New cltSi5368General
        tpGeneral.Controls.Add(_CltSi5368General)

        ' create the Si5368 InputClock control
        _glue(_curr).allowUpdate = False
        _CtlSi5368InputClocks = New ctlSi5368InputClocks
        tpInputClocks.Controls.Add(_CtlSi5368InputClocks)

        ' create the Si5368 OutputClock control
        _glue(_curr).allowUpdate = False
        _CtlSi5368OutputClocks = New ctlSi5368OutputClocks
        tpOutputClocks.Controls.Add(_CtlSi5368OutputClocks)

        ' create the Si5368 Status control
        _glue(_curr).allowUpdate = True
        _CtlSi5368Status = New ctlSi5368Status
        tpStatus.Controls.Add(_CtlSi5368Status)

        ' lay out the controls
        With _CltSi5368General
            .Anchor = ANCHOR_FORMAT
            .AutoScroll = True
            .Location = CTL_POINT
            .Name = "_CltSi5368General"
            .Size = CTL_TAB_SIZE
            .TabIndex = 0
        End With

        With _CtlSi5368InputClocks
            .Anchor = ANCHOR_FORMAT
            .AutoScroll = True
            .Location = CTL_POINT
            .Name = "_CtlSi5368InputClocks"
            .Size = CTL_TAB_SIZE
            .TabIndex = 0
        End With

        With _CtlSi5368OutputClocks
            .Anchor = ANCHOR_FORMAT
            .AutoScroll = True
            .Location = CTL_POINT
            .Name = "_CtlSi5368OutputClocks"
            .Size = CTL_TAB_SIZE
            .TabIndex = 0
        End With

        With _CtlSi5368Status
            .Anchor = ANCHOR_FORMAT
            .AutoScroll = True
            .Location = CTL_POINT
            .Name = "_CtlSi5368Status"
            .Size = CTL_TAB_SIZE
            .TabIndex = 0
        End With

        ' load all the controls
        _controls.Add(SettingGroupTypeOption.General, _CltSi5368General)
        _controls.Add(SettingGroupTypeOption.InputClocks, _CtlSi5368InputClocks)
        _controls.Add(SettingGroupTypeOption.OutputClocks, _CtlSi5368OutputClocks)
        _controls.Add(SettingGroupTypeOption.Status, _CtlSi5368Status)

        ' load settings that don't belong on any page
        _controls.Add(SettingGroupTypeOption.NonUser, New Si5368NonControls)

        ' re-enable the menu items
        mnuIcal.Enabled = True
        mnuSaveAllMap.Enabled = True
        mnuDevice.Enabled = True

        ' update all the controls
        ReadAllTabs()

        ' make it visible
        pbarLoading.Value = 0
        tcMain.Visible = True
    End Sub

    ''' <summary>
    ''' Only shows the top panel.
    ''' </summary>
    Private Sub PickBlockDiagram()
        pTop.Visible = True
    End Sub

#End Region
#Region "Controller subs"
    ' write a simple message
    Public Shared Sub MakeMsgBox(ByVal msg As String)
        ' The one-argument overload uses a plain information box; the other two use frmMsgBox with
        ' a details area.
        MsgBox(msg, MsgBoxStyle.Information, "Si537x DSPLLsim Status")
    End Sub

    Public Shared Sub MakeMsgBox(ByVal msg As String, ByVal details As String)
        Dim msgBox As New frmMsgBox
        msgBox.UseDetailsFeature = (details.Length > 0) ' a details box only when there are details
        msgBox.FormTitle = "Si537x DSPLLsim Status"
        msgBox.Message = msg
        msgBox.Details = details
        msgBox.ShowDialog()
    End Sub

    Public Shared Sub MakeMsgBox(ByVal msg As String, ByVal ex As Exception)
        Dim msgBox As New frmMsgBox
        msgBox.UseDetailsFeature = True ' create a details box
        msgBox.FormTitle = "Si537x DSPLLsim Status"
        msgBox.Message = msg
        ' The details area gets the exception's message followed by its stack trace.
        msgBox.Details = ex.Message & vbCrLf & ex.StackTrace
        msgBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handler for every glue's UpdatedSetting: the status bar shows the local time and the setting
    ''' type's name.
    ''' </summary>
    Private Sub UpdateOperationStatus(ByVal type As PrecisionClockSettingType, ByVal data As ULong)
        ' write to the operation status
        sbpOperationStatus.Text = Now.ToLongTimeString & " - Updated " & type.ToString
    End Sub
    ''' <summary>
    ''' Pin settings arrive as strings, so the name is shown as given.
    ''' </summary>
    Private Sub UpdateOperationStatusString(ByVal type As String, ByVal data As String)
        ' write to the operation status
        sbpOperationStatus.Text = Now.ToLongTimeString & " - Updated " & type
    End Sub

    Private Sub WriteStatusMsg(ByVal status As String)
        sbpOperationStatus.Text = Now.ToLongTimeString & " - " & status
    End Sub

#End Region

#Region "Menu Initialize..."

    ''' <summary>
    ''' Application.Exit and Close both raise Closing, where the static guard in frmMain_Closing
    ''' makes the repeated entry return at once.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Application.DoEvents()
        Application.Exit()
        Close()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim fstart As New frmStart
        ' The version shown is that of the assembly defining frmStart, read through reflection.
        Dim rev As String = System.Reflection.Assembly.GetAssembly(fstart.GetType).GetName.Version.ToString

        MsgBox("Si537x DSPLLsim " & rev & _
               vbCrLf & "Copyright " & Now.Year.ToString() & " Example Timing Devices" & vbCrLf & _
               "Si537x EVB Software Release 3.1" & vbCrLf & _
               "Build Date: April 3, 2012", MsgBoxStyle.Information, "About")
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        Help.ShowHelp(Me, WORKING_DIRECTORY & HELP_FILE)
    End Sub

#End Region

#Region "Menu Device"

#Region "canceled Polling"
    ''' <summary>
    ''' Polling needs a connected current device. Enabling it checks the menu item, asks for a rate,
    ''' switches to the status tab and runs RunPolling, which does not return until polling is
    ''' disabled.
    ''' </summary>
    Private Sub mnuPollingEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPollingEnable.Click
        If Not _glue(_curr).Connected Then
            MakeMsgBox("Please connect to the device before attempting to poll it.")
            Return
        End If

        mnuPollingEnable.Checked = True
        mnuPollingDisable.Checked = False

        If mnuPollingEnable.Checked Then
            Dim pollForm As New PollRateForm ' form to get the poll rate
            If pollForm.ShowDialog() = DialogResult.OK Then
                tcMain.SelectedTab = tpStatus

                ' DoEvents lets the status tab draw before the polling loop starts.
                Application.DoEvents()

                RunPolling(pollForm.PollingRate)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking the disable item is what ends RunPolling's loops, which test
    ''' mnuPollingDisable.Checked.
    ''' </summary>
    Private Sub mnuPollingDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPollingDisable.Click
        mnuPollingEnable.Checked = False
        mnuPollingDisable.Checked = True
    End Sub

    ''' <summary>
    ''' Polls the status control on the UI thread; the loops only see mnuPollingDisable change
    ''' because each pass calls Application.DoEvents, which lets the menu click handler run.
    ''' </summary>
    Private Sub RunPolling(ByVal pollRate As Integer)
        ' Logging is switched off while polling, and the saved state is restored in Finally, on
        ' error as well.
        Dim startupLoggingState As Boolean = StatusLogFile.EnableLogging
        StatusLogFile.EnableLogging = False

        Try
            ' A rate of 0 means back-to-back status reads with no wait between them.
            If pollRate = 0 Then
                ' True means that _noUpdating is enabled.
                WriteStatusMsg("Polling: Updating")

                Do Until mnuPollingDisable.Checked
                    ' we cannot make a call to allow the _glue to ignore calls to the device 
                    ' because the _glue is shared amongst the controls
                    _CtlSi5368Status.UpdateStatusControlsOnly(True)
                    Application.DoEvents()
                Loop

                WriteStatusMsg("Polling disabled")
            Else
                Dim i As Short

                Do Until mnuPollingDisable.Checked
                    ' update the controls on the basis of the timer
                    For i = pollRate - 1 To 0 Step -1
                        ' A rate of n waits n one-second sleeps, showing n, n-1 and so on down to
                        ' 1 after each; for 3 the bar reads 3, 2, 1 before the read. Disabling
                        ' ends the wait early, but the status read after it still runs once.
                        Thread.Sleep(1000)
                        Application.DoEvents()
                        WriteStatusMsg("Polling: Time before next update = " & (i + 1).ToString & " seconds")

                        If mnuPollingDisable.Checked Then Exit For
                    Next

                    ' we cannot make a call to allow the _glue to ignore calls to the device
                    ' because the _glue is shared amongst the object
                    _CtlSi5368Status.UpdateStatusControlsOnly(True)
                    Application.DoEvents()
                Loop

                WriteStatusMsg("Polling disabled")
            End If
        Catch ex As Exception
            ' Any exception ends polling, and the user is told to check the connections.
            WriteStatusMsg("Polling error")
            MakeMsgBox("Polling error! Polling will stop. Verify the connections and reset the program and/or device if necessary", ex)
        Finally
            StatusLogFile.EnableLogging = startupLoggingState
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reads each group's controls from the glue in a fixed order, General, input clocks, output
    ''' clocks, status, then non-user, adding 10 to the progress bar after each (50 in all) and
    ''' hiding the bar at the end. GetItemByType expects all five groups to be registered, as
    ''' LoadChipSpecificControls does.
    ''' </summary>
    Private Sub ReadAllTabs()
        If _controls Is Nothing OrElse _controls.Count = 0 Then Return

        _controls.GetItemByType(SettingGroupTypeOption.General).UpdateAllControls()
        pbarLoading.Value += 10 : Application.DoEvents()

        _controls.GetItemByType(SettingGroupTypeOption.InputClocks).UpdateAllControls()
        pbarLoading.Value += 10 : Application.DoEvents()

        _controls.GetItemByType(SettingGroupTypeOption.OutputClocks).UpdateAllControls()
        pbarLoading.Value += 10 : Application.DoEvents()

        _controls.GetItemByType(SettingGroupTypeOption.Status).UpdateAllControls()
        pbarLoading.Value += 10 : Application.DoEvents()

        _controls.GetItemByType(SettingGroupTypeOption.NonUser).UpdateAllControls()
        pbarLoading.Value += 10 : Application.DoEvents()

        pbarLoading.Visible = False
    End Sub

    ''' <summary>
    ''' Refreshes only the page on show; the register map tab has no branch, so only the status
    ''' message appears.
    ''' </summary>
    Private Sub mnuReadTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReadTab.Click
        Try
            If tcMain.SelectedTab Is tpGeneral Then
                _controls.GetItemByType(SettingGroupTypeOption.General).UpdateAllControls()

            ElseIf tcMain.SelectedTab Is tpInputClocks Then
                _controls.GetItemByType(SettingGroupTypeOption.InputClocks).UpdateAllControls()

            ElseIf tcMain.SelectedTab Is tpOutputClocks Then
                _controls.GetItemByType(SettingGroupTypeOption.OutputClocks).UpdateAllControls()

            ElseIf tcMain.SelectedTab Is tpStatus Then
                _controls.GetItemByType(SettingGroupTypeOption.Status).UpdateAllControls()
            End If

            WriteStatusMsg("Read selected tab completed")
        Catch ex As Exception
            MakeMsgBox("Cannot update the selected tab.", ex)
            WriteStatusMsg("Update of selected tab failed.")
        End Try
    End Sub

    ''' <summary>
    ''' Empty handler for both the register map page's Click and the tab control's TabIndexChanged.
    ''' </summary>
    Private Sub tpRegisterMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpRegisterMap.Click, tcMain.TabIndexChanged
    End Sub

    ''' <summary>
    ''' The value is reset first because ReadAllTabs only adds to it, so the five steps of 10 start
    ''' from 0.
    ''' </summary>
    Private Sub mnuReadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReadAll.Click
        pbarLoading.Value = 0
        ReadAllTabs()
        WriteStatusMsg("Read all completed")
    End Sub

    ''' <summary>
    ''' Writes the settings of the current DSPLL only.
    ''' </summary>
    Private Sub mnuWriteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWriteAll.Click
        Try
            _glue(_curr).WriteAllSettings()
            WriteStatusMsg("Write all completed")
        Catch ex As Exception
            MakeMsgBox("Write all error.", ex)
            WriteStatusMsg("Write all error")
        End Try
    End Sub

    Private Sub mnuIcal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIcal.Click
        If Not _glue(_curr).Connected Then
            MakeMsgBox("Please connect to the device before setting ICAL.")
            Return
        End If

        Try
            ' ICAL is written as the CalibrateRegen setting with value 1 and True as the third
            ' argument, for the current DSPLL only.
            _glue(_curr).WriteSetting(PrecisionClockSettingType.CalibrateRegen, 1, True)
            WriteStatusMsg("ICAL completed")
        Catch ex As Exception
            MakeMsgBox("ICAL error.", ex)
            WriteStatusMsg("ICAL error")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same ICAL setting to A to D in order; the first failure stops the loop, and
    ''' deviceNumber names the DSPLL that failed, while earlier ones have already been set.
    ''' </summary>
    Private Sub mnuICALAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICALAll.Click
        Dim deviceNumber As Integer = 0

        Try
            For deviceNumber = 0 To 3
                _glue(deviceNumber).WriteSetting(PrecisionClockSettingType.CalibrateRegen, 1, True)
            Next

            WriteStatusMsg("ICAL was set for all DSPLLs.")
        Catch ex As Exception
            MakeMsgBox("ICAL cannot be set for DSPLL " & Identifier.GetApolloLetter(deviceNumber), ex)
            WriteStatusMsg("ICAL cannot be set for " & Identifier.GetApolloLetter(deviceNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Saves all four devices, including plan data when device A has a plan.
    ''' </summary>
    Private Sub mnuSaveAllMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAllMap.Click
        Dim fileMgr As Si537xFileMgr

        Try
            SaveFileDialog.Title = "Create or select the text file to save all four register maps"
            SaveFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"

            If SaveFileDialog.ShowDialog = DialogResult.OK Then
                ' create a manager and save the file
                fileMgr = MakeFileMgr(True)
                fileMgr.SaveFile(SaveFileDialog.FileName)
                WriteStatusMsg("Register map file saved")
            Else
                WriteStatusMsg("Canceled register map file save")
            End If
        Catch ex As Exception
            MakeMsgBox("Register map file save error.", ex)
            WriteStatusMsg("Register map save error")
        End Try
    End Sub

    ''' <summary>
    ''' Collects every glue's device and pin objects, plus plan, counts and bandwidth for glues that
    ''' have a plan; for glues without a plan those entries stay Nothing or 0. The chip type comes
    ''' from glue 0.
    ''' </summary>
    Private Function MakeFileMgr(ByVal forSaving As Boolean) As Si537xFileMgr
        Dim chipType As PrecisionClock.ChipTypeOption
        Dim dut(3) As PrecisionClock.PrecisionClk
        Dim dutPin(3) As PrecisionClock.PrecisionClkPin
        Dim inputCount(3) As Integer
        Dim outputCount(3) As Integer
        Dim f As Si537xFileMgr
        Dim plan(3) As FrequencyPlanner.FrequencyPlanValuesM
        Dim planBW(3) As FrequencyPlanner.LoopBandwidthValues
        Dim i As Integer

        For i = 0 To 3
            dut(i) = _glue(i).dut
            dutPin(i) = _glue(i).dutPin

            If Not _glue(i).planAnswer Is Nothing Then
                plan(i) = _glue(i).planAnswer
                inputCount(i) = _glue(i).inputCount
                outputCount(i) = _glue(i).outputCount
                planBW(i) = _glue(i).planAnswerBW
            End If
        Next

        chipType = _glue(0).CurrentChipType

        ' The full constructor is used only when saving and only when device A has a plan; devices
        ' B to D are not checked, so their entries may be Nothing. The error array is the one from
        ' the last planner run.
        If forSaving Then
            ' only save the frequency plan parameters if it is feasible
            If _glue(0).planAnswer Is Nothing Then
                f = New Si537xFileMgr(chipType, dut, dutPin)
            Else
                f = New Si537xFileMgr(chipType, dut, dutPin, plan, inputCount, outputCount, planBW, _error)
            End If
        Else
            f = New Si537xFileMgr(chipType, dut, dutPin)
        End If

        Return f
    End Function

    ''' <summary>
    ''' The four board queries run separately, so a failed query shows "not available" on its own
    ''' line while the others still run; any collected error text switches the message to the
    ''' details overload.
    ''' </summary>
    Private Sub mnuQueryBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQueryBoard.Click
        If Not _glue(_curr).Connected Then
            MakeMsgBox("Please connect to the device before reading the version information.")
            Return
        End If

        Dim serialNumMsg As String = "EVB Serial Number: "
        Dim versionMsg As String = "MCU Firmware Version: "
        Dim CPLDCodeVerMsg As String = "CPLD Build: "
        Dim boardMsg As String = "EVB Type: "
        Dim details As String = ""

        Try
            ' Each query passes the serial number held by the current glue's pin object.
            serialNumMsg &= Identifier.Query(_glue(_curr).dutPin.SerialNumber, Identifier.QueryTypeOption.QuerySerialNumber) & vbCrLf
        Catch ex As Exception
            serialNumMsg &= "not available" & vbCrLf
            details &= ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try

        Try
            versionMsg &= Identifier.Query(_glue(_curr).dutPin.SerialNumber, Identifier.QueryTypeOption.QueryVersion) & vbCrLf
        Catch ex As Exception
            versionMsg &= "not available" & vbCrLf
            details &= ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try

        Try
            CPLDCodeVerMsg &= Identifier.Query(_glue(_curr).dutPin.SerialNumber, Identifier.QueryTypeOption.QueryCPLDCode) & vbCrLf
        Catch ex As Exception
            CPLDCodeVerMsg &= "not available" & vbCrLf
            details &= ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try

        Try
            boardMsg &= Identifier.Query(_glue(_curr).dutPin.SerialNumber, Identifier.QueryTypeOption.QueryBoard) & vbCrLf
        Catch ex As Exception
            boardMsg &= "not available" & vbCrLf
            details &= ex.Message & ex.StackTrace & vbCrLf & vbCrLf
        End Try

        If details.Length = 0 Then
            MakeMsgBox(serialNumMsg & versionMsg & CPLDCodeVerMsg & boardMsg)
        Else
            MakeMsgBox(serialNumMsg & versionMsg & CPLDCodeVerMsg & boardMsg, details)
        End If

    End Sub

#End Region
#Region "Menu Programming"

    ''' <summary>
    ''' Process.Start hands the web address to the shell; if that fails, the status bar and a
    ''' message box report it instead of the exception propagating.
    ''' </summary>
    Private Sub mnuGetLatest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGetLatest.Click
        Try
            System.Diagnostics.Process.Start("http://www.clockvendor.example/timing-software")
        Catch ex As Exception
            WriteStatusMsg("The web page could not be opened")
            MakeMsgBox("Cannot open the webpage: " + vbCrLf & "http://www.clockvendor.example/timing-software" & vbCrLf & _
                       "Error: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Converter functions"

    ''' <summary>
    ''' Maps 0 to 3 onto the letters A to D; any other value gives an empty string, so a message
    ''' built from it simply has no letter.
    ''' </summary>
    Public Shared Function GetLetter(ByVal deviceNumber As Byte) As String
        Select Case deviceNumber
            Case 0
                Return "A"
            Case 1
                Return "B"
            Case 2
                Return "C"
            Case 3
                Return "D"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Maps the library's chip type onto ApolloChipType for display; a type with no matching Case
    ''' falls through, and the function returns the enum's default value, its first member.
    ''' </summary>
    Private Function GetApolloChip(ByVal chipType As PrecisionClock.ChipTypeOption) As ApolloChipType
        Select Case chipType
            Case PrecisionClock.ChipTypeOption.Si5375
                Return ApolloChipType.Si5375

            Case PrecisionClock.ChipTypeOption.Si5374
                Return ApolloChipType.Si5374

            Case PrecisionClock.ChipTypeOption.Si5376
                Return ApolloChipType.Si5376
        End Select
    End Function

#End Region

#Region "Radio Buttons"
    ' for device A
    Private Sub rbDeviceA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDeviceA.CheckedChanged
        ' if checked
        If rbDeviceA.Checked Then
            ' show the DSPLL colour
            rtbCurrent.BackColor = A_DEVICE_COLOR

            ' change the chip
            SwitchChips(0)

            ' make it bold
            rbDeviceA.Font = SELECTED_DSPLL
        Else
            ' make it regular
            rbDeviceA.Font = UNSELECTED_DSPLL
        End If
    End Sub

    ' for device B
    Private Sub rbDeviceB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDeviceB.CheckedChanged
        ' if checked
        If rbDeviceB.Checked Then
            ' show the DSPLL colour
            rtbCurrent.BackColor = B_DEVICE_COLOR

            ' make it bold
            rbDeviceB.Font = SELECTED_DSPLL

            ' change the chip
            SwitchChips(1)
        Else
            ' make it regular
            rbDeviceB.Font = UNSELECTED_DSPLL
        End If
    End Sub

    ' for device C
    Private Sub rbDeviceC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDeviceC.CheckedChanged
        ' if checked
        If rbDeviceC.Checked Then
            ' show the DSPLL colour
            rtbCurrent.BackColor = C_DEVICE_COLOR

            ' make it bold
            rbDeviceC.Font = SELECTED_DSPLL

            ' change the chip
            SwitchChips(2)
        Else
            ' make it regular
            rbDeviceC.Font = UNSELECTED_DSPLL
        End If
    End Sub

    ' for device D
    Private Sub rbDeviceD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDeviceD.CheckedChanged
        ' if checked
        If rbDeviceD.Checked Then
            ' show the DSPLL colour
            rtbCurrent.BackColor = D_DEVICE_COLOR

            ' make it bold
            rbDeviceD.Font = SELECTED_DSPLL

            ' change the chip
            SwitchChips(3)
        Else
            ' make it regular
            rbDeviceD.Font = UNSELECTED_DSPLL
        End If
    End Sub
#End Region

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Application.Exit and Close raise Closing again, which then has nothing left to do.
        Static closing As Boolean
        If closing Then Return
        closing = True
        Application.DoEvents()
        Application.Exit()
        Close()
    End Sub

End Class
