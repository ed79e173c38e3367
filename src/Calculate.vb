''' <summary>
''' Computes fuel burn, electric or gas energy, pollutant amounts and costs for five stages, writing
''' every result into arrays and totals declared outside this module. CalculateEmissions runs the
''' emission routines for APU, point-of-use, central, central-boiler and gas-boiler equipment. Each
''' routine follows the same path: values per segment and climate case, then climate subtotals, then
''' a weighting by ColdPercent, NeutralPercent and HotPercent, then scaling by NumLTOs, then a sum
''' over the five stages. CalculateCosts converts the final per-stage arrays into operating, capital
''' and maintenance costs, so it must run after CalculateEmissions.
''' </summary>
Module Calculate
    ''' <summary>
    ''' CalcAPUSubsetEmiss reads the start and main-start arrays that CalcAPUEmiss writes, so it
    ''' must stay directly after it. The four later routines read only input arrays and factors, not
    ''' each other's results, so their relative order does not change any value.
    ''' </summary>
    Sub CalculateEmissions()
        CalcAPUEmiss()
        CalcAPUSubsetEmiss()
        CalcPOUEmiss()
        CalcCentralEmiss()
        CalcCentralBoilerEmiss()
        CalcBoilerEmiss()
    End Sub
    ''' <summary>
    ''' Builds APU fuel burn and CO2, CO, THC and NOx for four segments (APU start, gate out, main
    ''' engine start, gate in) under cold, neutral and hot cases. Each segment's fuel burn is a flow
    ''' rate times a duration times 60, and each pollutant is an emission index times that fuel
    ''' burn. The rate set depends on segment and climate: APU start always uses the NL_ set, main
    ''' engine start always uses MES_, and gate out and gate in use ECS_ for cold and hot but NL_
    ''' for neutral.
    ''' </summary>
    Sub CalcAPUEmiss()
        Dim currStage As Single
        ' Worked example for stage 1: with NL_FF(1) = 0.02 and APUStart(1) = 3, fuel burn is 0.02
        ' * 3 * 60 = 3.6. With NL_EINOx(1) = 10, NOx is 10 * 3.6 = 36. A zero duration or zero
        ' flow rate makes the whole segment zero, and every pollutant for it is zero as well.
        For currStage = 1 To 5
            '***Calculate emissions for APU fuel burn
            APU_Cold_APUStart_FB(currStage) = NL_FF(currStage) * APUStart(currStage) * 60
            ' Every pollutant line reads the fuel burn assigned one line earlier in the same pass.
            ' The fuel-burn assignment must therefore stay first in the loop body, or the indices
            ' would multiply the previous run's value.
            APU_Cold_APUStart_CO2(currStage) = NL_EICO2(currStage) * APU_Cold_APUStart_FB(currStage)
            APU_Cold_APUStart_CO(currStage) = NL_EICO(currStage) * APU_Cold_APUStart_FB(currStage)
            APU_Cold_APUStart_THC(currStage) = NL_EITHC(currStage) * APU_Cold_APUStart_FB(currStage)
            APU_Cold_APUStart_NOx(currStage) = NL_EINOx(currStage) * APU_Cold_APUStart_FB(currStage)
        Next currStage
        ' Neutral APU start uses exactly the cold formula and inputs; only the destination arrays
        ' differ. Cold and neutral start values are therefore equal for every stage.
        For currStage = 1 To 5
            APU_Neutral_APUStart_FB(currStage) = NL_FF(currStage) * APUStart(currStage) * 60
            APU_Neutral_APUStart_CO2(currStage) = NL_EICO2(currStage) * APU_Neutral_APUStart_FB(currStage)
            APU_Neutral_APUStart_CO(currStage) = NL_EICO(currStage) * APU_Neutral_APUStart_FB(currStage)
            APU_Neutral_APUStart_THC(currStage) = NL_EITHC(currStage) * APU_Neutral_APUStart_FB(currStage)
            APU_Neutral_APUStart_NOx(currStage) = NL_EINOx(currStage) * APU_Neutral_APUStart_FB(currStage)
        Next currStage
        ' Hot APU start also uses the NL_ rate set, so all three climate cases agree for the APU
        ' start segment. The cases diverge only in the gate segments further down.
        For currStage = 1 To 5
            APU_Hot_APUStart_FB(currStage) = NL_FF(currStage) * APUStart(currStage) * 60
            APU_Hot_APUStart_CO2(currStage) = NL_EICO2(currStage) * APU_Hot_APUStart_FB(currStage)
            APU_Hot_APUStart_CO(currStage) = NL_EICO(currStage) * APU_Hot_APUStart_FB(currStage)
            APU_Hot_APUStart_THC(currStage) = NL_EITHC(currStage) * APU_Hot_APUStart_FB(currStage)
            APU_Hot_APUStart_NOx(currStage) = NL_EINOx(currStage) * APU_Hot_APUStart_FB(currStage)
        Next currStage
        ' Cold gate out switches to the ECS_ flow rate and indices and uses the GateOut duration.
        ' Example: ECS_FF = 0.05 and GateOut = 10 give 0.05 * 10 * 60 = 30 fuel burn. That is then
        ' multiplied by each ECS_ index.
        For currStage = 1 To 5
            APU_Cold_Out_FB(currStage) = ECS_FF(currStage) * GateOut(currStage) * 60
            APU_Cold_Out_CO2(currStage) = ECS_EICO2(currStage) * APU_Cold_Out_FB(currStage)
            APU_Cold_Out_CO(currStage) = ECS_EICO(currStage) * APU_Cold_Out_FB(currStage)
            APU_Cold_Out_THC(currStage) = ECS_EITHC(currStage) * APU_Cold_Out_FB(currStage)
            APU_Cold_Out_NOx(currStage) = ECS_EINOx(currStage) * APU_Cold_Out_FB(currStage)
        Next currStage
        ' Neutral gate out uses the NL_ set with the same GateOut duration. Neutral differs from
        ' cold and hot here only through the rate and index set chosen, not through the time
        ' spent.
        For currStage = 1 To 5
            APU_Neutral_Out_FB(currStage) = NL_FF(currStage) * GateOut(currStage) * 60
            APU_Neutral_Out_CO2(currStage) = NL_EICO2(currStage) * APU_Neutral_Out_FB(currStage)
            APU_Neutral_Out_CO(currStage) = NL_EICO(currStage) * APU_Neutral_Out_FB(currStage)
            APU_Neutral_Out_THC(currStage) = NL_EITHC(currStage) * APU_Neutral_Out_FB(currStage)
            APU_Neutral_Out_NOx(currStage) = NL_EINOx(currStage) * APU_Neutral_Out_FB(currStage)
        Next currStage
        ' Hot gate out uses the same ECS_ formula as cold gate out, so for a given stage the cold
        ' and hot gate-out values are identical.
        For currStage = 1 To 5
            APU_Hot_Out_FB(currStage) = ECS_FF(currStage) * GateOut(currStage) * 60
            APU_Hot_Out_CO2(currStage) = ECS_EICO2(currStage) * APU_Hot_Out_FB(currStage)
            APU_Hot_Out_CO(currStage) = ECS_EICO(currStage) * APU_Hot_Out_FB(currStage)
            APU_Hot_Out_THC(currStage) = ECS_EITHC(currStage) * APU_Hot_Out_FB(currStage)
            APU_Hot_Out_NOx(currStage) = ECS_EINOx(currStage) * APU_Hot_Out_FB(currStage)
        Next currStage
        ' Main engine start takes the MES_ flow rate and indices with the MainEngineStart
        ' duration. The three climate loops starting here and at the next two loops share
        ' identical inputs.
        For currStage = 1 To 5
            APU_Cold_MainStart_FB(currStage) = MES_FF(currStage) * MainEngineStart(currStage) * 60
            APU_Cold_MainStart_CO2(currStage) = MES_EICO2(currStage) * APU_Cold_MainStart_FB(currStage)
            APU_Cold_MainStart_CO(currStage) = MES_EICO(currStage) * APU_Cold_MainStart_FB(currStage)
            APU_Cold_MainStart_THC(currStage) = MES_EITHC(currStage) * APU_Cold_MainStart_FB(currStage)
            APU_Cold_MainStart_NOx(currStage) = MES_EINOx(currStage) * APU_Cold_MainStart_FB(currStage)
        Next currStage
        ' Identical to the cold main-start loop above; the neutral arrays receive the same
        ' numbers.
        For currStage = 1 To 5
            APU_Neutral_MainStart_FB(currStage) = MES_FF(currStage) * MainEngineStart(currStage) * 60
            APU_Neutral_MainStart_CO2(currStage) = MES_EICO2(currStage) * APU_Neutral_MainStart_FB(currStage)
            APU_Neutral_MainStart_CO(currStage) = MES_EICO(currStage) * APU_Neutral_MainStart_FB(currStage)
            APU_Neutral_MainStart_THC(currStage) = MES_EITHC(currStage) * APU_Neutral_MainStart_FB(currStage)
            APU_Neutral_MainStart_NOx(currStage) = MES_EINOx(currStage) * APU_Neutral_MainStart_FB(currStage)
        Next currStage
        ' Identical to the cold main-start loop; the hot arrays receive the same numbers as cold
        ' and neutral.
        For currStage = 1 To 5
            APU_Hot_MainStart_FB(currStage) = MES_FF(currStage) * MainEngineStart(currStage) * 60
            APU_Hot_MainStart_CO2(currStage) = MES_EICO2(currStage) * APU_Hot_MainStart_FB(currStage)
            APU_Hot_MainStart_CO(currStage) = MES_EICO(currStage) * APU_Hot_MainStart_FB(currStage)
            APU_Hot_MainStart_THC(currStage) = MES_EITHC(currStage) * APU_Hot_MainStart_FB(currStage)
            APU_Hot_MainStart_NOx(currStage) = MES_EINOx(currStage) * APU_Hot_MainStart_FB(currStage)
        Next currStage
        ' Gate in follows the gate-out pattern with the GateIn duration. Cold and hot use the ECS_
        ' set, and neutral (next loop) uses the NL_ set.
        For currStage = 1 To 5
            APU_Cold_In_FB(currStage) = ECS_FF(currStage) * GateIn(currStage) * 60
            APU_Cold_In_CO2(currStage) = ECS_EICO2(currStage) * APU_Cold_In_FB(currStage)
            APU_Cold_In_CO(currStage) = ECS_EICO(currStage) * APU_Cold_In_FB(currStage)
            APU_Cold_In_THC(currStage) = ECS_EITHC(currStage) * APU_Cold_In_FB(currStage)
            APU_Cold_In_NOx(currStage) = ECS_EINOx(currStage) * APU_Cold_In_FB(currStage)
        Next currStage
        ' Neutral gate in uses NL_ rates, matching how neutral gate out is computed.
        For currStage = 1 To 5
            APU_Neutral_In_FB(currStage) = NL_FF(currStage) * GateIn(currStage) * 60
            APU_Neutral_In_CO2(currStage) = NL_EICO2(currStage) * APU_Neutral_In_FB(currStage)
            APU_Neutral_In_CO(currStage) = NL_EICO(currStage) * APU_Neutral_In_FB(currStage)
            APU_Neutral_In_THC(currStage) = NL_EITHC(currStage) * APU_Neutral_In_FB(currStage)
            APU_Neutral_In_NOx(currStage) = NL_EINOx(currStage) * APU_Neutral_In_FB(currStage)
        Next currStage
        ' Hot gate in repeats the cold gate-in formula, so cold and hot gate-in entries match per
        ' stage.
        For currStage = 1 To 5
            APU_Hot_In_FB(currStage) = ECS_FF(currStage) * GateIn(currStage) * 60
            APU_Hot_In_CO2(currStage) = ECS_EICO2(currStage) * APU_Hot_In_FB(currStage)
            APU_Hot_In_CO(currStage) = ECS_EICO(currStage) * APU_Hot_In_FB(currStage)
            APU_Hot_In_THC(currStage) = ECS_EITHC(currStage) * APU_Hot_In_FB(currStage)
            APU_Hot_In_NOx(currStage) = ECS_EINOx(currStage) * APU_Hot_In_FB(currStage)
        Next currStage
        ' Cold subtotal adds all four segments per stage. Example: start 3.6, gate out 30, main
        ' start 6 and gate in 24 give an APU_Cold_FB of 63.6. Each pollutant is summed the same
        ' way from its own segment arrays.
        For currStage = 1 To 5
            APU_Cold_FB(currStage) = APU_Cold_APUStart_FB(currStage) + APU_Cold_Out_FB(currStage) + APU_Cold_MainStart_FB(currStage) + APU_Cold_In_FB(currStage)
            APU_Cold_CO2(currStage) = APU_Cold_APUStart_CO2(currStage) + APU_Cold_Out_CO2(currStage) + APU_Cold_MainStart_CO2(currStage) + APU_Cold_In_CO2(currStage)
            APU_Cold_CO(currStage) = APU_Cold_APUStart_CO(currStage) + APU_Cold_Out_CO(currStage) + APU_Cold_MainStart_CO(currStage) + APU_Cold_In_CO(currStage)
            APU_Cold_THC(currStage) = APU_Cold_APUStart_THC(currStage) + APU_Cold_Out_THC(currStage) + APU_Cold_MainStart_THC(currStage) + APU_Cold_In_THC(currStage)
            APU_Cold_NOx(currStage) = APU_Cold_APUStart_NOx(currStage) + APU_Cold_Out_NOx(currStage) + APU_Cold_MainStart_NOx(currStage) + APU_Cold_In_NOx(currStage)
        Next currStage
        ' Neutral subtotal sums the same four segments, built from the neutral segment arrays.
        For currStage = 1 To 5
            APU_Neutral_FB(currStage) = APU_Neutral_APUStart_FB(currStage) + APU_Neutral_Out_FB(currStage) + APU_Neutral_MainStart_FB(currStage) + APU_Neutral_In_FB(currStage)
            APU_Neutral_CO2(currStage) = APU_Neutral_APUStart_CO2(currStage) + APU_Neutral_Out_CO2(currStage) + APU_Neutral_MainStart_CO2(currStage) + APU_Neutral_In_CO2(currStage)
            APU_Neutral_CO(currStage) = APU_Neutral_APUStart_CO(currStage) + APU_Neutral_Out_CO(currStage) + APU_Neutral_MainStart_CO(currStage) + APU_Neutral_In_CO(currStage)
            APU_Neutral_THC(currStage) = APU_Neutral_APUStart_THC(currStage) + APU_Neutral_Out_THC(currStage) + APU_Neutral_MainStart_THC(currStage) + APU_Neutral_In_THC(currStage)
            APU_Neutral_NOx(currStage) = APU_Neutral_APUStart_NOx(currStage) + APU_Neutral_Out_NOx(currStage) + APU_Neutral_MainStart_NOx(currStage) + APU_Neutral_In_NOx(currStage)
        Next currStage
        ' Hot subtotal sums the same four segments from the hot arrays.
        For currStage = 1 To 5
            APU_Hot_FB(currStage) = APU_Hot_APUStart_FB(currStage) + APU_Hot_Out_FB(currStage) + APU_Hot_MainStart_FB(currStage) + APU_Hot_In_FB(currStage)
            APU_Hot_CO2(currStage) = APU_Hot_APUStart_CO2(currStage) + APU_Hot_Out_CO2(currStage) + APU_Hot_MainStart_CO2(currStage) + APU_Hot_In_CO2(currStage)
            APU_Hot_CO(currStage) = APU_Hot_APUStart_CO(currStage) + APU_Hot_Out_CO(currStage) + APU_Hot_MainStart_CO(currStage) + APU_Hot_In_CO(currStage)
            APU_Hot_THC(currStage) = APU_Hot_APUStart_THC(currStage) + APU_Hot_Out_THC(currStage) + APU_Hot_MainStart_THC(currStage) + APU_Hot_In_THC(currStage)
            APU_Hot_NOx(currStage) = APU_Hot_APUStart_NOx(currStage) + APU_Hot_Out_NOx(currStage) + APU_Hot_MainStart_NOx(currStage) + APU_Hot_In_NOx(currStage)
        Next currStage
        ' Weights the three climate subtotals by their percentages, each divided by 100. Example:
        ' ColdPercent 30, NeutralPercent 50 and HotPercent 20 with cold 63.6, neutral 40 and hot
        ' 63.6 give 19.08 + 20 + 12.72 = 51.8. Nothing here checks that the percentages add to
        ' 100. If they add to 90, every weighted sum is scaled down by that share.
        For currStage = 1 To 5
            APU_Sum_FB(currStage) = APU_Cold_FB(currStage) * ColdPercent / 100 + APU_Neutral_FB(currStage) * NeutralPercent / 100 + APU_Hot_FB(currStage) * HotPercent / 100
            APU_Sum_CO2(currStage) = APU_Cold_CO2(currStage) * ColdPercent / 100 + APU_Neutral_CO2(currStage) * NeutralPercent / 100 + APU_Hot_CO2(currStage) * HotPercent / 100
            APU_Sum_CO(currStage) = APU_Cold_CO(currStage) * ColdPercent / 100 + APU_Neutral_CO(currStage) * NeutralPercent / 100 + APU_Hot_CO(currStage) * HotPercent / 100
            APU_Sum_THC(currStage) = APU_Cold_THC(currStage) * ColdPercent / 100 + APU_Neutral_THC(currStage) * NeutralPercent / 100 + APU_Hot_THC(currStage) * HotPercent / 100
            APU_Sum_NOx(currStage) = APU_Cold_NOx(currStage) * ColdPercent / 100 + APU_Neutral_NOx(currStage) * NeutralPercent / 100 + APU_Hot_NOx(currStage) * HotPercent / 100
        Next currStage
        ' Scales the per-cycle weighted value by the stage's NumLTOs. CO2 gets a factor a thousand
        ' times smaller (0.000001) than fuel burn and the other pollutants (0.001). Example:
        ' APU_Sum_FB 51.8 with 5000 LTOs gives 51.8 * 5000 * 0.001 = 259. A CO2 sum of 160000 with
        ' the same LTOs gives 800.
        For currStage = 1 To 5
            APU_Final_FB(currStage) = APU_Sum_FB(currStage) * NumLTOs(currStage) * 0.001
            APU_Final_CO2(currStage) = APU_Sum_CO2(currStage) * NumLTOs(currStage) * 0.000001
            APU_Final_CO(currStage) = APU_Sum_CO(currStage) * NumLTOs(currStage) * 0.001
            APU_Final_THC(currStage) = APU_Sum_THC(currStage) * NumLTOs(currStage) * 0.001
            APU_Final_NOx(currStage) = APU_Sum_NOx(currStage) * NumLTOs(currStage) * 0.001
        Next currStage
        ' The totals are not local to this method, so they are zeroed before summing. Without
        ' this, calling CalculateEmissions twice would add the second run on top of the first.
        APU_Total_FB = 0
        APU_Total_CO2 = 0
        APU_Total_CO = 0
        APU_Total_THC = 0
        APU_Total_NOx = 0
        ' Adds the five stage finals into single totals. CalcAPUCosts later reads the per-stage
        ' APU_Final_FB entries rather than these totals.
        For currStage = 1 To 5
            APU_Total_FB = APU_Total_FB + APU_Final_FB(currStage)
            APU_Total_CO2 = APU_Total_CO2 + APU_Final_CO2(currStage)
            APU_Total_CO = APU_Total_CO + APU_Final_CO(currStage)
            APU_Total_THC = APU_Total_THC + APU_Final_THC(currStage)
            APU_Total_NOx = APU_Total_NOx + APU_Final_NOx(currStage)
        Next
    End Sub
    ''' <summary>
    ''' Computes an APU subset that keeps only the APU start and main engine start segments, without
    ''' gate out and gate in. It applies the same climate weighting and LTO scaling as CalcAPUEmiss.
    ''' It reads the segment arrays CalcAPUEmiss fills and recomputes none of them, so it must run
    ''' after that method in the same pass.
    ''' </summary>
    Sub CalcAPUSubsetEmiss()
        Dim currStage As Single
        '***First, do cold, neutral, and hot APU subset sums
        For currStage = 1 To 5
            ' Cold subset for a stage is start plus main start only. With start 3.6 and main start
            ' 6, APU_Cold2_FB is 9.6, compared with 63.6 for the full cold subtotal in the earlier
            ' example.
            APU_Cold2_FB(currStage) = APU_Cold_APUStart_FB(currStage) + APU_Cold_MainStart_FB(currStage)
            APU_Cold2_CO2(currStage) = APU_Cold_APUStart_CO2(currStage) + APU_Cold_MainStart_CO2(currStage)
            APU_Cold2_CO(currStage) = APU_Cold_APUStart_CO(currStage) + APU_Cold_MainStart_CO(currStage)
            APU_Cold2_THC(currStage) = APU_Cold_APUStart_THC(currStage) + APU_Cold_MainStart_THC(currStage)
            APU_Cold2_NOx(currStage) = APU_Cold_APUStart_NOx(currStage) + APU_Cold_MainStart_NOx(currStage)
        Next currStage
        ' Neutral subset: the same two segments from the neutral arrays.
        For currStage = 1 To 5
            APU_Neutral2_FB(currStage) = APU_Neutral_APUStart_FB(currStage) + APU_Neutral_MainStart_FB(currStage)
            APU_Neutral2_CO2(currStage) = APU_Neutral_APUStart_CO2(currStage) + APU_Neutral_MainStart_CO2(currStage)
            APU_Neutral2_CO(currStage) = APU_Neutral_APUStart_CO(currStage) + APU_Neutral_MainStart_CO(currStage)
            APU_Neutral2_THC(currStage) = APU_Neutral_APUStart_THC(currStage) + APU_Neutral_MainStart_THC(currStage)
            APU_Neutral2_NOx(currStage) = APU_Neutral_APUStart_NOx(currStage) + APU_Neutral_MainStart_NOx(currStage)
        Next currStage
        ' Hot subset: the same two segments from the hot arrays.
        For currStage = 1 To 5
            APU_Hot2_FB(currStage) = APU_Hot_APUStart_FB(currStage) + APU_Hot_MainStart_FB(currStage)
            APU_Hot2_CO2(currStage) = APU_Hot_APUStart_CO2(currStage) + APU_Hot_MainStart_CO2(currStage)
            APU_Hot2_CO(currStage) = APU_Hot_APUStart_CO(currStage) + APU_Hot_MainStart_CO(currStage)
            APU_Hot2_THC(currStage) = APU_Hot_APUStart_THC(currStage) + APU_Hot_MainStart_THC(currStage)
            APU_Hot2_NOx(currStage) = APU_Hot_APUStart_NOx(currStage) + APU_Hot_MainStart_NOx(currStage)
        Next currStage
        '***Second, sum all subtotals together for cold, neutral, and hot and take into account equipment populations for APU
        For currStage = 1 To 5
            ' Same percentage weighting as APU_Sum. Example with 30/50/20 and 9.6 in every climate
            ' case: 2.88 + 4.8 + 1.92 = 9.6. When all three cases are equal and the percentages
            ' add to 100, the weighting returns that common value.
            APU_Sum2_FB(currStage) = APU_Cold2_FB(currStage) * ColdPercent / 100 + APU_Neutral2_FB(currStage) * NeutralPercent / 100 + APU_Hot2_FB(currStage) * HotPercent / 100
            APU_Sum2_CO2(currStage) = APU_Cold2_CO2(currStage) * ColdPercent / 100 + APU_Neutral2_CO2(currStage) * NeutralPercent / 100 + APU_Hot2_CO2(currStage) * HotPercent / 100
            APU_Sum2_CO(currStage) = APU_Cold2_CO(currStage) * ColdPercent / 100 + APU_Neutral2_CO(currStage) * NeutralPercent / 100 + APU_Hot2_CO(currStage) * HotPercent / 100
            APU_Sum2_THC(currStage) = APU_Cold2_THC(currStage) * ColdPercent / 100 + APU_Neutral2_THC(currStage) * NeutralPercent / 100 + APU_Hot2_THC(currStage) * HotPercent / 100
            APU_Sum2_NOx(currStage) = APU_Cold2_NOx(currStage) * ColdPercent / 100 + APU_Neutral2_NOx(currStage) * NeutralPercent / 100 + APU_Hot2_NOx(currStage) * HotPercent / 100
        Next currStage
        '***Finally, multiply FB and emissions by num of LTOs to get final output
        For currStage = 1 To 5
            ' Same unit factors as APU_Final: 0.001, and 0.000001 for CO2. Each step is linear, so
            ' every APU_Final2 entry equals the matching APU_Final entry minus the weighted,
            ' LTO-scaled gate-out and gate-in contributions.
            APU_Final2_FB(currStage) = APU_Sum2_FB(currStage) * NumLTOs(currStage) * 0.001
            APU_Final2_CO2(currStage) = APU_Sum2_CO2(currStage) * NumLTOs(currStage) * 0.000001
            APU_Final2_CO(currStage) = APU_Sum2_CO(currStage) * NumLTOs(currStage) * 0.001
            APU_Final2_THC(currStage) = APU_Sum2_THC(currStage) * NumLTOs(currStage) * 0.001
            APU_Final2_NOx(currStage) = APU_Sum2_NOx(currStage) * NumLTOs(currStage) * 0.001
        Next currStage
        '***final total subset calc for APU
        APU_Total2_FB = 0
        ' Subset totals are module-level too and are reset with the rest before summing, so reruns
        ' start from zero.
        APU_Total2_CO2 = 0
        APU_Total2_CO = 0
        APU_Total2_THC = 0
        APU_Total2_NOx = 0
        For currStage = 1 To 5
            ' Sums the five stage subset finals into the subset totals.
            APU_Total2_FB = APU_Total2_FB + APU_Final2_FB(currStage)
            APU_Total2_CO2 = APU_Total2_CO2 + APU_Final2_CO2(currStage)
            APU_Total2_CO = APU_Total2_CO + APU_Final2_CO(currStage)
            APU_Total2_THC = APU_Total2_THC + APU_Final2_THC(currStage)
            APU_Total2_NOx = APU_Total2_NOx + APU_Final2_NOx(currStage)
        Next
    End Sub
    ''' <summary>
    ''' Computes electricity use and the resulting CO2, CO, VOC and NOx for point-of-use equipment
    ''' per segment and climate case. Neutral draws only POU_GrndPower, cold adds POU_HeatingPower,
    ''' and hot adds POU_CoolingPower. Power times a duration in minutes, divided by 60, gives kWh.
    ''' Each pollutant is an Elec_ factor times that energy; the same Elec_ factors are shared by
    ''' every electric routine in this module. Results are then weighted, scaled by NumLTOs and
    ''' summed the way CalcAPUEmiss does it.
    ''' </summary>
    Sub CalcPOUEmiss()
        'run through fn for 5 stages
        Dim currStage As Single
        ' Cold start example: ground 90 kW plus heating 30 kW for APUStart 3 minutes gives 120 * 3
        ' / 60 = 6 kWh. CO2 for that segment is Elec_CO2EF * 6.
        For currStage = 1 To 5
            '**************************************************************************************************
            'Cold POU START
            'POU energy reg (kW)= grnd power (kW) + heating power (kW)
            POU_Cold_APUStart_Energy(currStage) = (POU_GrndPower(currStage) + POU_HeatingPower(currStage)) * APUStart(currStage) / 60
            'calculate emissions for POU energy consumption
            POU_Cold_APUStart_CO2(currStage) = Elec_CO2EF * POU_Cold_APUStart_Energy(currStage)
            ' The pollutant lines reuse the energy assigned in the same iteration, so that line
            ' must come first.
            POU_Cold_APUStart_CO(currStage) = Elec_COEF * POU_Cold_APUStart_Energy(currStage)
            POU_Cold_APUStart_VOC(currStage) = Elec_VOCEF * POU_Cold_APUStart_Energy(currStage)
            POU_Cold_APUStart_NOx(currStage) = Elec_NOxEF * POU_Cold_APUStart_Energy(currStage)
        Next currStage

        ' Neutral start leaves out both heating and cooling. The same 3 minutes at 90 kW gives 90
        ' * 3 / 60 = 4.5 kWh.
        For currStage = 1 To 5
            POU_Neutral_APUStart_Energy(currStage) = POU_GrndPower(currStage) * APUStart(currStage) / 60
            POU_Neutral_APUStart_CO2(currStage) = Elec_CO2EF * POU_Neutral_APUStart_Energy(currStage)
            POU_Neutral_APUStart_CO(currStage) = Elec_COEF * POU_Neutral_APUStart_Energy(currStage)
            POU_Neutral_APUStart_VOC(currStage) = Elec_VOCEF * POU_Neutral_APUStart_Energy(currStage)
            POU_Neutral_APUStart_NOx(currStage) = Elec_NOxEF * POU_Neutral_APUStart_Energy(currStage)
        Next currStage

        ' Hot start adds cooling instead of heating. With 40 kW of cooling, the example becomes
        ' (90 + 40) * 3 / 60 = 6.5 kWh.
        For currStage = 1 To 5
            POU_Hot_APUStart_Energy(currStage) = (POU_GrndPower(currStage) + POU_CoolingPower(currStage)) * APUStart(currStage) / 60
            POU_Hot_APUStart_CO2(currStage) = Elec_CO2EF * POU_Hot_APUStart_Energy(currStage)
            POU_Hot_APUStart_CO(currStage) = Elec_COEF * POU_Hot_APUStart_Energy(currStage)
            POU_Hot_APUStart_VOC(currStage) = Elec_VOCEF * POU_Hot_APUStart_Energy(currStage)
            POU_Hot_APUStart_NOx(currStage) = Elec_NOxEF * POU_Hot_APUStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        'Cold POU TAXI-OUT
        'POU energy reg (kW)= grnd power (kW) + heating power (kW)
        For currStage = 1 To 5
            ' Cold gate-out example: 120 kW for GateOut 10 minutes gives 120 * 10 / 60 = 20 kWh.
            POU_Cold_Out_Energy(currStage) = (POU_GrndPower(currStage) + POU_HeatingPower(currStage)) * GateOut(currStage) / 60
            'calculate emissions for POU energy consumption
            POU_Cold_Out_CO2(currStage) = Elec_CO2EF * POU_Cold_Out_Energy(currStage)
            POU_Cold_Out_CO(currStage) = Elec_COEF * POU_Cold_Out_Energy(currStage)
            POU_Cold_Out_VOC(currStage) = Elec_VOCEF * POU_Cold_Out_Energy(currStage)
            POU_Cold_Out_NOx(currStage) = Elec_NOxEF * POU_Cold_Out_Energy(currStage)
        Next currStage

        '***Neutral POU TAXI-OUT
        For currStage = 1 To 5
            ' Neutral gate out uses ground power alone with the GateOut duration.
            POU_Neutral_Out_Energy(currStage) = POU_GrndPower(currStage) * GateOut(currStage) / 60
            POU_Neutral_Out_CO2(currStage) = Elec_CO2EF * POU_Neutral_Out_Energy(currStage)
            POU_Neutral_Out_CO(currStage) = Elec_COEF * POU_Neutral_Out_Energy(currStage)
            POU_Neutral_Out_VOC(currStage) = Elec_VOCEF * POU_Neutral_Out_Energy(currStage)
            POU_Neutral_Out_NOx(currStage) = Elec_NOxEF * POU_Neutral_Out_Energy(currStage)
        Next currStage

        '***Hot POU TAXI-OUT
        For currStage = 1 To 5
            ' Hot gate out adds cooling power to ground power for the GateOut duration.
            POU_Hot_Out_Energy(currStage) = (POU_GrndPower(currStage) + POU_CoolingPower(currStage)) * GateOut(currStage) / 60
            POU_Hot_Out_CO2(currStage) = Elec_CO2EF * POU_Hot_Out_Energy(currStage)
            POU_Hot_Out_CO(currStage) = Elec_COEF * POU_Hot_Out_Energy(currStage)
            POU_Hot_Out_VOC(currStage) = Elec_VOCEF * POU_Hot_Out_Energy(currStage)
            POU_Hot_Out_NOx(currStage) = Elec_NOxEF * POU_Hot_Out_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold POU MainEngineStart
        'POU energy reg (kW)= grnd power (kW) + heating power (kW)
        For currStage = 1 To 5
            ' Cold main-start energy uses ground plus heating power for the MainEngineStart
            ' duration.
            POU_Cold_MainStart_Energy(currStage) = (POU_GrndPower(currStage) + POU_HeatingPower(currStage)) * MainEngineStart(currStage) / 60
            'calculate emissions for POU energy consumption
            POU_Cold_MainStart_CO2(currStage) = Elec_CO2EF * POU_Cold_MainStart_Energy(currStage)
            POU_Cold_MainStart_CO(currStage) = Elec_COEF * POU_Cold_MainStart_Energy(currStage)
            POU_Cold_MainStart_VOC(currStage) = Elec_VOCEF * POU_Cold_MainStart_Energy(currStage)
            POU_Cold_MainStart_NOx(currStage) = Elec_NOxEF * POU_Cold_MainStart_Energy(currStage)
        Next currStage

        '***Neutral POU MainEngineStart
        For currStage = 1 To 5
            ' Neutral main start uses ground power alone.
            POU_Neutral_MainStart_Energy(currStage) = POU_GrndPower(currStage) * MainEngineStart(currStage) / 60
            POU_Neutral_MainStart_CO2(currStage) = Elec_CO2EF * POU_Neutral_MainStart_Energy(currStage)
            POU_Neutral_MainStart_CO(currStage) = Elec_COEF * POU_Neutral_MainStart_Energy(currStage)
            POU_Neutral_MainStart_VOC(currStage) = Elec_VOCEF * POU_Neutral_MainStart_Energy(currStage)
            POU_Neutral_MainStart_NOx(currStage) = Elec_NOxEF * POU_Neutral_MainStart_Energy(currStage)
        Next currStage

        '***Hot POU MainEngineStart
        For currStage = 1 To 5
            ' Hot main start adds cooling power to ground power.
            POU_Hot_MainStart_Energy(currStage) = (POU_GrndPower(currStage) + POU_CoolingPower(currStage)) * MainEngineStart(currStage) / 60
            POU_Hot_MainStart_CO2(currStage) = Elec_CO2EF * POU_Hot_MainStart_Energy(currStage)
            POU_Hot_MainStart_CO(currStage) = Elec_COEF * POU_Hot_MainStart_Energy(currStage)
            POU_Hot_MainStart_VOC(currStage) = Elec_VOCEF * POU_Hot_MainStart_Energy(currStage)
            POU_Hot_MainStart_NOx(currStage) = Elec_NOxEF * POU_Hot_MainStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        ' Cold POU TAXI-IN
        'POU energy reg (kW)= grnd power (kW) + heating power (kW)
        For currStage = 1 To 5
            ' Cold gate-in energy uses ground plus heating power for the GateIn duration. Example:
            ' 120 kW for 7.5 minutes gives 15 kWh.
            POU_Cold_In_Energy(currStage) = (POU_GrndPower(currStage) + POU_HeatingPower(currStage)) * GateIn(currStage) / 60
            'calculate emissions for POU energy consumption
            POU_Cold_In_CO2(currStage) = Elec_CO2EF * POU_Cold_In_Energy(currStage)
            POU_Cold_In_CO(currStage) = Elec_COEF * POU_Cold_In_Energy(currStage)
            POU_Cold_In_VOC(currStage) = Elec_VOCEF * POU_Cold_In_Energy(currStage)
            POU_Cold_In_NOx(currStage) = Elec_NOxEF * POU_Cold_In_Energy(currStage)
        Next currStage

        '***Neutral POU TAXI-IN
        For currStage = 1 To 5
            ' Neutral gate in uses ground power alone with the GateIn duration.
            POU_Neutral_In_Energy(currStage) = POU_GrndPower(currStage) * GateIn(currStage) / 60
            POU_Neutral_In_CO2(currStage) = Elec_CO2EF * POU_Neutral_In_Energy(currStage)
            POU_Neutral_In_CO(currStage) = Elec_COEF * POU_Neutral_In_Energy(currStage)
            POU_Neutral_In_VOC(currStage) = Elec_VOCEF * POU_Neutral_In_Energy(currStage)
            POU_Neutral_In_NOx(currStage) = Elec_NOxEF * POU_Neutral_In_Energy(currStage)
        Next currStage

        '***Hot POU TAXI-IN
        For currStage = 1 To 5
            ' Hot gate in adds cooling power to ground power.
            POU_Hot_In_Energy(currStage) = (POU_GrndPower(currStage) + POU_CoolingPower(currStage)) * GateIn(currStage) / 60
            POU_Hot_In_CO2(currStage) = Elec_CO2EF * POU_Hot_In_Energy(currStage)
            POU_Hot_In_CO(currStage) = Elec_COEF * POU_Hot_In_Energy(currStage)
            POU_Hot_In_VOC(currStage) = Elec_VOCEF * POU_Hot_In_Energy(currStage)
            POU_Hot_In_NOx(currStage) = Elec_NOxEF * POU_Hot_In_Energy(currStage)
        Next currStage

        '----------------------------------------------------------------------------------------
        '***Cold POU subtotal FB + EI
        For currStage = 1 To 5
            ' The climate subtotal adds the gate-out and gate-in values for energy and each
            ' pollutant. With the examples above, cold energy is 20 + 15 = 35 kWh.
            POU_Cold_Energy(currStage) = POU_Cold_Out_Energy(currStage) + POU_Cold_In_Energy(currStage)
            POU_Cold_CO2(currStage) = POU_Cold_Out_CO2(currStage) + POU_Cold_In_CO2(currStage)
            POU_Cold_CO(currStage) = POU_Cold_Out_CO(currStage) + POU_Cold_In_CO(currStage)
            POU_Cold_VOC(currStage) = POU_Cold_Out_VOC(currStage) + POU_Cold_In_VOC(currStage)
            POU_Cold_NOx(currStage) = POU_Cold_Out_NOx(currStage) + POU_Cold_In_NOx(currStage)
        Next currStage

        '***Neutral POU subtotal FB + EI
        For currStage = 1 To 5
            ' Neutral subtotal sums the neutral gate-out and gate-in arrays.
            POU_Neutral_Energy(currStage) = POU_Neutral_Out_Energy(currStage) + POU_Neutral_In_Energy(currStage)
            POU_Neutral_CO2(currStage) = POU_Neutral_Out_CO2(currStage) + POU_Neutral_In_CO2(currStage)
            POU_Neutral_CO(currStage) = POU_Neutral_Out_CO(currStage) + POU_Neutral_In_CO(currStage)
            POU_Neutral_VOC(currStage) = POU_Neutral_Out_VOC(currStage) + POU_Neutral_In_VOC(currStage)
            POU_Neutral_NOx(currStage) = POU_Neutral_Out_NOx(currStage) + POU_Neutral_In_NOx(currStage)
        Next currStage

        '***Hot POU subtotal FB + EI
        For currStage = 1 To 5
            ' Hot subtotal sums the hot gate-out and gate-in arrays.
            POU_Hot_Energy(currStage) = POU_Hot_Out_Energy(currStage) + POU_Hot_In_Energy(currStage)
            POU_Hot_CO2(currStage) = POU_Hot_Out_CO2(currStage) + POU_Hot_In_CO2(currStage)
            POU_Hot_CO(currStage) = POU_Hot_Out_CO(currStage) + POU_Hot_In_CO(currStage)
            POU_Hot_VOC(currStage) = POU_Hot_Out_VOC(currStage) + POU_Hot_In_VOC(currStage)
            POU_Hot_NOx(currStage) = POU_Hot_Out_NOx(currStage) + POU_Hot_In_NOx(currStage)
        Next currStage

        '***Sum FB + EI for cold, hot and neutral;multiply by number of LTOs

        '********************************************************************************
        For currStage = 1 To 5
            ' Climate weighting as in the APU routine. Example with 30/50/20 and cold 35, neutral
            ' 26.25, hot 38.5 kWh: 10.5 + 13.125 + 7.7 = 31.325 kWh per cycle.
            POU_Sum_Energy(currStage) = POU_Cold_Energy(currStage) * ColdPercent / 100 + POU_Neutral_Energy(currStage) * NeutralPercent / 100 + POU_Hot_Energy(currStage) * HotPercent / 100
            POU_Sum_CO2(currStage) = POU_Cold_CO2(currStage) * ColdPercent / 100 + POU_Neutral_CO2(currStage) * NeutralPercent / 100 + POU_Hot_CO2(currStage) * HotPercent / 100
            POU_Sum_CO(currStage) = POU_Cold_CO(currStage) * ColdPercent / 100 + POU_Neutral_CO(currStage) * NeutralPercent / 100 + POU_Hot_CO(currStage) * HotPercent / 100
            POU_Sum_VOC(currStage) = POU_Cold_VOC(currStage) * ColdPercent / 100 + POU_Neutral_VOC(currStage) * NeutralPercent / 100 + POU_Hot_VOC(currStage) * HotPercent / 100
            POU_Sum_NOx(currStage) = POU_Cold_NOx(currStage) * ColdPercent / 100 + POU_Neutral_NOx(currStage) * NeutralPercent / 100 + POU_Hot_NOx(currStage) * HotPercent / 100
        Next currStage

        '*** produce subtotals by stage- include # of LTO cycles ********
        For currStage = 1 To 5
            ' Energy times 0.001 converts kWh to MWh, matching the cost routines, which multiply
            ' by 1000 again. CO2 uses 0.000001 and the other pollutants 0.001. Example: 31.325 kWh
            ' with 5000 LTOs gives 156.625.
            POU_Final_Energy(currStage) = POU_Sum_Energy(currStage) * NumLTOs(currStage) * 0.001
            POU_Final_CO2(currStage) = POU_Sum_CO2(currStage) * NumLTOs(currStage) * 0.000001
            POU_Final_CO(currStage) = POU_Sum_CO(currStage) * NumLTOs(currStage) * 0.001
            POU_Final_VOC(currStage) = POU_Sum_VOC(currStage) * NumLTOs(currStage) * 0.001
            POU_Final_NOx(currStage) = POU_Sum_NOx(currStage) * NumLTOs(currStage) * 0.001
        Next currStage

        currStage = currStage

        ' Totals live outside the method and are reset so repeated runs do not accumulate.
        POU_Total_Energy = 0
        POU_Total_CO2 = 0
        POU_Total_CO = 0
        POU_Total_VOC = 0
        POU_Total_NOx = 0

        '***final TotalSums for POU across all stages
        For currStage = 1 To 5
            ' Running sums over the five stages of the final POU arrays.
            POU_Total_Energy = POU_Total_Energy + POU_Final_Energy(currStage)
            POU_Total_CO2 = POU_Total_CO2 + POU_Final_CO2(currStage)
            POU_Total_CO = POU_Total_CO + POU_Final_CO(currStage)
            POU_Total_VOC = POU_Total_VOC + POU_Final_VOC(currStage)
            POU_Total_NOx = POU_Total_NOx + POU_Final_NOx(currStage)
        Next
    End Sub
    ''' <summary>
    ''' Computes central-system electricity and emissions with the same formulas as CalcPOUEmiss,
    ''' using the Central_GrndPower, Central_HeatingPower and Central_CoolingPower inputs. It shares
    ''' the Elec_ factors, climate percentages, segment durations and NumLTOs with the POU routine.
    ''' For identical inputs, any difference between POU and central results therefore comes only
    ''' from the three power arrays.
    ''' </summary>
    Sub CalcCentralEmiss()
        'run through fn for 5 stages
        Dim currStage As Single
        ' Cold start: ground plus heating power times APUStart minutes over 60 gives kWh. For
        ' example, 100 kW and 20 kW for 3 minutes give 6 kWh.
        For currStage = 1 To 5
            '**************************************************************************************************
            'Cold Central START
            'Central energy reg (kW)= grnd power (kW) + heating (kW)
            Central_Cold_APUStart_Energy(currStage) = (Central_GrndPower(currStage) + Central_HeatingPower(currStage)) * APUStart(currStage) / 60
            'calculate emissions for Central energy consumption
            Central_Cold_APUStart_CO2(currStage) = Elec_CO2EF * Central_Cold_APUStart_Energy(currStage)
            ' The pollutant lines read the energy just written, so the energy line must remain
            ' first.
            Central_Cold_APUStart_CO(currStage) = Elec_COEF * Central_Cold_APUStart_Energy(currStage)
            Central_Cold_APUStart_VOC(currStage) = Elec_VOCEF * Central_Cold_APUStart_Energy(currStage)
            Central_Cold_APUStart_NOx(currStage) = Elec_NOxEF * Central_Cold_APUStart_Energy(currStage)
        Next currStage

        '***START Neutral central
        For currStage = 1 To 5
            ' Neutral start uses central ground power only.
            Central_Neutral_APUStart_Energy(currStage) = Central_GrndPower(currStage) * APUStart(currStage) / 60
            Central_Neutral_APUStart_CO2(currStage) = Elec_CO2EF * Central_Neutral_APUStart_Energy(currStage)
            Central_Neutral_APUStart_CO(currStage) = Elec_COEF * Central_Neutral_APUStart_Energy(currStage)
            Central_Neutral_APUStart_VOC(currStage) = Elec_VOCEF * Central_Neutral_APUStart_Energy(currStage)
            Central_Neutral_APUStart_NOx(currStage) = Elec_NOxEF * Central_Neutral_APUStart_Energy(currStage)
        Next currStage

        '***START Hot CENTRAL
        For currStage = 1 To 5
            ' Hot start adds central cooling power to ground power.
            Central_Hot_APUStart_Energy(currStage) = (Central_GrndPower(currStage) + Central_CoolingPower(currStage)) * APUStart(currStage) / 60
            Central_Hot_APUStart_CO2(currStage) = Elec_CO2EF * Central_Hot_APUStart_Energy(currStage)
            Central_Hot_APUStart_CO(currStage) = Elec_COEF * Central_Hot_APUStart_Energy(currStage)
            Central_Hot_APUStart_VOC(currStage) = Elec_VOCEF * Central_Hot_APUStart_Energy(currStage)
            Central_Hot_APUStart_NOx(currStage) = Elec_NOxEF * Central_Hot_APUStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Central TAXI-OUT
        'Central energy reg (kW)= grnd power (kW) + heating (kW)
        For currStage = 1 To 5
            ' Cold gate out uses ground plus heating power for GateOut minutes.
            Central_Cold_Out_Energy(currStage) = (Central_GrndPower(currStage) + Central_HeatingPower(currStage)) * GateOut(currStage) / 60
            'calculate emissions for Central energy consumption
            Central_Cold_Out_CO2(currStage) = Elec_CO2EF * Central_Cold_Out_Energy(currStage)
            Central_Cold_Out_CO(currStage) = Elec_COEF * Central_Cold_Out_Energy(currStage)
            Central_Cold_Out_VOC(currStage) = Elec_VOCEF * Central_Cold_Out_Energy(currStage)
            Central_Cold_Out_NOx(currStage) = Elec_NOxEF * Central_Cold_Out_Energy(currStage)
        Next currStage

        '***Neutral Central TAXI-OUT
        For currStage = 1 To 5
            ' Neutral gate out uses ground power alone.
            Central_Neutral_Out_Energy(currStage) = Central_GrndPower(currStage) * GateOut(currStage) / 60
            Central_Neutral_Out_CO2(currStage) = Elec_CO2EF * Central_Neutral_Out_Energy(currStage)
            Central_Neutral_Out_CO(currStage) = Elec_COEF * Central_Neutral_Out_Energy(currStage)
            Central_Neutral_Out_VOC(currStage) = Elec_VOCEF * Central_Neutral_Out_Energy(currStage)
            Central_Neutral_Out_NOx(currStage) = Elec_NOxEF * Central_Neutral_Out_Energy(currStage)
        Next currStage

        '***Hot Central TAXI-OUT
        For currStage = 1 To 5
            ' Hot gate out adds cooling power to ground power.
            Central_Hot_Out_Energy(currStage) = (Central_GrndPower(currStage) + Central_CoolingPower(currStage)) * GateOut(currStage) / 60
            Central_Hot_Out_CO2(currStage) = Elec_CO2EF * Central_Hot_Out_Energy(currStage)
            Central_Hot_Out_CO(currStage) = Elec_COEF * Central_Hot_Out_Energy(currStage)
            Central_Hot_Out_VOC(currStage) = Elec_VOCEF * Central_Hot_Out_Energy(currStage)
            Central_Hot_Out_NOx(currStage) = Elec_NOxEF * Central_Hot_Out_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Central MainEngineStartEmiss
        'Central energy reg (kW)= grnd power (kW) + heating (kW)
        For currStage = 1 To 5
            ' Cold main start uses ground plus heating power for MainEngineStart minutes.
            Central_Cold_MainStart_Energy(currStage) = (Central_GrndPower(currStage) + Central_HeatingPower(currStage)) * MainEngineStart(currStage) / 60
            'calculate emissions for Central energy consumption
            Central_Cold_MainStart_CO2(currStage) = Elec_CO2EF * Central_Cold_MainStart_Energy(currStage)
            Central_Cold_MainStart_CO(currStage) = Elec_COEF * Central_Cold_MainStart_Energy(currStage)
            Central_Cold_MainStart_VOC(currStage) = Elec_VOCEF * Central_Cold_MainStart_Energy(currStage)
            Central_Cold_MainStart_NOx(currStage) = Elec_NOxEF * Central_Cold_MainStart_Energy(currStage)
        Next currStage

        '***Neutral Central MainEngineStartEmiss
        For currStage = 1 To 5
            ' Neutral main start uses ground power alone.
            Central_Neutral_MainStart_Energy(currStage) = Central_GrndPower(currStage) * MainEngineStart(currStage) / 60
            Central_Neutral_MainStart_CO2(currStage) = Elec_CO2EF * Central_Neutral_MainStart_Energy(currStage)
            Central_Neutral_MainStart_CO(currStage) = Elec_COEF * Central_Neutral_MainStart_Energy(currStage)
            Central_Neutral_MainStart_VOC(currStage) = Elec_VOCEF * Central_Neutral_MainStart_Energy(currStage)
            Central_Neutral_MainStart_NOx(currStage) = Elec_NOxEF * Central_Neutral_MainStart_Energy(currStage)
        Next currStage

        '***Hot Central MainEngineStartEmiss
        For currStage = 1 To 5
            ' Hot main start adds cooling power to ground power.
            Central_Hot_MainStart_Energy(currStage) = (Central_GrndPower(currStage) + Central_CoolingPower(currStage)) * MainEngineStart(currStage) / 60
            Central_Hot_MainStart_CO2(currStage) = Elec_CO2EF * Central_Hot_MainStart_Energy(currStage)
            Central_Hot_MainStart_CO(currStage) = Elec_COEF * Central_Hot_MainStart_Energy(currStage)
            Central_Hot_MainStart_VOC(currStage) = Elec_VOCEF * Central_Hot_MainStart_Energy(currStage)
            Central_Hot_MainStart_NOx(currStage) = Elec_NOxEF * Central_Hot_MainStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Central TAXI-IN
        'Central energy reg (kW)= grnd power (kW) + heating (kW)
        For currStage = 1 To 5
            ' Cold gate in uses ground plus heating power for GateIn minutes.
            Central_Cold_In_Energy(currStage) = (Central_GrndPower(currStage) + Central_HeatingPower(currStage)) * GateIn(currStage) / 60
            'calculate emissions for Central energy consumption
            Central_Cold_In_CO2(currStage) = Elec_CO2EF * Central_Cold_In_Energy(currStage)
            Central_Cold_In_CO(currStage) = Elec_COEF * Central_Cold_In_Energy(currStage)
            Central_Cold_In_VOC(currStage) = Elec_VOCEF * Central_Cold_In_Energy(currStage)
            Central_Cold_In_NOx(currStage) = Elec_NOxEF * Central_Cold_In_Energy(currStage)
        Next currStage

        '***Neutral Central TAXI-IN
        For currStage = 1 To 5
            ' Neutral gate in uses ground power alone.
            Central_Neutral_In_Energy(currStage) = Central_GrndPower(currStage) * GateIn(currStage) / 60
            Central_Neutral_In_CO2(currStage) = Elec_CO2EF * Central_Neutral_In_Energy(currStage)
            Central_Neutral_In_CO(currStage) = Elec_COEF * Central_Neutral_In_Energy(currStage)
            Central_Neutral_In_VOC(currStage) = Elec_VOCEF * Central_Neutral_In_Energy(currStage)
            Central_Neutral_In_NOx(currStage) = Elec_NOxEF * Central_Neutral_In_Energy(currStage)
        Next currStage

        '***Hot Central TAXI-IN
        For currStage = 1 To 5
            ' Hot gate in adds cooling power to ground power.
            Central_Hot_In_Energy(currStage) = (Central_GrndPower(currStage) + Central_CoolingPower(currStage)) * GateIn(currStage) / 60
            Central_Hot_In_CO2(currStage) = Elec_CO2EF * Central_Hot_In_Energy(currStage)
            Central_Hot_In_CO(currStage) = Elec_COEF * Central_Hot_In_Energy(currStage)
            Central_Hot_In_VOC(currStage) = Elec_VOCEF * Central_Hot_In_Energy(currStage)
            Central_Hot_In_NOx(currStage) = Elec_NOxEF * Central_Hot_In_Energy(currStage)
        Next currStage

        '***Cold Central subtotal energy in kwh + EIs in lb
        For currStage = 1 To 5
            ' Cold subtotal adds gate out and gate in for energy and each pollutant, the same
            ' pairing CalcPOUEmiss uses.
            Central_Cold_Energy(currStage) = Central_Cold_Out_Energy(currStage) + Central_Cold_In_Energy(currStage)
            Central_Cold_CO2(currStage) = Central_Cold_Out_CO2(currStage) + Central_Cold_In_CO2(currStage)
            Central_Cold_CO(currStage) = Central_Cold_Out_CO(currStage) + Central_Cold_In_CO(currStage)
            Central_Cold_VOC(currStage) = Central_Cold_Out_VOC(currStage) + Central_Cold_In_VOC(currStage)
            Central_Cold_NOx(currStage) = Central_Cold_Out_NOx(currStage) + Central_Cold_In_NOx(currStage)
        Next currStage

        '***Neutral Central subtotal energy in kwh + EIs in lb
        For currStage = 1 To 5
            ' Neutral subtotal is built from the neutral gate-out and gate-in arrays.
            Central_Neutral_Energy(currStage) = Central_Neutral_Out_Energy(currStage) + Central_Neutral_In_Energy(currStage)
            Central_Neutral_CO2(currStage) = Central_Neutral_Out_CO2(currStage) + Central_Neutral_In_CO2(currStage)
            Central_Neutral_CO(currStage) = Central_Neutral_Out_CO(currStage) + Central_Neutral_In_CO(currStage)
            Central_Neutral_VOC(currStage) = Central_Neutral_Out_VOC(currStage) + Central_Neutral_In_VOC(currStage)
            Central_Neutral_NOx(currStage) = Central_Neutral_Out_NOx(currStage) + Central_Neutral_In_NOx(currStage)
        Next currStage

        '***Hot Central subtotal energy in kwh + EIs in lb
        For currStage = 1 To 5
            ' Hot subtotal is built from the hot gate-out and gate-in arrays.
            Central_Hot_Energy(currStage) = Central_Hot_Out_Energy(currStage) + Central_Hot_In_Energy(currStage)
            Central_Hot_CO2(currStage) = Central_Hot_Out_CO2(currStage) + Central_Hot_In_CO2(currStage)
            Central_Hot_CO(currStage) = Central_Hot_Out_CO(currStage) + Central_Hot_In_CO(currStage)
            Central_Hot_VOC(currStage) = Central_Hot_Out_VOC(currStage) + Central_Hot_In_VOC(currStage)
            Central_Hot_NOx(currStage) = Central_Hot_Out_NOx(currStage) + Central_Hot_In_NOx(currStage)
        Next currStage

        '***Create total fields for Cold, Neutral, and Hot per stage for Central in energy in kwh + pollutants in lb
        '********************************************************************************
        For currStage = 1 To 5
            ' Weighted by ColdPercent, NeutralPercent and HotPercent divided by 100. With 0/100/0
            ' the result equals the neutral subtotal exactly.
            Central_Sum_Energy(currStage) = Central_Cold_Energy(currStage) * ColdPercent / 100 + Central_Neutral_Energy(currStage) * NeutralPercent / 100 + Central_Hot_Energy(currStage) * HotPercent / 100
            Central_Sum_CO2(currStage) = Central_Cold_CO2(currStage) * ColdPercent / 100 + Central_Neutral_CO2(currStage) * NeutralPercent / 100 + Central_Hot_CO2(currStage) * HotPercent / 100
            Central_Sum_CO(currStage) = Central_Cold_CO(currStage) * ColdPercent / 100 + Central_Neutral_CO(currStage) * NeutralPercent / 100 + Central_Hot_CO(currStage) * HotPercent / 100
            Central_Sum_VOC(currStage) = Central_Cold_VOC(currStage) * ColdPercent / 100 + Central_Neutral_VOC(currStage) * NeutralPercent / 100 + Central_Hot_VOC(currStage) * HotPercent / 100
            Central_Sum_NOx(currStage) = Central_Cold_NOx(currStage) * ColdPercent / 100 + Central_Neutral_NOx(currStage) * NeutralPercent / 100 + Central_Hot_NOx(currStage) * HotPercent / 100
        Next currStage

        '*** produce subtotals by stage- include # of LTO cycles ********
        For currStage = 1 To 5
            ' kWh times 0.001 gives MWh for CalcCentralCosts. CO2 takes the extra factor of 1000
            ' (0.000001), like the other routines.
            Central_Final_Energy(currStage) = Central_Sum_Energy(currStage) * NumLTOs(currStage) * 0.001
            Central_Final_CO2(currStage) = Central_Sum_CO2(currStage) * NumLTOs(currStage) * 0.000001
            Central_Final_CO(currStage) = Central_Sum_CO(currStage) * NumLTOs(currStage) * 0.001
            Central_Final_VOC(currStage) = Central_Sum_VOC(currStage) * NumLTOs(currStage) * 0.001
            Central_Final_NOx(currStage) = Central_Sum_NOx(currStage) * NumLTOs(currStage) * 0.001
        Next currStage

        ' Reset the module-level totals before summing, so reruns start from zero.
        Central_Total_Energy = 0
        Central_Total_CO2 = 0
        Central_Total_CO = 0
        Central_Total_VOC = 0
        Central_Total_NOx = 0

        '***final TotalSums for central across all stages
        For currStage = 1 To 5
            ' Sum the five stage finals into the central totals.
            Central_Total_Energy = Central_Total_Energy + Central_Final_Energy(currStage)
            Central_Total_CO2 = Central_Total_CO2 + Central_Final_CO2(currStage)
            Central_Total_CO = Central_Total_CO + Central_Final_CO(currStage)
            Central_Total_VOC = Central_Total_VOC + Central_Final_VOC(currStage)
            Central_Total_NOx = Central_Total_NOx + Central_Final_NOx(currStage)
        Next
    End Sub

    ''' <summary>
    ''' Computes the electrical side of the central boiler system with the same segment, climate,
    ''' weighting and LTO steps as CalcCentralEmiss, but reads the CentralBoiler_ ground, heating
    ''' and cooling power arrays. Emissions use the Elec_ factors. The gas-fired part is computed
    ''' separately by CalcBoilerEmiss from CentralBoiler_BoilerHeatingPower with the NatGas_
    ''' factors.
    ''' </summary>
    Sub CalcCentralBoilerEmiss()
        'run through fn for 5 stages
        Dim currStage As Single
        ' Cold start: ground plus heating power times APUStart minutes over 60 gives kWh.
        For currStage = 1 To 5
            '**************************************************************************************************
            'Cold Central Boiler START
            'Central Boiler energy reg (kW)= grnd power (kW) + heating (kW)
            CentralBoiler_Cold_APUStart_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_HeatingPower(currStage)) * APUStart(currStage) / 60
            'calculate emissions for Central Boiler energy consumption
            CentralBoiler_Cold_APUStart_CO2(currStage) = Elec_CO2EF * CentralBoiler_Cold_APUStart_Energy(currStage)
            ' Pollutants multiply the energy just assigned, so the energy line has to stay first.
            CentralBoiler_Cold_APUStart_CO(currStage) = Elec_COEF * CentralBoiler_Cold_APUStart_Energy(currStage)
            CentralBoiler_Cold_APUStart_VOC(currStage) = Elec_VOCEF * CentralBoiler_Cold_APUStart_Energy(currStage)
            CentralBoiler_Cold_APUStart_NOx(currStage) = Elec_NOxEF * CentralBoiler_Cold_APUStart_Energy(currStage)
        Next currStage

        '***START Neutral Central Boiler
        For currStage = 1 To 5
            ' Neutral start uses ground power only.
            CentralBoiler_Neutral_APUStart_Energy(currStage) = CentralBoiler_GrndPower(currStage) * APUStart(currStage) / 60
            CentralBoiler_Neutral_APUStart_CO2(currStage) = Elec_CO2EF * CentralBoiler_Neutral_APUStart_Energy(currStage)
            CentralBoiler_Neutral_APUStart_CO(currStage) = Elec_COEF * CentralBoiler_Neutral_APUStart_Energy(currStage)
            CentralBoiler_Neutral_APUStart_VOC(currStage) = Elec_VOCEF * CentralBoiler_Neutral_APUStart_Energy(currStage)
            CentralBoiler_Neutral_APUStart_NOx(currStage) = Elec_NOxEF * CentralBoiler_Neutral_APUStart_Energy(currStage)
        Next currStage

        '***START Hot Central Boiler Start-up
        For currStage = 1 To 5
            ' Hot start adds cooling power to ground power.
            CentralBoiler_Hot_APUStart_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_CoolingPower(currStage)) * APUStart(currStage) / 60
            CentralBoiler_Hot_APUStart_CO2(currStage) = Elec_CO2EF * CentralBoiler_Hot_APUStart_Energy(currStage)
            CentralBoiler_Hot_APUStart_CO(currStage) = Elec_COEF * CentralBoiler_Hot_APUStart_Energy(currStage)
            CentralBoiler_Hot_APUStart_VOC(currStage) = Elec_VOCEF * CentralBoiler_Hot_APUStart_Energy(currStage)
            CentralBoiler_Hot_APUStart_NOx(currStage) = Elec_NOxEF * CentralBoiler_Hot_APUStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Central Boiler TAXI-OUT
        'Central Boiler energy reg (kW)= grnd power (kW) + heating (kW)
        For currStage = 1 To 5
            ' Cold gate out uses ground plus heating power for GateOut minutes.
            CentralBoiler_Cold_Out_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_HeatingPower(currStage)) * GateOut(currStage) / 60
            'calculate emissions for Central Boiler energy consmptn
            CentralBoiler_Cold_Out_CO2(currStage) = Elec_CO2EF * CentralBoiler_Cold_Out_Energy(currStage)
            CentralBoiler_Cold_Out_CO(currStage) = Elec_COEF * CentralBoiler_Cold_Out_Energy(currStage)
            CentralBoiler_Cold_Out_VOC(currStage) = Elec_VOCEF * CentralBoiler_Cold_Out_Energy(currStage)
            CentralBoiler_Cold_Out_NOx(currStage) = Elec_NOxEF * CentralBoiler_Cold_Out_Energy(currStage)
        Next currStage

        '***Neutral Central Boiler TAXI-OUT
        For currStage = 1 To 5
            ' Neutral gate out uses ground power alone.
            CentralBoiler_Neutral_Out_Energy(currStage) = CentralBoiler_GrndPower(currStage) * GateOut(currStage) / 60
            CentralBoiler_Neutral_Out_CO2(currStage) = Elec_CO2EF * CentralBoiler_Neutral_Out_Energy(currStage)
            CentralBoiler_Neutral_Out_CO(currStage) = Elec_COEF * CentralBoiler_Neutral_Out_Energy(currStage)
            CentralBoiler_Neutral_Out_VOC(currStage) = Elec_VOCEF * CentralBoiler_Neutral_Out_Energy(currStage)
            CentralBoiler_Neutral_Out_NOx(currStage) = Elec_NOxEF * CentralBoiler_Neutral_Out_Energy(currStage)
        Next currStage

        '***Hot Central Boiler TAXI-OUT
        For currStage = 1 To 5
            ' Hot gate out adds cooling power to ground power.
            CentralBoiler_Hot_Out_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_CoolingPower(currStage)) * GateOut(currStage) / 60
            CentralBoiler_Hot_Out_CO2(currStage) = Elec_CO2EF * CentralBoiler_Hot_Out_Energy(currStage)
            CentralBoiler_Hot_Out_CO(currStage) = Elec_COEF * CentralBoiler_Hot_Out_Energy(currStage)
            CentralBoiler_Hot_Out_VOC(currStage) = Elec_VOCEF * CentralBoiler_Hot_Out_Energy(currStage)
            CentralBoiler_Hot_Out_NOx(currStage) = Elec_NOxEF * CentralBoiler_Hot_Out_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Central Boiler MainEngineStartEmiss
        'Central Boiler energy reg (kW)= grnd power (kW) + heating (kW)
        For currStage = 1 To 5
            ' Cold main start uses ground plus heating power for MainEngineStart minutes.
            CentralBoiler_Cold_MainStart_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_HeatingPower(currStage)) * MainEngineStart(currStage) / 60
            'calculate emissions for Central Boiler energy consumption
            CentralBoiler_Cold_MainStart_CO2(currStage) = Elec_CO2EF * CentralBoiler_Cold_MainStart_Energy(currStage)
            CentralBoiler_Cold_MainStart_CO(currStage) = Elec_COEF * CentralBoiler_Cold_MainStart_Energy(currStage)
            CentralBoiler_Cold_MainStart_VOC(currStage) = Elec_VOCEF * CentralBoiler_Cold_MainStart_Energy(currStage)
            CentralBoiler_Cold_MainStart_NOx(currStage) = Elec_NOxEF * CentralBoiler_Cold_MainStart_Energy(currStage)
        Next currStage

        '***Neutral Central Boiler MainEngineStartEmiss
        For currStage = 1 To 5
            ' Neutral main start uses ground power alone.
            CentralBoiler_Neutral_MainStart_Energy(currStage) = CentralBoiler_GrndPower(currStage) * MainEngineStart(currStage) / 60
            CentralBoiler_Neutral_MainStart_CO2(currStage) = Elec_CO2EF * CentralBoiler_Neutral_MainStart_Energy(currStage)
            CentralBoiler_Neutral_MainStart_CO(currStage) = Elec_COEF * CentralBoiler_Neutral_MainStart_Energy(currStage)
            CentralBoiler_Neutral_MainStart_VOC(currStage) = Elec_VOCEF * CentralBoiler_Neutral_MainStart_Energy(currStage)
            CentralBoiler_Neutral_MainStart_NOx(currStage) = Elec_NOxEF * CentralBoiler_Neutral_MainStart_Energy(currStage)
        Next currStage

        '***Hot Central Boiler MainEngineStartEmiss
        For currStage = 1 To 5
            ' Hot main start adds cooling power to ground power.
            CentralBoiler_Hot_MainStart_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_CoolingPower(currStage)) * MainEngineStart(currStage) / 60
            CentralBoiler_Hot_MainStart_CO2(currStage) = Elec_CO2EF * CentralBoiler_Hot_MainStart_Energy(currStage)
            CentralBoiler_Hot_MainStart_CO(currStage) = Elec_COEF * CentralBoiler_Hot_MainStart_Energy(currStage)
            CentralBoiler_Hot_MainStart_VOC(currStage) = Elec_VOCEF * CentralBoiler_Hot_MainStart_Energy(currStage)
            CentralBoiler_Hot_MainStart_NOx(currStage) = Elec_NOxEF * CentralBoiler_Hot_MainStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Central Boiler TAXI-IN
        'Central Boiler energy reg (kW)= grnd power (kW) + heating (kW)
        For currStage = 1 To 5
            ' Cold gate in uses ground plus heating power for GateIn minutes.
            CentralBoiler_Cold_In_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_HeatingPower(currStage)) * GateIn(currStage) / 60
            'calculate emissions for Central Boiler energy consumption
            CentralBoiler_Cold_In_CO2(currStage) = Elec_CO2EF * CentralBoiler_Cold_In_Energy(currStage)
            CentralBoiler_Cold_In_CO(currStage) = Elec_COEF * CentralBoiler_Cold_In_Energy(currStage)
            CentralBoiler_Cold_In_VOC(currStage) = Elec_VOCEF * CentralBoiler_Cold_In_Energy(currStage)
            CentralBoiler_Cold_In_NOx(currStage) = Elec_NOxEF * CentralBoiler_Cold_In_Energy(currStage)
        Next currStage

        '***Neutral Central Boiler TAXI-IN
        For currStage = 1 To 5
            ' Neutral gate in uses ground power alone.
            CentralBoiler_Neutral_In_Energy(currStage) = CentralBoiler_GrndPower(currStage) * GateIn(currStage) / 60
            CentralBoiler_Neutral_In_CO2(currStage) = Elec_CO2EF * CentralBoiler_Neutral_In_Energy(currStage)
            CentralBoiler_Neutral_In_CO(currStage) = Elec_COEF * CentralBoiler_Neutral_In_Energy(currStage)
            CentralBoiler_Neutral_In_VOC(currStage) = Elec_VOCEF * CentralBoiler_Neutral_In_Energy(currStage)
            CentralBoiler_Neutral_In_NOx(currStage) = Elec_NOxEF * CentralBoiler_Neutral_In_Energy(currStage)
        Next currStage

        '***Hot Central Boiler TAXI-IN
        For currStage = 1 To 5
            ' Hot gate in adds cooling power to ground power.
            CentralBoiler_Hot_In_Energy(currStage) = (CentralBoiler_GrndPower(currStage) + CentralBoiler_CoolingPower(currStage)) * GateIn(currStage) / 60
            CentralBoiler_Hot_In_CO2(currStage) = Elec_CO2EF * CentralBoiler_Hot_In_Energy(currStage)
            CentralBoiler_Hot_In_CO(currStage) = Elec_COEF * CentralBoiler_Hot_In_Energy(currStage)
            CentralBoiler_Hot_In_VOC(currStage) = Elec_VOCEF * CentralBoiler_Hot_In_Energy(currStage)
            CentralBoiler_Hot_In_NOx(currStage) = Elec_NOxEF * CentralBoiler_Hot_In_Energy(currStage)
        Next currStage

        '***Cold Central Boiler subtotal energy in kwh + EIs in lb
        For currStage = 1 To 5
            ' The cold subtotal pairs gate out with gate in, as in the central and POU routines.
            CentralBoiler_Cold_Energy(currStage) = CentralBoiler_Cold_Out_Energy(currStage) + CentralBoiler_Cold_In_Energy(currStage)
            CentralBoiler_Cold_CO2(currStage) = CentralBoiler_Cold_Out_CO2(currStage) + CentralBoiler_Cold_In_CO2(currStage)
            CentralBoiler_Cold_CO(currStage) = CentralBoiler_Cold_Out_CO(currStage) + CentralBoiler_Cold_In_CO(currStage)
            CentralBoiler_Cold_VOC(currStage) = CentralBoiler_Cold_Out_VOC(currStage) + CentralBoiler_Cold_In_VOC(currStage)
            CentralBoiler_Cold_NOx(currStage) = CentralBoiler_Cold_Out_NOx(currStage) + CentralBoiler_Cold_In_NOx(currStage)
        Next currStage

        '***Neutral Central Boiler subtotal energy in kwh + EIs in lb
        For currStage = 1 To 5
            ' Neutral subtotal uses the same pairing.
            CentralBoiler_Neutral_Energy(currStage) = CentralBoiler_Neutral_Out_Energy(currStage) + CentralBoiler_Neutral_In_Energy(currStage)
            CentralBoiler_Neutral_CO2(currStage) = CentralBoiler_Neutral_Out_CO2(currStage) + CentralBoiler_Neutral_In_CO2(currStage)
            CentralBoiler_Neutral_CO(currStage) = CentralBoiler_Neutral_Out_CO(currStage) + CentralBoiler_Neutral_In_CO(currStage)
            CentralBoiler_Neutral_VOC(currStage) = CentralBoiler_Neutral_Out_VOC(currStage) + CentralBoiler_Neutral_In_VOC(currStage)
            CentralBoiler_Neutral_NOx(currStage) = CentralBoiler_Neutral_Out_NOx(currStage) + CentralBoiler_Neutral_In_NOx(currStage)
        Next currStage

        '***Hot Central Boiler subtotal energy in kwh + EIs in lb
        For currStage = 1 To 5
            ' Hot subtotal uses the same pairing.
            CentralBoiler_Hot_Energy(currStage) = CentralBoiler_Hot_Out_Energy(currStage) + CentralBoiler_Hot_In_Energy(currStage)
            CentralBoiler_Hot_CO2(currStage) = CentralBoiler_Hot_Out_CO2(currStage) + CentralBoiler_Hot_In_CO2(currStage)
            CentralBoiler_Hot_CO(currStage) = CentralBoiler_Hot_Out_CO(currStage) + CentralBoiler_Hot_In_CO(currStage)
            CentralBoiler_Hot_VOC(currStage) = CentralBoiler_Hot_Out_VOC(currStage) + CentralBoiler_Hot_In_VOC(currStage)
            CentralBoiler_Hot_NOx(currStage) = CentralBoiler_Hot_Out_NOx(currStage) + CentralBoiler_Hot_In_NOx(currStage)
        Next currStage

        '***Create total fields for Cold, Neutral, and Hot per stage for Central Boiler in energy in kwh + pollutants in lb
        '********************************************************************************
        For currStage = 1 To 5
            ' Climate weighting uses the same percentages as every other routine, so all equipment
            ' types share one climate mix.
            CentralBoiler_Sum_Energy(currStage) = CentralBoiler_Cold_Energy(currStage) * ColdPercent / 100 + CentralBoiler_Neutral_Energy(currStage) * NeutralPercent / 100 + CentralBoiler_Hot_Energy(currStage) * HotPercent / 100
            CentralBoiler_Sum_CO2(currStage) = CentralBoiler_Cold_CO2(currStage) * ColdPercent / 100 + CentralBoiler_Neutral_CO2(currStage) * NeutralPercent / 100 + CentralBoiler_Hot_CO2(currStage) * HotPercent / 100
            CentralBoiler_Sum_CO(currStage) = CentralBoiler_Cold_CO(currStage) * ColdPercent / 100 + CentralBoiler_Neutral_CO(currStage) * NeutralPercent / 100 + CentralBoiler_Hot_CO(currStage) * HotPercent / 100
            CentralBoiler_Sum_VOC(currStage) = CentralBoiler_Cold_VOC(currStage) * ColdPercent / 100 + CentralBoiler_Neutral_VOC(currStage) * NeutralPercent / 100 + CentralBoiler_Hot_VOC(currStage) * HotPercent / 100
            CentralBoiler_Sum_NOx(currStage) = CentralBoiler_Cold_NOx(currStage) * ColdPercent / 100 + CentralBoiler_Neutral_NOx(currStage) * NeutralPercent / 100 + CentralBoiler_Hot_NOx(currStage) * HotPercent / 100
        Next currStage

        '*** produce subtotals by stage- include # of LTO cycles ********
        For currStage = 1 To 5
            ' Energy times 0.001 yields MWh, which CalcCentralBoilerCosts multiplies back by 1000
            ' before applying Op_Elec.
            CentralBoiler_Final_Energy(currStage) = CentralBoiler_Sum_Energy(currStage) * NumLTOs(currStage) * 0.001
            CentralBoiler_Final_CO2(currStage) = CentralBoiler_Sum_CO2(currStage) * NumLTOs(currStage) * 0.000001
            CentralBoiler_Final_CO(currStage) = CentralBoiler_Sum_CO(currStage) * NumLTOs(currStage) * 0.001
            CentralBoiler_Final_VOC(currStage) = CentralBoiler_Sum_VOC(currStage) * NumLTOs(currStage) * 0.001
            CentralBoiler_Final_NOx(currStage) = CentralBoiler_Sum_NOx(currStage) * NumLTOs(currStage) * 0.001
        Next currStage

        '***final TotalSums for central across all stages
        CentralBoiler_Total_Energy = 0
        ' Reset the totals so reruns do not add to earlier results.
        CentralBoiler_Total_CO2 = 0
        CentralBoiler_Total_CO = 0
        CentralBoiler_Total_VOC = 0
        CentralBoiler_Total_NOx = 0
        For currStage = 1 To 5
            ' Add each stage's final value into the central-boiler totals.
            CentralBoiler_Total_Energy = CentralBoiler_Total_Energy + CentralBoiler_Final_Energy(currStage)
            CentralBoiler_Total_CO2 = CentralBoiler_Total_CO2 + CentralBoiler_Final_CO2(currStage)
            CentralBoiler_Total_CO = CentralBoiler_Total_CO + CentralBoiler_Final_CO(currStage)
            CentralBoiler_Total_VOC = CentralBoiler_Total_VOC + CentralBoiler_Final_VOC(currStage)
            CentralBoiler_Total_NOx = CentralBoiler_Total_NOx + CentralBoiler_Final_NOx(currStage)
        Next
    End Sub
    ''' <summary>
    ''' Computes natural-gas boiler energy and emissions. Only the cold case is built per segment.
    ''' Energy is CentralBoiler_BoilerHeatingPower times 1000 times minutes over 60, and each
    ''' pollutant is a NatGas_ factor times that energy. The per-stage sum weights only the cold
    ''' subtotal by ColdPercent, so neutral and hot conditions add nothing to the boiler totals.
    ''' Final energy uses 0.000001 instead of the 0.001 the electric routines use.
    ''' </summary>
    Sub CalcBoilerEmiss()
        'run through fn for 5 stages
        Dim currStage As Single
        ' Example: heating power 50 for APUStart 3 minutes gives 50 * 1000 * 3 / 60 = 2500 energy
        ' units. CO2 is NatGas_CO2EF * 2500.
        For currStage = 1 To 5
            '**************************************************************************************************
            'Cold Boiler START
            Boiler_Cold_APUStart_Energy(currStage) = CentralBoiler_BoilerHeatingPower(currStage) * 1000 * APUStart(currStage) / 60
            'calculate emissions for Boiler energy consumption
            Boiler_Cold_APUStart_CO2(currStage) = NatGas_CO2EF * Boiler_Cold_APUStart_Energy(currStage)
            ' These use NatGas_ factors, not the Elec_ factors the electric routines apply.
            Boiler_Cold_APUStart_CO(currStage) = NatGas_COEF * Boiler_Cold_APUStart_Energy(currStage)
            Boiler_Cold_APUStart_VOC(currStage) = NatGas_VOCEF * Boiler_Cold_APUStart_Energy(currStage)
            Boiler_Cold_APUStart_NOx(currStage) = NatGas_NOxEF * Boiler_Cold_APUStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Boiler TAXI-OUT
        For currStage = 1 To 5
            ' Cold gate out: 50 * 1000 * 10 / 60 is about 8333.3 for a 10-minute GateOut.
            Boiler_Cold_Out_Energy(currStage) = CentralBoiler_BoilerHeatingPower(currStage) * 1000 * GateOut(currStage) / 60
            'calculate emissions for Boiler energy consmptn
            Boiler_Cold_Out_CO2(currStage) = NatGas_CO2EF * Boiler_Cold_Out_Energy(currStage)
            Boiler_Cold_Out_CO(currStage) = NatGas_COEF * Boiler_Cold_Out_Energy(currStage)
            Boiler_Cold_Out_VOC(currStage) = NatGas_VOCEF * Boiler_Cold_Out_Energy(currStage)
            Boiler_Cold_Out_NOx(currStage) = NatGas_NOxEF * Boiler_Cold_Out_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Boiler MainEngineStartEmiss
        For currStage = 1 To 5
            ' Cold main start uses the same heating power with the MainEngineStart duration.
            Boiler_Cold_MainStart_Energy(currStage) = CentralBoiler_BoilerHeatingPower(currStage) * 1000 * MainEngineStart(currStage) / 60
            'calculate emissions for Boiler energy consumption
            Boiler_Cold_MainStart_CO2(currStage) = NatGas_CO2EF * Boiler_Cold_MainStart_Energy(currStage)
            Boiler_Cold_MainStart_CO(currStage) = NatGas_COEF * Boiler_Cold_MainStart_Energy(currStage)
            Boiler_Cold_MainStart_VOC(currStage) = NatGas_VOCEF * Boiler_Cold_MainStart_Energy(currStage)
            Boiler_Cold_MainStart_NOx(currStage) = NatGas_NOxEF * Boiler_Cold_MainStart_Energy(currStage)
        Next currStage

        '**************************************************************************************************
        '***Cold Boiler TAXI-IN
        For currStage = 1 To 5
            ' Cold gate in uses the same heating power with the GateIn duration.
            Boiler_Cold_In_Energy(currStage) = CentralBoiler_BoilerHeatingPower(currStage) * 1000 * GateIn(currStage) / 60
            'calculate emissions for Boiler energy consumption
            Boiler_Cold_In_CO2(currStage) = NatGas_CO2EF * Boiler_Cold_In_Energy(currStage)
            Boiler_Cold_In_CO(currStage) = NatGas_COEF * Boiler_Cold_In_Energy(currStage)
            Boiler_Cold_In_VOC(currStage) = NatGas_VOCEF * Boiler_Cold_In_Energy(currStage)
            Boiler_Cold_In_NOx(currStage) = NatGas_NOxEF * Boiler_Cold_In_Energy(currStage)
        Next currStage

        '***Cold Boiler subtotal energy + EIs in lb
        For currStage = 1 To 5
            ' Cold subtotal adds gate out and gate in. With 8333.3 and 6250, Boiler_Cold_Energy is
            ' about 14583.3.
            Boiler_Cold_Energy(currStage) = Boiler_Cold_Out_Energy(currStage) + Boiler_Cold_In_Energy(currStage)
            Boiler_Cold_CO2(currStage) = Boiler_Cold_Out_CO2(currStage) + Boiler_Cold_In_CO2(currStage)
            Boiler_Cold_CO(currStage) = Boiler_Cold_Out_CO(currStage) + Boiler_Cold_In_CO(currStage)
            Boiler_Cold_VOC(currStage) = Boiler_Cold_Out_VOC(currStage) + Boiler_Cold_In_VOC(currStage)
            Boiler_Cold_NOx(currStage) = Boiler_Cold_Out_NOx(currStage) + Boiler_Cold_In_NOx(currStage)
        Next currStage

        '***Neutral Boiler subtotal energy + EIs in lb
        For currStage = 1 To 5
            Boiler_Neutral_Energy(currStage) = Boiler_Neutral_Out_Energy(currStage) + Boiler_Neutral_In_Energy(currStage)
            Boiler_Neutral_CO2(currStage) = Boiler_Neutral_Out_CO2(currStage) + Boiler_Neutral_In_CO2(currStage)
            Boiler_Neutral_CO(currStage) = Boiler_Neutral_Out_CO(currStage) + Boiler_Neutral_In_CO(currStage)
            Boiler_Neutral_VOC(currStage) = Boiler_Neutral_Out_VOC(currStage) + Boiler_Neutral_In_VOC(currStage)
            Boiler_Neutral_NOx(currStage) = Boiler_Neutral_Out_NOx(currStage) + Boiler_Neutral_In_NOx(currStage)
        Next currStage

        '***Hot Boiler subtotal energy + EIs in lb
        For currStage = 1 To 5
            Boiler_Hot_Energy(currStage) = Boiler_Hot_Out_Energy(currStage) + Boiler_Hot_In_Energy(currStage)
            Boiler_Hot_CO2(currStage) = Boiler_Hot_Out_CO2(currStage) + Boiler_Hot_In_CO2(currStage)
            Boiler_Hot_CO(currStage) = Boiler_Hot_Out_CO(currStage) + Boiler_Hot_In_CO(currStage)
            Boiler_Hot_VOC(currStage) = Boiler_Hot_Out_VOC(currStage) + Boiler_Hot_In_VOC(currStage)
            Boiler_Hot_NOx(currStage) = Boiler_Hot_Out_NOx(currStage) + Boiler_Hot_In_NOx(currStage)
        Next currStage

        '***Create total fields per stage for Boiler (cold share only)
        '********************************************************************************
        For currStage = 1 To 5
            ' Only ColdPercent is applied. Example: 14583.3 with ColdPercent 30 gives 4375. At
            ' ColdPercent 0, every boiler sum is zero whatever the heating power.
            Boiler_Sum_Energy(currStage) = Boiler_Cold_Energy(currStage) * ColdPercent / 100
            Boiler_Sum_CO2(currStage) = Boiler_Cold_CO2(currStage) * ColdPercent / 100
            Boiler_Sum_CO(currStage) = Boiler_Cold_CO(currStage) * ColdPercent / 100
            Boiler_Sum_VOC(currStage) = Boiler_Cold_VOC(currStage) * ColdPercent / 100
            Boiler_Sum_NOx(currStage) = Boiler_Cold_NOx(currStage) * ColdPercent / 100
        Next currStage

        '*** produce subtotals by stage- include # of LTO cycles ********
        For currStage = 1 To 5
            ' Energy and CO2 are both scaled by 0.000001, the other pollutants by 0.001. Example:
            ' 4375 with 5000 LTOs gives 4375 * 5000 * 0.000001 = 21.875. CalcCentralBoilerCosts
            ' multiplies this directly by Op_NatGas, with no extra factor of 1000.
            Boiler_Final_Energy(currStage) = Boiler_Sum_Energy(currStage) * NumLTOs(currStage) * 0.000001
            Boiler_Final_CO2(currStage) = Boiler_Sum_CO2(currStage) * NumLTOs(currStage) * 0.000001
            Boiler_Final_CO(currStage) = Boiler_Sum_CO(currStage) * NumLTOs(currStage) * 0.001
            Boiler_Final_VOC(currStage) = Boiler_Sum_VOC(currStage) * NumLTOs(currStage) * 0.001
            Boiler_Final_NOx(currStage) = Boiler_Sum_NOx(currStage) * NumLTOs(currStage) * 0.001
        Next currStage

        ' Reset the totals so repeated runs do not accumulate.
        Boiler_Total_Energy = 0
        Boiler_Total_CO2 = 0
        Boiler_Total_CO = 0
        Boiler_Total_VOC = 0
        Boiler_Total_NOx = 0

        '***final TotalSums for Boiler across all stages
        For currStage = 1 To 5
            ' Sum the five cold-only stage finals.
            Boiler_Total_Energy = Boiler_Total_Energy + Boiler_Final_Energy(currStage)
            Boiler_Total_CO2 = Boiler_Total_CO2 + Boiler_Final_CO2(currStage)
            Boiler_Total_CO = Boiler_Total_CO + Boiler_Final_CO(currStage)
            Boiler_Total_VOC = Boiler_Total_VOC + Boiler_Final_VOC(currStage)
            Boiler_Total_NOx = Boiler_Total_NOx + Boiler_Final_NOx(currStage)
        Next
    End Sub
    ''' <summary>
    ''' Reads the final per-stage arrays written by CalculateEmissions, so it gives meaningful
    ''' results only after that has run. Each maintenance calculation rebuilds its own breakpoint
    ''' table and gate total, so the four cost routines do not depend on each other's order.
    ''' </summary>
    Sub CalculateCosts()
        CalcAPUCosts()
        CalcPouCosts()
        CalcCentralCosts()
        CalcCentralBoilerCosts()
    End Sub
    ''' <summary>
    ''' Fuel cost per stage: APU_Final_FB times 1000, times NumYears, times two fixed conversion
    ''' factors, times JetFuelCost. The 1000 reverses the 0.001 applied in CalcAPUEmiss. Only the
    ''' full APU fuel burn is costed here, not the APU subset.
    ''' </summary>
    Sub CalcAPUCosts()
        Dim stage As Integer
        'cost fuel burn CH25
        APU_Oper_Total = 0
        For stage = 1 To 5
            ' Example: APU_Final_FB 2, NumYears 10 and JetFuelCost 3 give 2 * 1000 * 10 *
            ' 1.2345679 * 0.2641722 * 3, about 19568.
            APU_Oper(stage) = APU_Final_FB(stage) * 1000 * NumYears * 1.2345679012345678 * 0.26417217685798894 * JetFuelCost
            ' Running total over the five stages, reset to 0 just above.
            APU_Oper_Total = APU_Oper_Total + APU_Oper(stage)
        Next stage
    End Sub
    ''' <summary>
    ''' Computes POU capital, operating and maintenance costs. Capital is per-gate equipment cost
    ''' times gates per stage. Operating cost is energy times electricity price times years.
    ''' Maintenance is a per-gate factor, looked up or linearly interpolated from Maint_POU by total
    ''' gate count, times gates and years.
    ''' </summary>
    Sub CalcPouCosts()
        Dim stage As Integer
        'Calculate Capital Costs
        POU_Cap_Total = 0
        For stage = 1 To 5
            ' Six per-gate capital inputs are added and multiplied by that stage's NumGates.
            ' Example: components summing to 150000 with 4 gates give 600000.
            POU_Cap(stage) = (Cap_POUPower_Equip(stage) + Cap_POUPower_Level1(stage) + Cap_POUPower_Level2(stage) + Cap_POUPCA_Equip(stage) + Cap_POUPCA_Level1(stage) + Cap_POUPCA_Level2(stage)) * NumGates(stage)
            POU_Cap_Total = POU_Cap_Total + POU_Cap(stage)
        Next
        'Operating Costs
        POU_Oper_Total = 0
        ' Example: POU_Final_Energy 156.625 MWh, Op_Elec 0.1 and NumYears 10 give 156.625 * 1000 *
        ' 0.1 * 10 = 156625.
        For stage = 1 To 5
            'sum of operating costs= energy in kwhyr* electricity cost per kw/hr
            'changed to 1000 because final totals are im MWH not kwh& $/kwh
            POU_Oper(stage) = POU_Final_Energy(stage) * 1000 * Op_Elec * NumYears
            POU_Oper_Total = POU_Oper_Total + POU_Oper(stage)
        Next
        'maintenance labor costs Focus tab Line 27
        Maint_Gates(1) = 8
        ' The breakpoint table is rewritten on every call. It must stay strictly increasing so the
        ' interpolation loop finds exactly one bracket and never divides by zero. Maint_POU
        ' indices 1 to 11 align with these breakpoints, and index 12 covers totals above the last
        ' one.
        Maint_Gates(2) = 16
        Maint_Gates(3) = 24    'Linear INTERPOLATOR
        Maint_Gates(4) = 30
        Maint_Gates(5) = 40
        Maint_Gates(6) = 50
        Maint_Gates(7) = 60
        Maint_Gates(8) = 70
        Maint_Gates(9) = 80
        Maint_Gates(10) = 90
        Maint_Gates(11) = 100
        ' The gate total sums NumGates over all five stages. The cost factor is chosen by this
        ' combined count, not per stage.
        NumGates_Total = 0
        For stage = 1 To 5
            NumGates_Total = NumGates_Total + NumGates(stage)
        Next stage
        'cost of maintenance in $/gate
        If NumGates_Total <= Maint_Gates(1) Then
            ' Totals at or below the first breakpoint (8) take the first table value flat, with no
            ' extrapolation downward. A total of 0 also lands here.
            POU_Maint_CostFactor = Maint_POU(1)
        End If
        If (NumGates_Total = Maint_Gates(11)) Then
            ' Exactly the last breakpoint (100) takes the eleventh table value.
            POU_Maint_CostFactor = Maint_POU(11)
        End If
        If NumGates_Total > Maint_Gates(11) Then
            ' Above 100, the separate twelfth entry is used as a flat rate.
            POU_Maint_CostFactor = Maint_POU(12)
        End If
        ' Strictly between the first and last breakpoints, the ten intervals are scanned. A total
        ' is either equal to an interior breakpoint or inside exactly one interval, so exactly one
        ' branch inside the loop assigns the factor.
        If NumGates_Total > Maint_Gates(1) And NumGates_Total < Maint_Gates(11) Then
            For stage = 1 To 10
                If NumGates_Total = Maint_Gates(stage) Then
                    ' Landing exactly on a breakpoint uses its table value directly. This also
                    ' avoids the interval test, which uses strict inequalities.
                    POU_Maint_CostFactor = Maint_POU(stage)
                End If
                ' Finds the interval whose endpoints strictly enclose the total; NG and CF hold
                ' its two breakpoints and table values.
                If (NumGates_Total > Maint_Gates(stage) And NumGates_Total < Maint_Gates(stage + 1)) Then
                    NG1 = Maint_Gates(stage)
                    NG2 = Maint_Gates(stage + 1)
                    CF1 = Maint_POU(stage)
                    CF2 = Maint_POU(stage + 1)
                    ' Linear interpolation between (NG1, CF1) and (NG2, CF2). Example: total 35
                    ' lies between 30 and 40. With CF1 500 and CF2 400: (500 - 400) * (35 - 40) /
                    ' (30 - 40) + 400 = 450.
                    POU_Maint_CostFactor = (CF1 - CF2) * (NumGates_Total - NG2) / (NG1 - NG2) + CF2
                End If
            Next
        End If

        ' Example: factor 450, 35 gates and 10 years give 157500.
        POU_Maint_Total = POU_Maint_CostFactor * NumGates_Total * NumYears
    End Sub
    ''' <summary>
    ''' Computes central capital, operating and maintenance costs the same way CalcPouCosts does.
    ''' The differences are that capital uses two per-gate inputs, operating cost uses
    ''' Central_Final_Energy, and maintenance reads the Maint_Central table.
    ''' </summary>
    Sub CalcCentralCosts()
        Dim stage As Integer
        'Calculate Capital Costs
        Central_Cap_Total = 0
        For stage = 1 To 5
            ' Capital per stage is the two per-gate inputs times NumGates. For example, 100000
            ' plus 30000 with 4 gates gives 520000.
            Central_Cap(stage) = (Cap_CentralPower_Equip(stage) + Cap_CentralPCA_Equip(stage)) * NumGates(stage)
            Central_Cap_Total = Central_Cap_Total + Central_Cap(stage)
        Next
        ' Reset the operating total before accumulating the five stages.
        Central_Oper_Total = 0  'Operating Costs
        ' The 1000 converts MWh back to kWh before applying Op_Elec; years multiply the annual
        ' figure.
        For stage = 1 To 5
            'sum of operating costs= energy in kwhyr* electricity cost per kw/hr
            'changed to 1000 because final totals are im MWH not kwh& $/kwh
            Central_Oper(stage) = Central_Final_Energy(stage) * 1000 * Op_Elec * NumYears
            Central_Oper_Total = Central_Oper_Total + Central_Oper(stage)
        Next
        'maintenance labor costs Focus tab Line 27
        Maint_Gates(1) = 8
        ' The same strictly increasing breakpoints as the POU routine, rebuilt here so this method
        ' does not rely on CalcPouCosts having run.
        Maint_Gates(2) = 16
        Maint_Gates(3) = 24    'Linear INTERPOLATOR
        Maint_Gates(4) = 30
        Maint_Gates(5) = 40
        Maint_Gates(6) = 50
        Maint_Gates(7) = 60
        Maint_Gates(8) = 70
        Maint_Gates(9) = 80
        Maint_Gates(10) = 90
        Maint_Gates(11) = 100
        ' Recompute the combined gate count from scratch for the same reason.
        NumGates_Total = 0
        For stage = 1 To 5
            NumGates_Total = NumGates_Total + NumGates(stage)
        Next stage

        'cost of maintenance in $/gate
        If NumGates_Total <= Maint_Gates(1) Then
            ' At or below 8 gates, the first Maint_Central value applies flat.
            Central_Maint_CostFactor = Maint_Central(1)
        End If
        ' Exactly 100 gates uses the eleventh table value.
        If (NumGates_Total = Maint_Gates(11)) Then
            Central_Maint_CostFactor = Maint_Central(11)
        End If

        ' Above 100, the twelfth value is a flat rate.
        If NumGates_Total > Maint_Gates(11) Then
            Central_Maint_CostFactor = Maint_Central(12)
        End If

        ' Interior totals are either matched to a breakpoint or interpolated within one interval,
        ' as in CalcPouCosts.
        If NumGates_Total > Maint_Gates(1) And
         NumGates_Total < Maint_Gates(11) Then
            For stage = 1 To 10
                ' An exact breakpoint match takes the table value directly.
                If NumGates_Total = Maint_Gates(stage) Then
                    Central_Maint_CostFactor = Maint_Central(stage)
                End If
                ' Strict bounds mean an exact breakpoint never enters the interpolation branch.
                If NumGates_Total > Maint_Gates(stage) And NumGates_Total < Maint_Gates(stage + 1) Then
                    NG1 = Maint_Gates(stage)
                    NG2 = Maint_Gates(stage + 1)
                    CF1 = Maint_Central(stage)
                    CF2 = Maint_Central(stage + 1)
                    ' With Maint_Central(6) 300 and (7) 260, a total of 55 gives (300 - 260) * (55
                    ' - 60) / (50 - 60) + 260 = 280.
                    Central_Maint_CostFactor = (CF1 - CF2) * (NumGates_Total - NG2) / (NG1 - NG2) + CF2
                End If
            Next
        End If
        ' Example: 280 * 55 gates * 10 years = 154000.
        Central_Maint_Total = Central_Maint_CostFactor * NumGates_Total * NumYears
    End Sub
    ''' <summary>
    ''' Computes central-boiler costs. Capital uses the same two per-gate inputs as
    ''' CalcCentralCosts. Electricity cost comes from CentralBoiler_Final_Energy. Gas cost comes
    ''' from Boiler_Final_Energy times Op_NatGas. Maintenance uses the Maint_Central table, so for
    ''' the same gates and years it equals Central_Maint_Total.
    ''' </summary>
    Sub CalcCentralBoilerCosts()
        Dim stage As Integer
        'Calculate Capital Costs
        CentralBoiler_Cap_Total = 0
        For stage = 1 To 5
            ' Same per-gate inputs and gate counts as the central routine, so CentralBoiler_Cap
            ' matches Central_Cap stage by stage.
            CentralBoiler_Cap(stage) = (Cap_CentralPower_Equip(stage) + Cap_CentralPCA_Equip(stage)) * NumGates(stage)
            CentralBoiler_Cap_Total = CentralBoiler_Cap_Total + CentralBoiler_Cap(stage)
        Next
        'electricity operating costs
        CentralBoilerElec_Oper_Total = 0
        ' Multiplies by 1000 to return MWh to kWh, then applies the electricity price and years.
        For stage = 1 To 5
            'sum of operating costs= energy in kwhyr* electricity cost per kw/hr
            'changed to 1000 because final totals are im MWH not kwh& $/kwh
            CentralBoilerElec_Oper(stage) = CentralBoiler_Final_Energy(stage) * 1000 *
             Op_Elec * NumYears
            ' Running electricity total over stages, reset just above.
            CentralBoilerElec_Oper_Total = CentralBoilerElec_Oper_Total + CentralBoilerElec_Oper(stage)
        Next
        'natural gas operating costs for boiler heating
        CentralBoilerHeat_Oper_Total = 0
        ' The gas cost multiplies Boiler_Final_Energy directly, with no factor of 1000, so
        ' Op_NatGas is priced per unit of the 0.000001-scaled boiler energy.
        For stage = 1 To 5
            ' Example: Boiler_Final_Energy 21.875, Op_NatGas 8 and NumYears 10 give 1750.
            CentralBoilerHeat_Oper(stage) = Boiler_Final_Energy(stage) * Op_NatGas * NumYears
            CentralBoilerHeat_Oper_Total = CentralBoilerHeat_Oper_Total + CentralBoilerHeat_Oper(stage)
        Next
        'maintenance labor costs Focus tab Line 27
        Maint_Gates(1) = 8
        ' The breakpoint table is rebuilt here as well, so this routine stands alone.
        Maint_Gates(2) = 16
        Maint_Gates(3) = 24    'Linear INTERPOLATOR
        Maint_Gates(4) = 30
        Maint_Gates(5) = 40
        Maint_Gates(6) = 50
        Maint_Gates(7) = 60
        Maint_Gates(8) = 70
        Maint_Gates(9) = 80
        Maint_Gates(10) = 90
        Maint_Gates(11) = 100
        ' The combined gate count over five stages selects the maintenance factor.
        NumGates_Total = 0
        For stage = 1 To 5
            NumGates_Total = NumGates_Total + NumGates(stage)
        Next stage

        'cost of maintenance in $/gate
        If NumGates_Total <= Maint_Gates(1) Then
            ' At or below 8 gates, the first Maint_Central value applies.
            CentralBoiler_Maint_CostFactor = Maint_Central(1)
        End If
        ' Exactly 100 gates uses the eleventh value.
        If (NumGates_Total = Maint_Gates(11)) Then
            CentralBoiler_Maint_CostFactor = Maint_Central(11)
        End If

        ' Above 100, the twelfth value applies flat.
        If NumGates_Total > Maint_Gates(11) Then
            CentralBoiler_Maint_CostFactor = Maint_Central(12)
        End If

        ' Interior totals go through the same match-or-interpolate scan as the other cost
        ' routines.
        If NumGates_Total > Maint_Gates(1) And
         NumGates_Total < Maint_Gates(11) Then
            For stage = 1 To 10
                ' An exact breakpoint match takes the table value.
                If NumGates_Total = Maint_Gates(stage) Then
                    CentralBoiler_Maint_CostFactor = Maint_Central(stage)
                End If
                ' The strictly enclosing interval is selected for interpolation.
                If NumGates_Total > Maint_Gates(stage) And NumGates_Total < Maint_Gates(stage + 1) Then
                    NG1 = Maint_Gates(stage)
                    NG2 = Maint_Gates(stage + 1)
                    CF1 = Maint_Central(stage)
                    CF2 = Maint_Central(stage + 1)
                    ' Same linear formula. Because the table and gate total match
                    ' CalcCentralCosts, the result equals Central_Maint_CostFactor.
                    CentralBoiler_Maint_CostFactor = (CF1 - CF2) * (NumGates_Total - NG2) / (NG1 - NG2) + CF2
                End If
            Next
        End If
        ' Maintenance total is the factor times total gates times years, e.g. 280 * 55 * 10 =
        ' 154000.
        CentralBoiler_Maint_Total = CentralBoiler_Maint_CostFactor * NumGates_Total * NumYears
    End Sub
End Module
