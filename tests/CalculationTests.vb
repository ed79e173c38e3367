''' <summary>
''' The rules the calculation rests on, driven through the Calculate module with category 1 only.
''' </summary>
Public Class CalculationTests
    <Theory>
    <InlineData(5, 1200)>
    <InlineData(40, 800)>
    <InlineData(20, 1050)>
    <InlineData(100, 200)>
    <InlineData(150, 100)>
    Public Sub MaintenanceCostFactorFollowsTheGateBreakpoints(ByVal Gates As Single, ByVal Factor As Single)
        For i = 1 To 12
            Maint_POU(i) = 100 * (13 - i)
        Next
        For i = 1 To 5
            NumGates(i) = 0
        Next
        NumGates(1) = Gates
        NumYears = 10
        CalcPouCosts()
        Assert.Equal(Factor, POU_Maint_CostFactor)
        Assert.Equal(Factor * Gates * 10, POU_Maint_Total)
    End Sub

    <Fact>
    Public Sub APUFuelBurnIsWeightedByWeatherShares()
        ' Neutral gate time burns at the NL rate, cold and hot at the ECS rate.
        NL_FF(1) = 1 : ECS_FF(1) = 2 : MES_FF(1) = 0
        APUStart(1) = 0 : GateOut(1) = 1 : MainEngineStart(1) = 0 : GateIn(1) = 0
        ColdPercent = 20 : NeutralPercent = 50 : HotPercent = 30
        NumLTOs(1) = 1000
        CalcAPUEmiss()
        ' 120 kg x 20% + 60 kg x 50% + 120 kg x 30% = 90 kg an LTO, 90 t for 1000 LTOs.
        Assert.Equal(90.0F, APU_Sum_FB(1), 3)
        Assert.Equal(90.0F, APU_Final_FB(1), 3)
    End Sub

    <Fact>
    Public Sub BoilerCountsOnlyTheColdShareOfTheGatePhases()
        CentralBoiler_BoilerHeatingPower(1) = 2
        APUStart(1) = 10 : GateOut(1) = 30 : MainEngineStart(1) = 10 : GateIn(1) = 0
        NumLTOs(1) = 1000
        ColdPercent = 20 : NeutralPercent = 50 : HotPercent = 30
        CalcBoilerEmiss()
        ' 2 kW for 30 minutes is 1000 Wh; 20% of it for 1000 LTOs is 0.2 MWh.
        Assert.Equal(0.2F, Boiler_Final_Energy(1), 5)
        ColdPercent = 0
        CalcBoilerEmiss()
        Assert.Equal(0.0F, Boiler_Final_Energy(1))
    End Sub
End Class
