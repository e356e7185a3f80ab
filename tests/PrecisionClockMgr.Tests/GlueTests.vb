''' <summary>
''' Glue for DSPLL A of an Si5375 with no board, set up as frmMain does when it works offline.
''' </summary>
Public Class GlueTests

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
        Dim reset As RegisterMap = DUTBase.GenericReadRegisterMapTextFile(New StreamReader(GetType(PrecisionClockEVB.Identifier).Assembly.GetManifestResourceStream("PrecisionClockEVB.5368_reset_regMap_all_5jun.txt")))
        Dim g As New Glue
        g.SetChipType(ChipTypeOption.Si5375)
        g.dut.WriteRegister(reset.Address(0), CByte(reset.Register(0) Xor &HFF))
        g.Open(False, True)
        Assert.True(g.DeviceHasRegisters)
        Assert.Equal(reset.Register(0), g.dut.ReadRegister(reset.Address(0)))
    End Sub

    <Fact>
    Public Sub WriteMapWritesEachRegister()
        Dim g As Glue = OpenOffline()
        Dim map As New RegisterMap(True)
        map.AddRegister(2, &H52)
        map.AddRegister(25, &HA0)
        g.WriteMap(map)
        Assert.Equal(CByte(&H52), g.dut.ReadRegister(2))
        Assert.Equal(CByte(&HA0), g.dut.ReadRegister(25))
    End Sub

    <Fact>
    Public Sub WriteSettingThenReadSettingGivesTheValue()
        Dim g As Glue = OpenOffline()
        g.WriteSetting(PrecisionClockSettingType.BWSEL_REG, 3, True)
        Assert.Equal(3, g.ReadSetting(PrecisionClockSettingType.BWSEL_REG, True))
    End Sub

    <Fact>
    Public Sub PinAndRegDefaultsWriteTheRateAndKeepCkin2ForFreeRun()
        Dim g As Glue = OpenOffline()
        g.inputCount = 1
        g.WritePinAndRegDefaults(True, 5, True)
        Assert.Equal(5, g.ReadSetting(PrecisionClockSettingType.RATE, True))
        Assert.Equal(2, g.inputCount)
    End Sub

    <Fact>
    Public Sub PlanSetInDeviceIsReadBackWithItsDividers()
        Dim g As Glue = OpenOffline()
        Dim plan As New FrequencyPlanValuesM
        plan.fin1 = 19440000 : plan.N31 = 4 : plan.N32 = 4
        plan.N2_HS = 10 : plan.N2_LS = 100 : plan.N1_HS = 4 : plan.NC1_LS = 8 : plan.NC2_LS = 8
        g.planAnswer = plan
        g.planAnswerBW = New LoopBandwidth(ChipTypeOption.Si5375).CalculateBandwidths(plan)
        g.inputCount = 1
        g.outputCount = 1
        g.SetFreqPlanInDevice()

        Dim text As String = g.GetFreqPlanFromDevice(19440000)
        Assert.Equal(4, CInt(g.planAnswer.N31))
        Assert.Equal(100, CInt(g.planAnswer.N2_LS))
        Assert.Equal(8, CInt(g.planAnswer.NC1_LS))
        Assert.Contains("N1_HS: 4", text)
        Assert.Contains("N2_LS: 100", text)
        Assert.Contains("N31: 4", text)
    End Sub
End Class
