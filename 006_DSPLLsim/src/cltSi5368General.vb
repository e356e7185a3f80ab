' Shows and edits the general loop settings of the current device entry `_glue(_curr)`: loop
' bandwidth (BWSEL_REG), digital hold, history delay and average, fastlock, RATE, the calibration
' trigger, and the coarse (CLAT) and fine (FLAT) latency values. The constructor chooses which
' controls are visible for the current chip type, loads their choices and calls LoadBWSELOptions
' to label the 16 bandwidth entries. UpdateAllControls and UpdateControl copy register values into
' the controls, clearing allowUpdate while they do so. The change handlers write the user's
' choices back through WriteSetting. The two CLAT_Convert methods translate between nanoseconds
' and the 8-bit CLAT register using the oscillator period from planAnswer.
Option Explicit On
Option Strict On

Imports DSPLLsim.frmMain

''' <summary>
''' Exposes UpdateAllControls through ISettingControl so the main form can ask this tab to reread
''' every setting it shows.
''' </summary>
Public Class cltSi5368General : Implements ISettingControl

    ''' <summary>
    ''' Holds the last BWSEL value in planAnswerBW, which is the final entry of that plan's list.
    ''' </summary>
    Private maxBWSetting As Byte
    ''' <summary>
    ''' Fine-latency lookup table built from the bandwidth plan for some chip types only. While it
    ''' is Nothing, FLAT is shown as a raw register value and numfine_ControlValueChanged does
    ''' nothing.
    ''' </summary>
    Private flatTable As FrequencyPlanner.FineLatency


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cbxA2.ControlVisible = False

        ' Exactly one of the two digital-hold variants is loaded and shown: the pin-based DHOLDPIN
        ' combo for one chip type, or the DHOLD group below for others.
        If _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then
            _glue(_curr).LoadControl(PrecisionClockSettingType.DHOLDPIN, Me.cbxDholdSi5319)
            Me.cbxDholdSi5319.ControlVisible = True
        Else
            Me.cbxDholdSi5319.ControlVisible = False
        End If

        If (_glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368) Or (_glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369A) Then
            _glue(_curr).LoadControl(PrecisionClockSettingType.DHOLD, Me.cbxDholdMode)
            _glue(_curr).LoadControl(PrecisionClockSettingType.HIST_DEL, Me.cbxHistoryDelay)
            _glue(_curr).LoadControl(PrecisionClockSettingType.HIST_AVG, Me.cbxHistoryAverage)
            gbxDigitalHold.Visible = True
        Else
            gbxDigitalHold.Visible = False
        End If
        ' Hitless switching and the latency group start hidden for every chip type. Only their
        ' handlers and UpdateControl cases below refer to them.
        cbxHitless.ControlVisible = False
        gbxLatency.Visible = False


        ' This chip set matches the fastlock check in UpdateAllControls. Check both when
        ' adding a chip.
        If (_glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5334D) Or (_glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368) Then
            cbxFastLock.Visible = True
            _glue(_curr).LoadControl(PrecisionClockSettingType.fastlock, Me.cbxFastLock)
        Else
            cbxFastLock.Visible = False
        End If


        ' Tooltips
        ToolTip.SetToolTip(Me.btnIcal, "Click after every BWSEL_REG or OSC_P/OSC_N change to enable the device's calibration.")

        ' RATE is loaded for every chip type, so UpdateAllControls refreshes it unconditionally.
        _glue(_curr).LoadControl(PrecisionClockSettingType.RATE, Me.ctlRateReg)

        LoadBWSELOptions()
    End Sub


    ''' <summary>
    ''' Fills cbxLoopBandwidth so that each item index equals its BWSEL_REG value, and the handlers
    ''' can write SelectedIndex directly. Without a bandwidth plan, all 16 values get plain labels.
    ''' With a plan, every item is first marked out of range, and only the values listed in the plan
    ''' are relabelled with their 3 dB bandwidth.
    ''' </summary>
    Public Sub LoadBWSELOptions()
        Dim bwselCount As Integer = 16

        Dim index As Integer
        Dim s As ChipConfiguration.settingType
        Dim detlTip As String
        Dim k As Integer
        If _glue(_curr).planAnswerBW Is Nothing Then
            For index = 0 To bwselCount - 1
                cbxLoopBandwidth.AddItem("BWSEL_REG = " & index.ToString)
            Next

        Else
            ' Takes the last item of the plan as the largest usable setting. An empty plan makes
            ' Count - 1 equal -1 and fails here.
            maxBWSetting = CByte(_glue(_curr).planAnswerBW.GetkItem(_glue(_curr).planAnswerBW.Count - 1))

            ' Pre-filling all 16 slots means ControlItem(bwsel) below can overwrite by index. Any
            ' value missing from the plan keeps its out-of-range label.
            For k = 0 To bwselCount - 1
                cbxLoopBandwidth.AddItem("Out of range (BWSEL_REG = " & k.ToString & ")")
            Next

            If Not _glue(_curr).planAnswerBW Is Nothing Then
                Dim bwsel As Integer
                Dim bandwidth As Double
                For index = 0 To _glue(_curr).planAnswerBW.Count - 1
                    bwsel = _glue(_curr).planAnswerBW.GetkItem(index)
                    ' For these chip types, and when no chip is selected, the bandwidth is shown
                    ' in whole hertz. For example, 250.4 is shown as "250 Hz (BWSEL_REG = 3)".
                    ' Other chip types divide by 1000 and show two decimals, so 2500 is shown as
                    ' "2.50kHz (BWSEL_REG = 3)".
                    If _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5334D Or _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.none Then
                        bandwidth = _glue(_curr).planAnswerBW.Get_f3dB_ByK(bwsel)
                        cbxLoopBandwidth.ControlItem(bwsel) = bandwidth.ToString("f0") & " Hz (BWSEL_REG = " & bwsel.ToString & ")"

                    Else
                        bandwidth = _glue(_curr).planAnswerBW.Get_f3dB_ByK(bwsel) / 1000.0
                        cbxLoopBandwidth.ControlItem(bwsel) = bandwidth.ToString("f2") & "kHz (BWSEL_REG = " & bwsel.ToString & ")"
                    End If

                Next index

            End If


            ' Builds the tooltip from the register description: the long name, the address of the
            ' first register holding BWSEL_REG, and the general description when one exists.
            s = _glue(_curr).dut.GetSettingInformation("BWSEL_REG")
            detlTip = s.longName.ToString & " (Register " & s.GetregisterAt(0).addr.ToString & ")"
            If (s.HasgeneralDescription) Then
                detlTip = detlTip & " - " & s.generalDescription.ToString
            End If

            cbxLoopBandwidth.ControlToolTip = detlTip


            ' The fine-latency table is built only for these chip types. For every other chip,
            ' flatTable stays Nothing and FLAT is treated as a plain register value.
            If _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5365 Or _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369 Then
                flatTable = New FrequencyPlanner.FineLatency(_glue(_curr).planAnswerBW)
            End If

        End If

    End Sub


    ''' <summary>
    ''' Rereads every setting this tab shows. The chip-type tests decide which setting types are
    ''' requested, so that UpdateControl does not reach its "not available" message for them.
    ''' </summary>
    Public Sub UpdateAllControls() Implements ISettingControl.UpdateAllControls

        UpdateControl(PrecisionClockSettingType.BWSEL_REG)

        If _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then
            UpdateControl(PrecisionClockSettingType.DHOLDPIN)
        ElseIf _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368 Or _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369 Or _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369A Or _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5365 Then
            UpdateControl(PrecisionClockSettingType.DHOLD)
            UpdateControl(PrecisionClockSettingType.HIST_DEL)
            UpdateControl(PrecisionClockSettingType.HIST_AVG)
        End If

        ' Rereading from the device clears the calibration prompt colour that a bandwidth change
        ' sets.
        btnIcal.BackColor = SystemColors.Control

        If (_glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5334D) Or (_glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368) Then
            Me.UpdateControl(PrecisionClockSettingType.fastlock)
        End If
        UpdateControl(PrecisionClockSettingType.RATE)
        btnIcal.BackColor = SystemColors.Control

    End Sub

    ''' <summary>
    ''' Clears allowUpdate and restores it in Finally. Lowercasing the parameter changes only the
    ''' local copy.
    ''' </summary>
    Private Sub UpdateControlPin(ByVal setting As String)
        Try
            _glue(_curr).allowUpdate = False
            setting = setting.ToLower
        Catch ex As Exception
            Throw ex
        Finally
            _glue(_curr).allowUpdate = True
        End Try
    End Sub


    ''' <summary>
    ''' Copies one setting from the device into its control. allowUpdate is cleared first, so a
    ''' change handler that checks it, such as the loop-bandwidth one, does not write the same value
    ''' straight back. Finally restores the flag even when the read throws. Each combo's
    ''' SelectedIndex is the raw register value.
    ''' </summary>
    Private Sub UpdateControl(ByVal settingType As PrecisionClockSettingType)

        Try
            _glue(_curr).allowUpdate = False

            ' DHOLD and DHOLDPIN share one branch. The chip type, not the setting type, decides
            ' which combo receives the value.
            If settingType = PrecisionClockSettingType.DHOLD Or settingType = PrecisionClockSettingType.DHOLDPIN Then
                If _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5319 Then
                    cbxDholdSi5319.SelectedIndex = _glue(_curr).ReadSetting(settingType, True)
                Else
                    cbxDholdMode.SelectedIndex = _glue(_curr).ReadSetting(settingType, True)
                End If
            ElseIf settingType = PrecisionClockSettingType.HIST_DEL Then
                cbxHistoryDelay.SelectedIndex = _glue(_curr).ReadSetting(settingType, True)
            ElseIf settingType = PrecisionClockSettingType.HIST_AVG Then
                cbxHistoryAverage.SelectedIndex = _glue(_curr).ReadSetting(settingType, True)
            ElseIf settingType = PrecisionClockSettingType.BWSEL_REG Then
                ' This works because LoadBWSELOptions made each item index equal its BWSEL_REG
                ' value.
                cbxLoopBandwidth.SelectedIndex = _glue(_curr).ReadSetting(settingType, True)

            ElseIf settingType = PrecisionClockSettingType.RATE Then
                ctlRateReg.SelectedIndex = _glue(_curr).ReadSetting(settingType, True)
            ElseIf settingType = PrecisionClockSettingType.CLAT Then
                ' With no frequency plan, CLAT is shown as a raw count. With a plan, it is
                ' converted to nanoseconds using the oscillator period.
                If _glue(_curr).planAnswer Is Nothing Then
                    numCoarse.ControlValue = _glue(_curr).ReadSetting(settingType, True)
                Else
                    CLAT_ConvertToLatency()
                End If

            ElseIf settingType = PrecisionClockSettingType.FLAT Then
                If flatTable Is Nothing Then

                    numFine.ControlValue = _glue(_curr).ReadSetting(settingType, True)
                    lblFlatActual.Text = ""
                    lblFlatBits.Text = ""

                    Me.numFine.ControlIncrement = 1

                    numFine.Enabled = True
                    lblFlatResVal.Text = ""
                Else
                    ' The fine-latency row is chosen by the current loop-bandwidth index. For this
                    ' reason BWSEL_REG is refreshed first in UpdateAllControls. The raw FLAT bits
                    ' are converted to picoseconds using that row's rank and resolution.
                    Dim flatRow As FrequencyPlanner.FineLatencyValues
                    Try
                        flatRow = flatTable.FineLatencyTable.GetItem(cbxLoopBandwidth.SelectedIndex)
                        numFine.ControlValue = FrequencyPlanner.FineLatency.ConvertFromBinary(_glue(_curr).ReadSetting(settingType, True), flatRow.rank, flatRow.resolution)
                        numFine.Enabled = True
                        lblFlatBits.Text = "0x" & _glue(_curr).ReadSetting(settingType, False).ToString("X")
                        lblFlatResVal.Text = flatRow.resolution.ToString & " ps"
                    Catch ex As Exception ' index out of bounds, pllN1HS value not found, can also occur if chipman freq plan is different
                        ' When no row matches, the fine control is disabled and given a zero
                        ' increment so it cannot be edited against the wrong resolution.
                        lblFlatActual.Text = ""
                        lblFlatBits.Text = ""
                        Me.numFine.ControlIncrement = 0
                        numFine.Enabled = False
                        lblFlatResVal.Text = ""
                    End Try
                End If

            ElseIf settingType = PrecisionClockSettingType.fastlock Then
                cbxFastLock.SelectedIndex = _glue(_curr).ReadSetting(settingType, True)
            Else
                ' Any setting type without a branch here is reported to the user instead of being
                ' ignored silently.
                MakeMsgBox("The type " & settingType.ToString & " is not available on the General tab.")
            End If

        Catch ex As Exception
            Throw ex
        Finally
            _glue(_curr).allowUpdate = True
        End Try

    End Sub


    ''' <summary>
    ''' Rounds the entered coarse latency to a whole number of oscillator periods and writes it as
    ''' an 8-bit CLAT value. For example, with fosc = 5e9 the resolution is 0.2 ns. An entry of 1.05
    ''' ns gives 1.05 / 0.2 = 5.25, and CInt gives 5, so the actual latency is 1.00 ns and
    ''' FindTwosComplement encodes the count 5. Any failure, such as planAnswer being Nothing,
    ''' clears the three labels and shows a message.
    ''' </summary>
    Private Sub CLAT_ConvertToBits()
        Try
            Dim enteredLatency As Double = Me.numCoarse.ControlValueDouble

            ' Gives the period of fosc in nanoseconds, which is also the step of numCoarse, so the
            ' spinner moves one register count at a time.
            Dim resolution As Double = ((1 / _glue(_curr).planAnswer.fosc) / 1.0E-9)
            Me.numCoarse.ControlIncrement = CDec(resolution)
            Me.lblClatResVal.Text = (resolution).ToString("f2") & " ns"

            ' Zero is written directly without going through the two's-complement conversion.
            If enteredLatency = 0 Then
                _glue(_curr).WriteSetting(PrecisionClockSettingType.CLAT, 0, True)
                Me.lblClatActual.Text = "0 ns"
                Me.lblClatBits.Text = "0x00"
            Else
                ' CInt rounds to the nearest whole count, with halves going to the even count,
                ' before multiplying back to nanoseconds.
                Dim pllLat As Double = CInt(enteredLatency / resolution) * resolution   'Entered
                Me.lblClatActual.Text = pllLat.ToString("f2") & " ns"

                Dim bitRep As Double = pllLat / resolution
                Dim binValue As Long = FrequencyPlanner.FineLatency.FindTwosComplement(False, CType(8, Byte), CInt(bitRep))
                _glue(_curr).WriteSetting(PrecisionClockSettingType.CLAT, CInt(binValue), True)

                ' The hex label is read back from the device rather than taken from binValue, so
                ' it shows what was actually stored.
                Me.lblClatBits.Text = "0x" & _glue(_curr).ReadSetting(PrecisionClockSettingType.CLAT, True).ToString("X")
            End If


        Catch ex As Exception
            Me.lblClatActual.Text = ""
            Me.lblClatBits.Text = ""
            Me.lblClatResVal.Text = ""
            MakeMsgBox("Cannot write the CLAT register or there is a problem with the conversion.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses CLAT_ConvertToBits. It reads the 8-bit CLAT register, decodes it as signed with
    ''' FindTwosComplement(True, ...), and multiplies by the oscillator period to get nanoseconds
    ''' for numCoarse and the labels.
    ''' </summary>
    Private Sub CLAT_ConvertToLatency()
        Try
            Dim cLATbits As Long = _glue(_curr).ReadSetting(PrecisionClockSettingType.CLAT, True)
            Me.lblClatBits.Text = "0x" & cLATbits.ToString("X")

            Dim resolution As Double = ((1 / _glue(_curr).planAnswer.fosc) / 1.0E-9)
            Me.lblClatResVal.Text = (resolution).ToString("f2") & " ns"
            Me.numCoarse.ControlIncrement = CDec(resolution)

            If cLATbits = 0 Then
                Me.numCoarse.ControlValue = 0
                Me.lblClatActual.Text = "0 ns"
                Me.lblClatBits.Text = "0x00"
            Else
                Dim signedCLAT As Double = FrequencyPlanner.FineLatency.FindTwosComplement(True, CType(8, Byte), CInt(cLATbits))
                Dim Latency As Double = resolution * signedCLAT
                Me.lblClatActual.Text = Latency.ToString("f2") & " ns"
                Me.numCoarse.ControlValueDouble = Latency

            End If

            ' Negative CLAT is only warned about here, while numCoarse_ControlValueChanged refuses
            ' it, so a negative value already in the device is shown but flagged.
            If _glue(_curr).planAnswer.N1_HS = 4 And numCoarse.ControlValueDouble < 0 Then
                MakeMsgBox("Please note that it is invalid to have negative CLAT values when N1_HS of the frequency plan is 4. This value may need to be changed.")
            End If

        Catch ex As Exception
            Me.lblClatActual.Text = ""
            Me.lblClatBits.Text = ""
            Me.lblClatResVal.Text = ""
            MakeMsgBox("Cannot read the CLAT register or there is a problem with the conversion.", ex)
        End Try
    End Sub


    Private Sub cbxFastLock_Selected_Index_Changed() Handles cbxFastLock.Selected_Index_Changed
        _glue(_curr).WriteSetting(PrecisionClockSettingType.fastlock, cbxFastLock.SelectedIndex, False)
    End Sub


    Private Sub cbxHitless_SelectedIndexChanged() Handles cbxHitless.Selected_Index_Changed

        _glue(_curr).WriteSetting(PrecisionClockSettingType.HITLESSSWITCH, cbxHitless.SelectedIndex, False)

    End Sub

    ''' <summary>
    ''' Index -1 (no selection) is ignored, and writes happen only while allowUpdate is set, so
    ''' refreshes from UpdateControl are not written back. A user change turns btnIcal salmon as a
    ''' reminder that calibration is needed.
    ''' </summary>
    Private Sub cbxLoopBandwidth_SelectedIndexChanged() Handles cbxLoopBandwidth.Selected_Index_Changed

        If cbxLoopBandwidth.SelectedIndex < 0 Then
        ElseIf _glue(_curr).allowUpdate Then
            _glue(_curr).WriteSetting(PrecisionClockSettingType.BWSEL_REG, cbxLoopBandwidth.SelectedIndex, False)
            btnIcal.BackColor = Color.DarkSalmon
        End If
    End Sub


    Private Sub cbxDholdSi5319_Selected_Index_Changed() Handles cbxDholdSi5319.Selected_Index_Changed
        _glue(_curr).WriteSetting(PrecisionClockSettingType.DHOLDPIN, cbxDholdSi5319.SelectedIndex, False)
    End Sub


    Private Sub cbxDholdMode_SelectedIndexChanged() Handles cbxDholdMode.Selected_Index_Changed
        _glue(_curr).WriteSetting(PrecisionClockSettingType.DHOLD, cbxDholdMode.SelectedIndex, False)
    End Sub

    Private Sub cbxHistoryDelay_SelectedIndexChanged() Handles cbxHistoryDelay.Selected_Index_Changed
        _glue(_curr).WriteSetting(PrecisionClockSettingType.HIST_DEL, cbxHistoryDelay.SelectedIndex, False)
    End Sub


    Private Sub cbxHistoryAverage_SelectedIndexChanged() Handles cbxHistoryAverage.Selected_Index_Changed
        _glue(_curr).WriteSetting(PrecisionClockSettingType.HIST_AVG, cbxHistoryAverage.SelectedIndex, False)
    End Sub


    ''' <summary>
    ''' Writing 1 to ical starts calibration, and the button colour is reset to show that the
    ''' pending bandwidth change has been handled.
    ''' </summary>
    Private Sub btnIcal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIcal.Click
        _glue(_curr).WriteSetting(PrecisionClockSettingType.ical, 1, False)
        Me.btnIcal.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' Handles the fine-latency entry only when a latency table exists, the change comes from the
    ''' user (allowUpdate), and the chip type is one of the two tested. Otherwise it does nothing.
    ''' </summary>
    Private Sub numfine_ControlValueChanged() Handles numFine.ControlValueChanged
        If flatTable Is Nothing Then Return

        If _glue(_curr).allowUpdate Then
            If _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368 Or _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369 Then
                Dim enteredFlat As Integer = 0
                Dim flatRow As FrequencyPlanner.FineLatencyValues
                Dim flatBinary As Integer = 0
                Try
                    flatRow = flatTable.FineLatencyTable.GetItem(cbxLoopBandwidth.SelectedIndex)
                Catch ex As Exception ' index out of bounds, pllN1HS value not found, can also occur if chipman freq plan is different
                    MakeMsgBox("Cannot set the FLAT value because the loop bandwidth (BWSEL_REG) selection is out of range.", ex)
                    Return
                End Try

                Try
                    ' The entry is rounded to a multiple of the row's resolution before encoding.
                    ' With a 10 ps resolution, 123 ps gives 12.3, CInt gives 12, and 120 ps is
                    ' stored. Zero skips the conversion and writes binary 0.
                    If numFine.ControlValue <> 0 Then
                        enteredFlat = CInt(numFine.ControlValue / flatRow.resolution) * flatRow.resolution
                        flatBinary = FrequencyPlanner.FineLatency.ConvertFromPicosecond(enteredFlat, flatRow.rank, flatRow.resolution)
                    End If
                Catch ex As Exception
                    MakeMsgBox("Cannot set the FLAT value. attempted value (ps) = " & enteredFlat.ToString, ex)
                    Return
                End Try

                ' FLAT is written only between clearing and re-setting FLAT_VALID. Keeping this
                ' order means FLAT_VALID is set again only after the new value is in place.
                Try
                    _glue(_curr).WriteSetting(PrecisionClockSettingType.FLAT_VALID, 0, True)
                    _glue(_curr).WriteSetting(PrecisionClockSettingType.FLAT, flatBinary, True)
                    _glue(_curr).WriteSetting(PrecisionClockSettingType.FLAT_VALID, 1, True)

                    lblFlatBits.Text = "0x" & _glue(_curr).ReadSetting(PrecisionClockSettingType.FLAT, True).ToString("X")
                    lblFlatActual.Text = enteredFlat & " ps"

                Catch ex As Exception
                    MakeMsgBox("Cannot set the FLAT value.", ex)
                End Try

            End If
        End If


    End Sub

    ''' <summary>
    ''' Reacts to coarse-latency edits only for the two tested chip types and only when a frequency
    ''' plan supplies fosc. When N1_HS is 4, a negative entry is refused and reset to 0. Any other
    ''' entry is rounded and written by CLAT_ConvertToBits.
    ''' </summary>
    Private Sub numCoarse_ControlValueChanged() Handles numCoarse.ControlValueChanged

        If _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5368 Or _glue(_curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5369 Then
            If _glue(_curr).planAnswer IsNot Nothing Then
                If _glue(_curr).planAnswer.N1_HS = 4 And numCoarse.ControlValueDouble < 0 Then
                    MakeMsgBox("Cannot have negative CLAT values when N1_HS of the frequency plan is 4. Please enter another value.")
                    numCoarse.ControlValueDouble = 0
                Else
                    CLAT_ConvertToBits()
                End If
            End If
        End If


    End Sub

End Class
