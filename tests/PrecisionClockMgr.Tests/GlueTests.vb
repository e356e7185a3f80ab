''' <summary>
''' Glue for DSPLL A of an Si5375 with no board, set up as frmMain does when it works offline.
''' </summary>
Public Class GlueTests

    ''' <summary>
    ''' This follows frmMain's offline order: chip type, then DSPLL A's I2C address, then
    ''' allowUpdate, then Open(False, True).
    ''' </summary>
    Private Shared Function OpenOffline() As Glue
        Dim g As New Glue
        g.SetChipType(ChipTypeOption.Si5375)
        g.SetI2CAddress(&H68)
        g.allowUpdate = True
        g.Open(False, True)
        Return g
    End Function

    <Fact>
    Public Sub OpenWritesTheResetTable()
        ' The reset map is loaded from an embedded resource of the PrecisionClockEVB assembly.
        ' Every bit of its first register is flipped before Open, so the equality afterwards shows
        ' that Open wrote the table.
        Dim reset As RegisterMap = DUTBase.GenericReadRegisterMapTextFile(New StreamReader(GetType(PrecisionClockEVB.Identifier).Assembly.GetManifestResourceStream("PrecisionClockEVB.5368_reset_regMap_all_5jun.txt")))
        Dim g As New Glue
        g.SetChipType(ChipTypeOption.Si5375)
        g.dut.WriteRegister(reset.Address(0), CByte(reset.Register(0) Xor &HFF))
        g.Open(False, True)
        Assert.True(g.DeviceHasRegisters)
        Assert.Equal(reset.Register(0), g.dut.ReadRegister(reset.Address(0)))
    End Sub

    <Fact>
    Public Sub PinAndRegDefaultsWriteTheRateAndKeepCkin2ForFreeRun()
        Dim g As Glue = OpenOffline()
        ' inputCount starts at 1, so reading 2 afterwards shows that the free-run call raised it.
        g.inputCount = 1
        g.WritePinAndRegDefaults(True, 5, True)
        Assert.Equal(5, g.ReadSetting(PrecisionClockSettingType.RATE, True))
        Assert.Equal(2, g.inputCount)
    End Sub
End Class
