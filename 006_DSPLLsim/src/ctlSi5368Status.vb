' Shows and edits the status, flag, mask and enable bits of the current device on a Windows Forms
' status tab, with every read and write going through frmMain._glue(frmMain._curr). The
' constructor binds each check box, selector and lamp to a PrecisionClockSettingType or a named
' pin through LoadControl and LoadControlPin, and binds a smaller set when the chip type is
' Si5316_A. UpdateAllControls refreshes the bound items one setting at a time.
' UpdateStatusControlsOnly instead reads the status registers as one byte array and decodes their
' bits into the lamps. Event handlers send user edits back through WriteSetting, and the refresh
' routines hold the glue's allowUpdate flag False while they set control values.
Option Strict On
Option Explicit On

''' <summary>
''' The ISettingControl contract is met by UpdateAllControls, which reloads every control this class
''' binds for the current chip type.
''' </summary>
Public Class ctlSi5368Status
    Inherits System.Windows.Forms.UserControl
    Implements ISettingControl

    ''' <summary>
    ''' frmMain._curr must already select the device before this control is built, because every
    ''' binding and the chip type test below read frmMain._glue(frmMain._curr). Pin names are also
    ''' built from that device's letter.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS1_INT, Me.ledLos1Int)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS1_FLG, Me.ledLos1Flg)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS1_MSK, Me.cbxLos1Msk, frmMain.ToolTip)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS1_EN, Me.ctlLOS1_EN)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CK1_ACTV_REG_LIVE, Me.ledCk1ActvReg)

        ' For Si5316_A, the CKIN2 group and the LOS2 and FOS controls are hidden and only the
        ' OSC_ACTV_REG lamp is bound in their place. Other chip types bind the LOS2, FOS and CK2
        ' settings and hide the OSC lamp. UpdateAllControls and UpdateStatusControlsOnly branch on
        ' the same test, so a setting bound here is refreshed only in the matching branch there.
        If (frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5316_A) Then
            Me.cbxC1APin.Visible = False

            Me.cbxLos2Msk.Visible = False
            Me.ledLos2Flg.LEDVisible = False
            Me.ledLos2Int.LEDVisible = False

            Me.cbxFos1En.Visible = False

            Me.cbxFos1Msk.Visible = False
            Me.cbxFos2Msk.Visible = False

            Me.ledFos1Int.LEDVisible = False
            Me.ledFos2Int.LEDVisible = False
            Me.ledFos1Flg.LEDVisible = False
            Me.ledFos2Flg.LEDVisible = False

            Me.gbxCKIN2.Visible = False

            Me.ledDigHoldValid.Visible = False

            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.OSC_ACTV_REG, Me.ledosc_actv_reg)
            Me.ledosc_actv_reg.Visible = True
        Else
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS2_EN, Me.ctlLOS2_EN)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS2_EN, Me.cbxFos2En, frmMain.ToolTip)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS1_EN, Me.cbxFos1En, frmMain.ToolTip)

            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CK1_ACTV_PIN, Me.cbxC1APin, frmMain.ToolTip)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS2_MSK, Me.cbxLos2Msk, frmMain.ToolTip)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS2_FLG, Me.ledLos2Flg)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOS2_INT, Me.ledLos2Int)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.CK2_ACTV_REG_LIVE, Me.ledCk2ActvReg)

            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS1_MSK, Me.cbxFos1Msk, frmMain.ToolTip)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS2_MSK, Me.cbxFos2Msk, frmMain.ToolTip)

            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS1_INT, Me.ledFos1Int)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS2_INT, Me.ledFos2Int)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS1_FLG, Me.ledFos1Flg)
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.FOS2_FLG, Me.ledFos2Flg)

            Me.cbxC1APin.Visible = True

            Me.cbxLos2Msk.Visible = True
            Me.ledLos2Flg.LEDVisible = True
            Me.ledLos2Int.LEDVisible = True

            Me.cbxFos1Msk.Visible = True
            Me.cbxFos2Msk.Visible = True

            Me.ledFos1Int.LEDVisible = True
            Me.ledFos2Int.LEDVisible = True
            Me.ledFos1Flg.LEDVisible = True
            Me.ledFos2Flg.LEDVisible = True

            Me.gbxCKIN2.Visible = True

            Me.cbxFos1En.Visible = True

            Me.ledosc_actv_reg.Visible = False
        End If

        Me.cbxC2APin.Visible = True

        ' INT_TBD, the LOL settings and the LOSX settings below are bound for every chip type,
        ' outside the chip type branches.
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.INT_TBD, Me.cbxIntPin2, frmMain.ToolTip)

        ' Pins are bound by name, not by setting type. If GetLetter returns "A", the names become
        ' irq_a, cs_ca_a and lol_a, while ref_lol takes no suffix. UpdateControlPin recognises
        ' these names by substring, so any new pin name must fit its tests.
        frmMain._glue(frmMain._curr).LoadControlPin("ref_lol", Me.ledREF_LOL)
        frmMain._glue(frmMain._curr).LoadControlPin("irq_" & frmMain.GetLetter(frmMain._curr).ToLower, Me.ledIRQ)
        frmMain._glue(frmMain._curr).LoadControlPin("cs_ca_" & frmMain.GetLetter(frmMain._curr).ToLower, Me.ledCA)

        frmMain._glue(frmMain._curr).LoadControlPin("lol_" & frmMain.GetLetter(frmMain._curr).ToLower, Me.ledLol)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOL_PIN, Me.cbxLolPin, frmMain.ToolTip)

        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOL_MSK, Me.cbxLolMsk, frmMain.ToolTip)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOSX_MSK, Me.cbxLosXMsk, frmMain.ToolTip)

        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOSX_FLG, Me.ledLosXFlg)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOL_FLG, Me.ledLolFlg)

        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOSX_INT, Me.ledLosXInt)
        frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.LOL_INT, Me.ledLolInt)

        Me.gbxLol.Visible = True
        Me.cbxLosXMsk.Visible = True
        Me.ledLosXFlg.LEDVisible = True
        Me.ledLosXInt.LEDVisible = True

        ' The CLAT progress lamp starts hidden for every chip type, yet UpdateStatusControlsOnly
        ' still sets its on state for chips other than Si5316_A.
        Me.ledClatProgress.LEDVisible = False

        ' DIGHOLDVALID is bound only when the chip is not Si5316_A, which matches the lamp that
        ' the first branch hides for Si5316_A.
        If (frmMain._glue(frmMain._curr).CurrentChipType <> PrecisionClock.ChipTypeOption.Si5316_A) Then
            frmMain._glue(frmMain._curr).LoadControl(PrecisionClockSettingType.DIGHOLDVALID, Me.ledDigHoldValid)
            Me.ledDigHoldValid.LEDVisible = True
        End If
    End Sub

    ''' <summary>
    ''' Each bound item is refreshed with its own ReadSetting or ReadSettingPin call. The common
    ''' settings come first, then the chip-specific ones, chosen by the same Si5316_A test the
    ''' constructor uses.
    ''' </summary>
    Public Sub UpdateAllControls() Implements ISettingControl.UpdateAllControls
        Me.UpdateControl(PrecisionClockSettingType.LOS1_INT)
        Me.UpdateControl(PrecisionClockSettingType.LOS1_FLG)
        Me.UpdateControl(PrecisionClockSettingType.LOS1_MSK)
        Me.UpdateControl(PrecisionClockSettingType.CK1_ACTV_REG_LIVE)

        Me.UpdateControl(PrecisionClockSettingType.LOS1_EN)

        Me.UpdateControl(PrecisionClockSettingType.INT_TBD)

        Me.UpdateControlPin("irq_" & frmMain.GetLetter(frmMain._curr).ToLower)

        Me.UpdateControlPin("lol_" & frmMain.GetLetter(frmMain._curr).ToLower)
        Me.UpdateControlPin("ref_lol")

        Me.UpdateControl(PrecisionClockSettingType.LOL_PIN)

        Me.UpdateControl(PrecisionClockSettingType.LOL_INT)
        Me.UpdateControl(PrecisionClockSettingType.LOL_MSK)

        Me.UpdateControl(PrecisionClockSettingType.LOL_FLG)

        Me.UpdateControl(PrecisionClockSettingType.LOSX_FLG)
        Me.UpdateControl(PrecisionClockSettingType.LOSX_MSK)

        Me.UpdateControl(PrecisionClockSettingType.LOSX_INT)

        ' Only settings that the constructor bound for this chip type are read here. Requesting
        ' one it did not bind would still reach UpdateControl's Select Case.
        If (frmMain._glue(frmMain._curr).CurrentChipType = PrecisionClock.ChipTypeOption.Si5316_A) Then
            Me.UpdateControl(PrecisionClockSettingType.OSC_ACTV_REG)
        Else
            Me.UpdateControl(PrecisionClockSettingType.FOS1_EN)
            Me.UpdateControl(PrecisionClockSettingType.FOS2_EN)
            Me.UpdateControl(PrecisionClockSettingType.LOS2_EN)

            Me.UpdateControl(PrecisionClockSettingType.CK1_ACTV_PIN)
            Me.UpdateControl(PrecisionClockSettingType.LOS2_MSK)

            Me.UpdateControl(PrecisionClockSettingType.LOS2_FLG)
            Me.UpdateControl(PrecisionClockSettingType.LOS2_INT)
            Me.UpdateControl(PrecisionClockSettingType.CK2_ACTV_REG_LIVE)

            Me.UpdateControl(PrecisionClockSettingType.FOS1_MSK)
            Me.UpdateControl(PrecisionClockSettingType.FOS2_MSK)

            Me.UpdateControl(PrecisionClockSettingType.FOS1_INT)
            Me.UpdateControl(PrecisionClockSettingType.FOS2_INT)
            Me.UpdateControl(PrecisionClockSettingType.FOS1_FLG)
            Me.UpdateControl(PrecisionClockSettingType.FOS2_FLG)

            Me.UpdateControl(PrecisionClockSettingType.DIGHOLDVALID)
        End If


        ' The CA pin is read and its lamp enabled only when autoselection is not set to manual. In
        ' manual mode the lamp is greyed out and keeps whatever on state it last had.
        If (frmMain._glue(frmMain._curr).IsAutoselSetToManual = False) Then
            Me.UpdateControlPin("cs_ca_" & frmMain.GetLetter(frmMain._curr).ToLower)
            Me.ledCA.LEDEnabled = True
        Else
            Me.ledCA.LEDEnabled = False
        End If
    End Sub

    ''' <summary>
    ''' Maps a pin name to its lamp by text matching and sets the lamp from IsBitOnePin. The glue's
    ''' allowUpdate flag stays False while the lamp is set and goes back to True afterwards.
    ''' </summary>
    Private Sub UpdateControlPin(ByVal settingType As String)
        frmMain._glue(frmMain._curr).allowUpdate = False

        ' The name is lowercased first, so "LOL_A" and "lol_a" both match the lowercase tests
        ' below.
        settingType = settingType.ToLower()
        ' "ref_lol" also contains "lol", so it has to be excluded here. Without that exclusion,
        ' the reference pin would drive ledLol instead of ledREF_LOL. The order of the tests
        ' decides which lamp a name reaches when it contains more than one of the substrings.
        If (settingType.IndexOf("lol") > -1) AndAlso Not settingType.Equals("ref_lol") Then
            Me.ledLol.LEDIsOn = Me.IsBitOnePin(settingType)
        ElseIf (settingType.IndexOf("cs_ca") > -1) Then
            Me.ledCA.LEDIsOn = Me.IsBitOnePin(settingType)
        ElseIf (settingType.IndexOf("irq") > -1) Then
            Me.ledIRQ.LEDIsOn = Me.IsBitOnePin(settingType)
        ElseIf (settingType.Equals("ref_lol")) Then
            Me.ledREF_LOL.LEDIsOn = Me.IsBitOnePin(settingType)
        Else
            ' A name that matches none of the tests only raises a message box. No lamp changes in
            ' that case.
            frmMain.MakeMsgBox("The " & settingType & " is not available on the Status tab.")
        End If

        frmMain._glue(frmMain._curr).allowUpdate = True
    End Sub

    ''' <summary>
    ''' Reads one setting and copies it into the control bound to that setting type. While the
    ''' control is set, allowUpdate is False. Setting Checked or SelectedIndex here can raise the
    ''' change handlers below, so their WriteSetting calls run during this window.
    ''' </summary>
    Private Sub UpdateControl(ByVal settingType As PrecisionClockSettingType)
        frmMain._glue(frmMain._curr).allowUpdate = False

        ' The value comes back as an Integer. The cases below turn it into a check state, a lamp
        ' state or a list index.
        Dim setting As Integer = frmMain._glue(frmMain._curr).ReadSetting(settingType, True)

        Select Case settingType
            Case PrecisionClockSettingType.INT_TBD
                ' Check boxes and lamps are on only when the value is exactly 1. A value of 0, 2
                ' or any other number shows as off.
                Me.cbxIntPin2.Checked = (setting = 1)
            Case PrecisionClockSettingType.LOL_PIN
                Me.cbxLolPin.Checked = (setting = 1)
            Case PrecisionClockSettingType.LOL_MSK
                Me.cbxLolMsk.Checked = (setting = 1)
            Case PrecisionClockSettingType.CK1_ACTV_PIN
                Me.cbxC1APin.Checked = (setting = 1)

            Case PrecisionClockSettingType.CK2_ACTV_PIN
                Me.cbxC2APin.Checked = (setting = 1)

            Case PrecisionClockSettingType.LOS1_EN
                ' The enable selectors take the raw value as their index. A read value of 2
                ' selects the third entry, so the value must be within the selector's item range.
                Me.ctlLOS1_EN.SelectedIndex = setting

            Case PrecisionClockSettingType.LOS2_EN
                Me.ctlLOS2_EN.SelectedIndex = setting
            Case PrecisionClockSettingType.FOS1_EN
                Me.cbxFos1En.Checked = (setting = 1)
            Case PrecisionClockSettingType.FOS2_EN
                Me.cbxFos2En.Checked = (setting = 1)
            Case PrecisionClockSettingType.LOS1_MSK
                Me.cbxLos1Msk.Checked = (setting = 1)
            Case PrecisionClockSettingType.FOS1_MSK
                Me.cbxFos1Msk.Checked = (setting = 1)

            Case PrecisionClockSettingType.LOS2_MSK
                Me.cbxLos2Msk.Checked = (setting = 1)
            Case PrecisionClockSettingType.FOS2_MSK
                Me.cbxFos2Msk.Checked = (setting = 1)
            Case PrecisionClockSettingType.LOSX_MSK
                Me.cbxLosXMsk.Checked = (setting = 1)

            Case PrecisionClockSettingType.LOL_FLG
                Me.ledLolFlg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.LOS1_FLG
                Me.ledLos1Flg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.LOS2_FLG
                Me.ledLos2Flg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.LOSX_FLG
                Me.ledLosXFlg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.FOS1_FLG
                Me.ledFos1Flg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.FOS2_FLG
                Me.ledFos2Flg.LEDIsOn = (setting = 1)

            Case PrecisionClockSettingType.LOL_INT
                Me.ledLolInt.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.LOS1_INT
                Me.ledLos1Int.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.LOS2_INT
                Me.ledLos2Int.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.LOSX_INT
                Me.ledLosXInt.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.FOS1_INT
                Me.ledFos1Int.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.FOS2_INT
                Me.ledFos2Int.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.CK1_ACTV_REG_LIVE
                Me.ledCk1ActvReg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.CK2_ACTV_REG_LIVE
                Me.ledCk2ActvReg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.OSC_ACTV_REG
                Me.ledosc_actv_reg.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.DIGHOLDVALID
                Me.ledDigHoldValid.LEDIsOn = (setting = 1)
            Case PrecisionClockSettingType.CLATPROGRESS
                Me.ledClatProgress.LEDIsOn = (setting = 1)

            ' A setting type with no case here only produces a message box, so a new status
            ' setting needs a case of its own.
            Case Else
                frmMain.MakeMsgBox("The type " & settingType.ToString() & " is not available on the Status tab.")
        End Select

        frmMain._glue(frmMain._curr).allowUpdate = True
    End Sub

    ''' <summary>
    ''' Refreshes every status lamp from a single ReadStatusRegisters call plus separate pin reads,
    ''' without reading masks or enables. When allowException is True, failures are rethrown to the
    ''' caller. When it is False, failures are shown in a message box. Either way, allowUpdate is
    ''' restored in Finally.
    ''' </summary>
    Public Sub UpdateStatusControlsOnly(ByVal allowException As Boolean)
        Try
            frmMain._glue(frmMain._curr).allowUpdate = False
            Dim ret(4) As Byte
            Dim currentChipType As PrecisionClock.ChipTypeOption

            ' The decoding below reads indexes 0 to 4, so the returned array needs at least five
            ' bytes. A shorter array throws and lands in the Catch. Byte 0 holds the active-clock
            ' bits, byte 1 the LOS interrupts, byte 2 the LOL, FOS and holdover interrupts and
            ' states, byte 3 the LOS flags, and byte 4 the LOL and FOS flags.
            ret = frmMain._glue(frmMain._curr).ReadStatusRegisters()

            Me.ledCk1ActvReg.LEDIsOn = Me.IsBitOne(ret(0), 0)
            currentChipType = frmMain._glue(frmMain._curr).CurrentChipType
            ' Bit 1 of byte 0 means the OSC active lamp for Si5316_A and the CK2 active lamp for
            ' every other chip type. The same bit drives a different lamp depending on the chip.
            If (currentChipType = PrecisionClock.ChipTypeOption.Si5316_A) Then
                Me.ledosc_actv_reg.LEDIsOn = Me.IsBitOne(ret(0), 1)
            Else
                Me.ledFos1Int.LEDIsOn = Me.IsBitOne(ret(2), 1)
                Me.ledFos2Int.LEDIsOn = Me.IsBitOne(ret(2), 2)
                Me.ledFos1Flg.LEDIsOn = Me.IsBitOne(ret(4), 2)
                Me.ledFos2Flg.LEDIsOn = Me.IsBitOne(ret(4), 3)
                Me.ledCk2ActvReg.LEDIsOn = Me.IsBitOne(ret(0), 1)
                Me.ledDigHoldValid.LEDIsOn = Me.IsBitOne(ret(2), 6)
                Me.ledClatProgress.LEDIsOn = Me.IsBitOne(ret(2), 7)

                Me.ledLos2Int.LEDIsOn = Me.IsBitOne(ret(1), 2)
                Me.ledLos2Flg.LEDIsOn = Me.IsBitOne(ret(3), 2)

            End If
            ' These bits are decoded for every chip type. For example, ret(3) = &H05 sets bit 0
            ' and bit 2, so the LOSX flag lamp turns on and the LOS1 flag lamp turns off, while
            ' bit 2 has already lit the LOS2 flag lamp above for chips other than Si5316_A.
            Me.ledLosXInt.LEDIsOn = Me.IsBitOne(ret(1), 0)
            Me.ledLos1Int.LEDIsOn = Me.IsBitOne(ret(1), 1)
            Me.ledLolInt.LEDIsOn = Me.IsBitOne(ret(2), 0)
            Me.ledLosXFlg.LEDIsOn = Me.IsBitOne(ret(3), 0)
            Me.ledLos1Flg.LEDIsOn = Me.IsBitOne(ret(3), 1)
            Me.ledLolFlg.LEDIsOn = Me.IsBitOne(ret(4), 1)

            ' The LOL, IRQ and REF_LOL pins are not part of the register bytes, so each is read by
            ' name through IsBitOnePin.
            Me.ledLol.LEDIsOn = Me.IsBitOnePin("lol_" & frmMain.GetLetter(frmMain._curr).ToLower)

            Me.ledIRQ.LEDIsOn = Me.IsBitOnePin("irq_" & frmMain.GetLetter(frmMain._curr).ToLower)

            Me.ledREF_LOL.LEDIsOn = Me.IsBitOnePin("ref_lol")

            If (frmMain._glue(frmMain._curr).IsAutoselSetToManual = False) Then
                Me.ledCA.LEDIsOn = Me.IsBitOnePin("cs_ca_" & frmMain.GetLetter(frmMain._curr).ToLower)
                Me.ledCA.LEDEnabled = True
            Else
                Me.ledCA.LEDEnabled = False
            End If
        Catch ex As Exception
            ' Throw inside the Catch skips the message box. The Finally block still runs, so
            ' allowUpdate is restored on both paths.
            If (allowException) Then
                Throw ex
            End If
            frmMain.MakeMsgBox("Cannot update the status bits.", ex)
        Finally
            frmMain._glue(frmMain._curr).allowUpdate = True

        End Try
    End Sub

    ''' <summary>
    ''' The pin is on only when its reading equals the text "1". Any other text, such as "0" or
    ''' "01", counts as off.
    ''' </summary>
    Private Function IsBitOnePin(ByVal pin As String) As Boolean
        Return (frmMain._glue(frmMain._curr).ReadSettingPin(pin, True).Equals("1"))
    End Function

    ''' <summary>
    ''' Returns whether bit position of register is set. The byte is shifted right so that bit lands
    ''' in bit 0, and then it is masked with 1. For example, register &amp;H06 (binary 110) at
    ''' position 2 gives 6 &gt;&gt; 2 = 1, which is True, and at position 0 gives 6 And 1 = 0, which
    ''' is False.
    ''' </summary>
    Private Function IsBitOne(ByVal register As Byte, ByVal position As Byte) As Boolean
        ' Masking the position with 7 keeps the shift in the range 0 to 7, so a position of 9
        ' tests bit 1.
        Return (CByte(register >> (position And 7)) And CByte(1)) <> CByte(0)
    End Function

    ''' <summary>
    ''' Reading needs a live connection. False is passed so that a read failure shows a message box
    ''' here instead of reaching the click event's caller.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        If (frmMain._glue(frmMain._curr).Connected) Then
            Me.UpdateStatusControlsOnly(False)
        Else
            frmMain.MakeMsgBox("Cannot read the status controls unless the DSPLLsim is in Online mode and an EVB is connected to the PC.")
        End If
    End Sub

    ''' <summary>
    ''' Clears the latched flags by writing 0 to each flag setting, and only when connected. The
    ''' lamps are not refreshed here, so they keep showing the old flags until the next read.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If (frmMain._glue(frmMain._curr).Connected) Then
            Dim value As Byte = CByte(0)

            Try
                ' FOS1, FOS2 and LOS2 flags are written for every chip type that shows their lamps,
                ' that is all but Si5316_A, which clears only the LOL, LOSX and LOS1 flags.
                If (frmMain._glue(frmMain._curr).CurrentChipType <> PrecisionClock.ChipTypeOption.Si5316_A) Then
                    frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS1_FLG, CInt(value), True)
                    frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS2_FLG, CInt(value), True)
                    frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS2_FLG, CInt(value), True)
                End If

                ' If any WriteSetting throws, control jumps to the Catch, so the writes after it
                ' in this order are not attempted. For example, a failed LOL_FLG write leaves
                ' LOSX_FLG and LOS1_FLG unwritten.
                frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOL_FLG, CInt(value), True)
                frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOSX_FLG, CInt(value), True)
                frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS1_FLG, CInt(value), True)

            Catch ex As Exception
                frmMain.MakeMsgBox("Cannot clear the flag bits.", ex)
            End Try
        Else
            frmMain.MakeMsgBox("Cannot read the status controls unless the DSPLLsim is in Online mode and an EVB is connected to the PC.")
        End If
    End Sub

    ''' <summary>
    ''' Each flag lamp click writes the lamp's on state as it stands when the event is raised, with
    ''' on as 1 and off as 0. These writes pass False as the third argument, while the clear button
    ''' passes True.
    ''' </summary>
    Private Sub ledfos1Flg_LEDClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledFos1Flg.LEDClicked
        Dim value As Integer = 0
        If (Me.ledFos1Flg.LEDIsOn) Then
            value = 1
        End If
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS1_FLG, value, False)
    End Sub
    Private Sub ledfos2Flg_LEDClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledFos2Flg.LEDClicked
        Dim value As Integer = 0
        If (Me.ledFos2Flg.LEDIsOn) Then
            value = 1
        End If
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS2_FLG, value, False)
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the FOS flag lamps, for the LOL flag, which is shown for
    ''' every chip type.
    ''' </summary>
    Private Sub ledLolFlg_LEDClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledLolFlg.LEDClicked
        Dim value As Integer = 0
        If (Me.ledLolFlg.LEDIsOn) Then
            value = 1
        End If
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOL_FLG, value, False)
    End Sub

    Private Sub ledLos1Flg_LEDClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledLos1Flg.LEDClicked
        Dim value As Integer = 0
        If (Me.ledLos1Flg.LEDIsOn) Then
            value = 1
        End If
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS1_FLG, value, False)
    End Sub

    Private Sub ledLos2Flg_LEDClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledLos2Flg.LEDClicked
        Dim value As Integer = 0
        If (Me.ledLos2Flg.LEDIsOn) Then
            value = 1
        End If
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS2_FLG, value, False)
    End Sub

    Private Sub ledLosxFlg_LEDClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledLosXFlg.LEDClicked
        Dim value As Integer = 0
        If (Me.ledLosXFlg.LEDIsOn) Then
            value = 1
        End If
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOSX_FLG, value, False)
    End Sub

    ''' <summary>
    ''' Each mask check box writes 1 when checked and 0 when cleared. These handlers also run when
    ''' UpdateControl changes Checked while refreshing, but only if the new state differs from the
    ''' current one.
    ''' </summary>
    Private Sub cbxLos1Msk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLos1Msk.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxLos1Msk.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS1_MSK, value, False)
    End Sub

    Private Sub cbxfos1Msk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFos1Msk.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxFos1Msk.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS1_MSK, value, False)
    End Sub

    Private Sub cbxLos2Msk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLos2Msk.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxLos2Msk.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS2_MSK, value, False)
    End Sub

    Private Sub cbxfos2Msk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFos2Msk.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxFos2Msk.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS2_MSK, value, False)
    End Sub

    Private Sub cbxLosxMsk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLosXMsk.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxLosXMsk.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOSX_MSK, value, False)
    End Sub

    ''' <summary>
    ''' The active-pin check boxes write to CK1_ACTV_PIN and CK2_ACTV_PIN in the same 0-or-1 form as
    ''' the masks.
    ''' </summary>
    Private Sub cbxC1APin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxC1APin.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxC1APin.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CK1_ACTV_PIN, value, False)
    End Sub

    Private Sub cbxC2APin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxC2APin.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxC2APin.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.CK2_ACTV_PIN, value, False)
    End Sub

    ''' <summary>
    ''' The LOL mask and LOL pin check boxes exist for every chip type, so these writes happen
    ''' whatever the chip type.
    ''' </summary>
    Private Sub cbxLolMsk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLolMsk.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxLolMsk.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOL_MSK, value, False)
    End Sub

    Private Sub cbxLolPin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLolPin.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxLolPin.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOL_PIN, value, False)
    End Sub

    ''' <summary>
    ''' The selector's index is written unchanged, so index 2 writes a setting value of 2. This
    ''' mirrors UpdateControl, which sets the index directly from the read value.
    ''' </summary>
    Private Sub ctlLOS1_EN_Selected_Index_Changed() Handles ctlLOS1_EN.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS1_EN, Me.ctlLOS1_EN.SelectedIndex, False)
    End Sub

    Private Sub ctlLOS2_EN_Selected_Index_Changed() Handles ctlLOS2_EN.Selected_Index_Changed
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.LOS2_EN, Me.ctlLOS2_EN.SelectedIndex, False)
    End Sub

    ''' <summary>
    ''' The FOS enable check boxes are bound only for chips other than Si5316_A. For Si5316_A their
    ''' settings are never loaded, although these handlers remain attached.
    ''' </summary>
    Private Sub cbxFos1En_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFos1En.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxFos1En.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS1_EN, value, False)
    End Sub

    Private Sub cbxFos2En_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFos2En.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxFos2En.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.FOS2_EN, value, False)
    End Sub

    ''' <summary>
    ''' The INT_TBD check box writes 1 when checked and 0 when cleared, matching the exact-1 test
    ''' UpdateControl uses when it reads this setting back.
    ''' </summary>
    Private Sub cbxIntPin2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxIntPin2.CheckedChanged
        Dim value As Integer = 0
        If (Me.cbxIntPin2.Checked = True) Then value = 1
        frmMain._glue(frmMain._curr).WriteSetting(PrecisionClockSettingType.INT_TBD, value, False)
    End Sub

End Class
