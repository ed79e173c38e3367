Module Declarations
    'Strings
    Public TempString1, TempString2, TempString3, TempString4, TempString5 As String
    ''' <summary>
    ''' Six strings at indices 0 through 5, matching the bound of the other (5) arrays so one index
    ''' can address a row across them; each element is Nothing until assigned.
    ''' </summary>
    Public AcftCat(5) As String

    'Objects
    Public TempArray1(), TempArray2(), TempArray3(), TempArray4(), TempArray5() As Object
    ''' <summary>
    ''' Thirteen elements at indices 0 through 12, typed String rather than Single, so reading an
    ''' entry as a number needs a conversion, unlike the Maint_Gates, Maint_POU and Maint_Central
    ''' Single arrays of the same length.
    ''' </summary>
    Public Maint_NumGates(12) As String

    'Counters
    Public i, j, k, n, p, r As Integer

    'Singles
    Public TempSingle1, TempSingle2, TempSingle3, TempSingle4, TempSingle5 As Single
    ''' <summary>
    ''' Ten Single scalars, one per suffix for the plain totals and again for the totals marked 2;
    ''' they start at 0, and any routine that adds into them keeps adding to whatever an earlier run
    ''' left unless it clears them first.
    ''' </summary>
    Public APU_Total_FB, APU_Total_CO2, APU_Total_CO, APU_Total_THC, APU_Total_NOx, APU_Total2_FB, APU_Total2_CO2, APU_Total2_CO, APU_Total2_THC, APU_Total2_NOx As Single
    ''' <summary>
    ''' APU_Oper_Total is a single Single value, while APU_Oper(5) is a six-element array; the
    ''' shared As Single covers both.
    ''' </summary>
    Public APU_Oper_Total, APU_Oper(5) As Single
    Public NG1, NG2, CF1, CF2 As Single
    ''' <summary>
    ''' Starts False and keeps whatever value code last assigned, since nothing in this module
    ''' changes it.
    ''' </summary>
    Public CalcExists As Boolean
    ''' <summary>
    ''' Mixes scalars and six-element arrays in one As Single list: names ending in _Total and
    ''' _CostFactor are single values, while the _Cap, _Oper, Elec_Oper and Heat_Oper entries with
    ''' (5) hold indices 0 through 5. Every total starts at 0, so code that accumulates into a total
    ''' must clear it first or it will carry the previous sum forward.
    ''' </summary>
    Public POU_Total_Energy, POU_Total_CO2, POU_Total_CO, POU_Total_VOC, POU_Total_NOx, Central_Total_Energy, Central_Total_CO2, Central_Total_CO, Central_Total_VOC, Central_Total_NOx, CentralBoiler_Total_Energy, CentralBoiler_Total_CO2, CentralBoiler_Total_CO, CentralBoiler_Total_VOC, CentralBoiler_Total_NOx, Boiler_Total_Energy, Boiler_Total_CO2, Boiler_Total_CO, Boiler_Total_VOC, Boiler_Total_NOx, POU_Cap_Total, POU_Oper_Total, POU_Maint_Total, POU_Maint_CostFactor, POU_Cap(5), POU_Oper(5), Central_Cap_Total, Central_Oper_Total, Central_Maint_Total, Central_Maint_CostFactor, Central_Cap(5), Central_Oper(5), CentralBoiler_Cap_Total, CentralBoilerElec_Oper_Total, CentralBoilerHeat_Oper_Total, CentralBoiler_Maint_Total, CentralBoiler_Maint_CostFactor, CentralBoiler_Cap(5), CentralBoilerElec_Oper(5), CentralBoilerHeat_Oper(5) As Single

    'Template Strings
    Public RText, PText, KText As String
    ''' <summary>
    ''' Nothing until assigned, so calling a String method on it before any assignment throws a
    ''' NullReferenceException.
    ''' </summary>
    Public FileName As String
    ''' <summary>
    ''' Starts False, so any code that tests it before setting it sees the unsaved state.
    ''' </summary>
    Public FileSaved As Boolean

    'Template Singles
    Public StudyTitle As String
    ''' <summary>
    ''' StudyTitle and Description are String fields even though they sit under the Template Singles
    ''' heading; both are Nothing until assigned.
    ''' </summary>
    Public Description As String
    ''' <summary>
    ''' Both are Integer, starting at 0, and limited to the Int32 range; adding StartYear and
    ''' NumYears in Integer arithmetic gives an Integer result.
    ''' </summary>
    Public StartYear, NumYears As Integer
    ''' <summary>
    ''' All six are Single through the shared As clause. NumGates_Total is a scalar separate from
    ''' the NumGates(5) array, and no code here keeps the two in step.
    ''' </summary>
    Public InflationRate, ColdPercent, NeutralPercent, HotPercent, WeatherTotalPercent, NumGates_Total As Single
    ''' <summary>
    ''' Nine Single scalars; Single keeps roughly seven significant digits, so factors that differ
    ''' by many orders of magnitude lose precision when combined.
    ''' </summary>
    Public Elec_CO2EF, Elec_COEF, Elec_VOCEF, Elec_NOxEF, NatGas_CO2EF, NatGas_COEF, NatGas_VOCEF, NatGas_NOxEF, JetFuelCost As Single
    ''' <summary>
    ''' Two Single scalars that start at 0 like the other fields.
    ''' </summary>
    Public Op_Elec, Op_NatGas As Single
    ''' <summary>
    ''' Thirteen Single values at indices 0 through 12, the same bound as Maint_POU, Maint_Central
    ''' and the String array Maint_NumGates, so one index from 0 to 12 can walk all four.
    ''' </summary>
    Public Maint_Gates(12) As Single
    ''' <summary>
    ''' Same thirteen-element shape as Maint_Gates; all entries start at 0.
    ''' </summary>
    Public Maint_POU(12) As Single
    ''' <summary>
    ''' Same thirteen-element shape as Maint_Gates and Maint_POU; all entries start at 0.
    ''' </summary>
    Public Maint_Central(12) As Single

    'Gate Single Arrays
    Public APUStart(5) As Single
    ''' <summary>
    ''' Six Single values at indices 0 through 5, the same bound as APUStart and the other gate
    ''' arrays, so one index can address a row across all of them.
    ''' </summary>
    Public GateOut(5) As Single
    ''' <summary>
    ''' Six Single values, indices 0 through 5; all start at 0 until assigned.
    ''' </summary>
    Public MainEngineStart(5) As Single
    ''' <summary>
    ''' Six Single values, indices 0 through 5, parallel in shape to GateOut.
    ''' </summary>
    Public GateIn(5) As Single
    ''' <summary>
    ''' Declared Single rather than Integer, so entries can hold fractional values and arithmetic
    ''' with them stays in floating point; six entries, indices 0 through 5.
    ''' </summary>
    Public NumLTOs(5) As Single
    ''' <summary>
    ''' Also Single with six entries; this array is distinct from the scalar NumGates_Total, and
    ''' nothing here derives one from the other.
    ''' </summary>
    Public NumGates(5) As Single


    'APU Single Arrays
    Public NL_FF(5), NL_EICO2(5), NL_EICO(5), NL_EITHC(5), NL_EINOx(5), ECS_FF(5), ECS_EICO2(5), ECS_EICO(5), ECS_EITHC(5), ECS_EINOx(5), MES_FF(5), MES_EICO2(5), MES_EICO(5), MES_EITHC(5), MES_EINOx(5) As Single
    ''' <summary>
    ''' Each name is its own six-element Single array (indices 0 through 5). The list runs through
    ''' Cold, Neutral and Hot with APUStart, Out, MainStart and In, each with the FB, CO2, CO, THC
    ''' and NOx suffixes. It then has per-weather arrays, Sum and Final arrays, and a parallel set
    ''' marked 2. Every bound is written literally as 5, so changing the number of rows means
    ''' editing each array in this module, not one constant.
    ''' </summary>
    Public APU_Cold_APUStart_FB(5), APU_Cold_APUStart_CO2(5), APU_Cold_APUStart_CO(5), APU_Cold_APUStart_THC(5), APU_Cold_APUStart_NOx(5), APU_Neutral_APUStart_FB(5), APU_Neutral_APUStart_CO2(5), APU_Neutral_APUStart_CO(5), APU_Neutral_APUStart_THC(5), APU_Neutral_APUStart_NOx(5), APU_Hot_APUStart_FB(5), APU_Hot_APUStart_CO2(5), APU_Hot_APUStart_CO(5), APU_Hot_APUStart_THC(5), APU_Hot_APUStart_NOx(5), APU_Cold_Out_FB(5), APU_Cold_Out_CO2(5), APU_Cold_Out_CO(5), APU_Cold_Out_THC(5), APU_Cold_Out_NOx(5), APU_Neutral_Out_FB(5), APU_Neutral_Out_CO2(5), APU_Neutral_Out_CO(5), APU_Neutral_Out_THC(5), APU_Neutral_Out_NOx(5), APU_Hot_Out_FB(5), APU_Hot_Out_CO2(5), APU_Hot_Out_CO(5), APU_Hot_Out_THC(5), APU_Hot_Out_NOx(5), APU_Cold_MainStart_FB(5), APU_Cold_MainStart_CO2(5), APU_Cold_MainStart_CO(5), APU_Cold_MainStart_THC(5), APU_Cold_MainStart_NOx(5), APU_Neutral_MainStart_FB(5), APU_Neutral_MainStart_CO2(5), APU_Neutral_MainStart_CO(5), APU_Neutral_MainStart_THC(5), APU_Neutral_MainStart_NOx(5), APU_Hot_MainStart_FB(5), APU_Hot_MainStart_CO2(5), APU_Hot_MainStart_CO(5), APU_Hot_MainStart_THC(5), APU_Hot_MainStart_NOx(5), APU_Cold_In_FB(5), APU_Cold_In_CO2(5), APU_Cold_In_CO(5), APU_Cold_In_THC(5), APU_Cold_In_NOx(5), APU_Neutral_In_FB(5), APU_Neutral_In_CO2(5), APU_Neutral_In_CO(5), APU_Neutral_In_THC(5), APU_Neutral_In_NOx(5), APU_Hot_In_FB(5), APU_Hot_In_CO2(5), APU_Hot_In_CO(5), APU_Hot_In_THC(5), APU_Hot_In_NOx(5), APU_Cold_FB(5), APU_Cold_CO2(5), APU_Cold_CO(5), APU_Cold_THC(5), APU_Cold_NOx(5), APU_Neutral_FB(5), APU_Neutral_CO2(5), APU_Neutral_CO(5), APU_Neutral_THC(5), APU_Neutral_NOx(5), APU_Hot_FB(5), APU_Hot_CO2(5), APU_Hot_CO(5), APU_Hot_THC(5), APU_Hot_NOx(5), APU_Sum_FB(5), APU_Sum_CO2(5), APU_Sum_CO(5), APU_Sum_THC(5), APU_Sum_NOx(5), APU_Final_FB(5), APU_Final_CO2(5), APU_Final_CO(5), APU_Final_THC(5), APU_Final_NOx(5), APU_Cold2_FB(5), APU_Cold2_CO2(5), APU_Cold2_CO(5), APU_Cold2_THC(5), APU_Cold2_NOx(5), APU_Neutral2_FB(5), APU_Neutral2_CO2(5), APU_Neutral2_CO(5), APU_Neutral2_THC(5), APU_Neutral2_NOx(5), APU_Hot2_FB(5), APU_Hot2_CO2(5), APU_Hot2_CO(5), APU_Hot2_THC(5), APU_Hot2_NOx(5), APU_Sum2_FB(5), APU_Sum2_CO2(5), APU_Sum2_CO(5), APU_Sum2_THC(5), APU_Sum2_NOx(5), APU_Final2_FB(5), APU_Final2_CO2(5), APU_Final2_CO(5), APU_Final2_THC(5), APU_Final2_NOx(5) As Single

    'POU Single Arrays
    Public POU_Cold_APUStart_Energy(5), POU_Cold_APUStart_CO2(5), POU_Cold_APUStart_CO(5), POU_Cold_APUStart_VOC(5), POU_Cold_APUStart_NOx(5), POU_Neutral_APUStart_Energy(5), POU_Neutral_APUStart_CO2(5), POU_Neutral_APUStart_CO(5), POU_Neutral_APUStart_VOC(5), POU_Neutral_APUStart_NOx(5), POU_Hot_APUStart_Energy(5), POU_Hot_APUStart_CO2(5), POU_Hot_APUStart_CO(5), POU_Hot_APUStart_VOC(5), POU_Hot_APUStart_NOx(5), POU_Cold_Out_Energy(5), POU_Cold_Out_CO2(5), POU_Cold_Out_CO(5), POU_Cold_Out_VOC(5), POU_Cold_Out_NOx(5), POU_Neutral_Out_Energy(5), POU_Neutral_Out_CO2(5), POU_Neutral_Out_CO(5), POU_Neutral_Out_VOC(5), POU_Neutral_Out_NOx(5), POU_Hot_Out_Energy(5), POU_Hot_Out_CO2(5), POU_Hot_Out_CO(5), POU_Hot_Out_VOC(5), POU_Hot_Out_NOx(5), POU_Cold_MainStart_Energy(5), POU_Cold_MainStart_CO2(5), POU_Cold_MainStart_CO(5), POU_Cold_MainStart_VOC(5), POU_Cold_MainStart_NOx(5), POU_Neutral_MainStart_Energy(5), POU_Neutral_MainStart_CO2(5), POU_Neutral_MainStart_CO(5), POU_Neutral_MainStart_VOC(5), POU_Neutral_MainStart_NOx(5), POU_Hot_MainStart_Energy(5), POU_Hot_MainStart_CO2(5), POU_Hot_MainStart_CO(5), POU_Hot_MainStart_VOC(5), POU_Hot_MainStart_NOx(5), POU_Cold_In_Energy(5), POU_Cold_In_CO2(5), POU_Cold_In_CO(5), POU_Cold_In_VOC(5), POU_Cold_In_NOx(5), POU_Neutral_In_Energy(5), POU_Neutral_In_CO2(5), POU_Neutral_In_CO(5), POU_Neutral_In_VOC(5), POU_Neutral_In_NOx(5), POU_Hot_In_Energy(5), POU_Hot_In_CO2(5), POU_Hot_In_CO(5), POU_Hot_In_VOC(5), POU_Hot_In_NOx(5), POU_Cold_Energy(5), POU_Cold_CO2(5), POU_Cold_CO(5), POU_Cold_VOC(5), POU_Cold_NOx(5), POU_Neutral_Energy(5), POU_Neutral_CO2(5), POU_Neutral_CO(5), POU_Neutral_VOC(5), POU_Neutral_NOx(5), POU_Hot_Energy(5), POU_Hot_CO2(5), POU_Hot_CO(5), POU_Hot_VOC(5), POU_Hot_NOx(5), POU_Sum_Energy(5), POU_Sum_CO2(5), POU_Sum_CO(5), POU_Sum_VOC(5), POU_Sum_NOx(5), POU_Final_Energy(5), POU_Final_CO2(5), POU_Final_CO(5), POU_Final_VOC(5), POU_Final_NOx(5) As Single

    'POU Power Data
    Public POU_GrndPower(5), POU_CoolingPower(5), POU_HeatingPower(5) As Single

    'Central Single Arrays
    Public Central_Cold_APUStart_Energy(5), Central_Cold_APUStart_CO2(5), Central_Cold_APUStart_CO(5), Central_Cold_APUStart_VOC(5), Central_Cold_APUStart_NOx(5), Central_Neutral_APUStart_Energy(5), Central_Neutral_APUStart_CO2(5), Central_Neutral_APUStart_CO(5), Central_Neutral_APUStart_VOC(5), Central_Neutral_APUStart_NOx(5), Central_Hot_APUStart_Energy(5), Central_Hot_APUStart_CO2(5), Central_Hot_APUStart_CO(5), Central_Hot_APUStart_VOC(5), Central_Hot_APUStart_NOx(5), Central_Cold_Out_Energy(5), Central_Cold_Out_CO2(5), Central_Cold_Out_CO(5), Central_Cold_Out_VOC(5), Central_Cold_Out_NOx(5), Central_Neutral_Out_Energy(5), Central_Neutral_Out_CO2(5), Central_Neutral_Out_CO(5), Central_Neutral_Out_VOC(5), Central_Neutral_Out_NOx(5), Central_Hot_Out_Energy(5), Central_Hot_Out_CO2(5), Central_Hot_Out_CO(5), Central_Hot_Out_VOC(5), Central_Hot_Out_NOx(5), Central_Cold_MainStart_Energy(5), Central_Cold_MainStart_CO2(5), Central_Cold_MainStart_CO(5), Central_Cold_MainStart_VOC(5), Central_Cold_MainStart_NOx(5), Central_Neutral_MainStart_Energy(5), Central_Neutral_MainStart_CO2(5), Central_Neutral_MainStart_CO(5), Central_Neutral_MainStart_VOC(5), Central_Neutral_MainStart_NOx(5), Central_Hot_MainStart_Energy(5), Central_Hot_MainStart_CO2(5), Central_Hot_MainStart_CO(5), Central_Hot_MainStart_VOC(5), Central_Hot_MainStart_NOx(5), Central_Cold_In_Energy(5), Central_Cold_In_CO2(5), Central_Cold_In_CO(5), Central_Cold_In_VOC(5), Central_Cold_In_NOx(5), Central_Neutral_In_Energy(5), Central_Neutral_In_CO2(5), Central_Neutral_In_CO(5), Central_Neutral_In_VOC(5), Central_Neutral_In_NOx(5), Central_Hot_In_Energy(5), Central_Hot_In_CO2(5), Central_Hot_In_CO(5), Central_Hot_In_VOC(5), Central_Hot_In_NOx(5), Central_Cold_Energy(5), Central_Cold_CO2(5), Central_Cold_CO(5), Central_Cold_VOC(5), Central_Cold_NOx(5), Central_Neutral_Energy(5), Central_Neutral_CO2(5), Central_Neutral_CO(5), Central_Neutral_VOC(5), Central_Neutral_NOx(5), Central_Hot_Energy(5), Central_Hot_CO2(5), Central_Hot_CO(5), Central_Hot_VOC(5), Central_Hot_NOx(5), Central_Sum_Energy(5), Central_Sum_CO2(5), Central_Sum_CO(5), Central_Sum_VOC(5), Central_Sum_NOx(5), Central_Final_Energy(5), Central_Final_CO2(5), Central_Final_CO(5), Central_Final_VOC(5), Central_Final_NOx(5) As Single

    'Central Power Data
    Public Central_GrndPower(5), Central_CoolingPower(5), Central_HeatingPower(5) As Single

    'CentralBoiler Single Arrays
    Public CentralBoiler_Cold_APUStart_Energy(5), CentralBoiler_Cold_APUStart_CO2(5), CentralBoiler_Cold_APUStart_CO(5), CentralBoiler_Cold_APUStart_VOC(5), CentralBoiler_Cold_APUStart_NOx(5), CentralBoiler_Neutral_APUStart_Energy(5), CentralBoiler_Neutral_APUStart_CO2(5), CentralBoiler_Neutral_APUStart_CO(5), CentralBoiler_Neutral_APUStart_VOC(5), CentralBoiler_Neutral_APUStart_NOx(5), CentralBoiler_Hot_APUStart_Energy(5), CentralBoiler_Hot_APUStart_CO2(5), CentralBoiler_Hot_APUStart_CO(5), CentralBoiler_Hot_APUStart_VOC(5), CentralBoiler_Hot_APUStart_NOx(5), CentralBoiler_Cold_Out_Energy(5), CentralBoiler_Cold_Out_CO2(5), CentralBoiler_Cold_Out_CO(5), CentralBoiler_Cold_Out_VOC(5), CentralBoiler_Cold_Out_NOx(5), CentralBoiler_Neutral_Out_Energy(5), CentralBoiler_Neutral_Out_CO2(5), CentralBoiler_Neutral_Out_CO(5), CentralBoiler_Neutral_Out_VOC(5), CentralBoiler_Neutral_Out_NOx(5), CentralBoiler_Hot_Out_Energy(5), CentralBoiler_Hot_Out_CO2(5), CentralBoiler_Hot_Out_CO(5), CentralBoiler_Hot_Out_VOC(5), CentralBoiler_Hot_Out_NOx(5), CentralBoiler_Cold_MainStart_Energy(5), CentralBoiler_Cold_MainStart_CO2(5), CentralBoiler_Cold_MainStart_CO(5), CentralBoiler_Cold_MainStart_VOC(5), CentralBoiler_Cold_MainStart_NOx(5), CentralBoiler_Neutral_MainStart_Energy(5), CentralBoiler_Neutral_MainStart_CO2(5), CentralBoiler_Neutral_MainStart_CO(5), CentralBoiler_Neutral_MainStart_VOC(5), CentralBoiler_Neutral_MainStart_NOx(5), CentralBoiler_Hot_MainStart_Energy(5), CentralBoiler_Hot_MainStart_CO2(5), CentralBoiler_Hot_MainStart_CO(5), CentralBoiler_Hot_MainStart_VOC(5), CentralBoiler_Hot_MainStart_NOx(5), CentralBoiler_Cold_In_Energy(5), CentralBoiler_Cold_In_CO2(5), CentralBoiler_Cold_In_CO(5), CentralBoiler_Cold_In_VOC(5), CentralBoiler_Cold_In_NOx(5), CentralBoiler_Neutral_In_Energy(5), CentralBoiler_Neutral_In_CO2(5), CentralBoiler_Neutral_In_CO(5), CentralBoiler_Neutral_In_VOC(5), CentralBoiler_Neutral_In_NOx(5), CentralBoiler_Hot_In_Energy(5), CentralBoiler_Hot_In_CO2(5), CentralBoiler_Hot_In_CO(5), CentralBoiler_Hot_In_VOC(5), CentralBoiler_Hot_In_NOx(5), CentralBoiler_Cold_Energy(5), CentralBoiler_Cold_CO2(5), CentralBoiler_Cold_CO(5), CentralBoiler_Cold_VOC(5), CentralBoiler_Cold_NOx(5), CentralBoiler_Neutral_Energy(5), CentralBoiler_Neutral_CO2(5), CentralBoiler_Neutral_CO(5), CentralBoiler_Neutral_VOC(5), CentralBoiler_Neutral_NOx(5), CentralBoiler_Hot_Energy(5), CentralBoiler_Hot_CO2(5), CentralBoiler_Hot_CO(5), CentralBoiler_Hot_VOC(5), CentralBoiler_Hot_NOx(5), CentralBoiler_Sum_Energy(5), CentralBoiler_Sum_CO2(5), CentralBoiler_Sum_CO(5), CentralBoiler_Sum_VOC(5), CentralBoiler_Sum_NOx(5), CentralBoiler_Final_Energy(5), CentralBoiler_Final_CO2(5), CentralBoiler_Final_CO(5), CentralBoiler_Final_VOC(5), CentralBoiler_Final_NOx(5) As Single

    'CentralBoiler Power Data
    Public CentralBoiler_GrndPower(5), CentralBoiler_CoolingPower(5), CentralBoiler_HeatingPower(5), CentralBoiler_BoilerHeatingPower(5) As Single


    'Boiler Single Arrays
    Public Boiler_Cold_APUStart_Energy(5), Boiler_Cold_APUStart_CO2(5), Boiler_Cold_APUStart_CO(5), Boiler_Cold_APUStart_VOC(5), Boiler_Cold_APUStart_NOx(5), Boiler_Neutral_APUStart_Energy(5), Boiler_Neutral_APUStart_CO2(5), Boiler_Neutral_APUStart_CO(5), Boiler_Neutral_APUStart_VOC(5), Boiler_Neutral_APUStart_NOx(5), Boiler_Hot_APUStart_Energy(5), Boiler_Hot_APUStart_CO2(5), Boiler_Hot_APUStart_CO(5), Boiler_Hot_APUStart_VOC(5), Boiler_Hot_APUStart_NOx(5), Boiler_Cold_Out_Energy(5), Boiler_Cold_Out_CO2(5), Boiler_Cold_Out_CO(5), Boiler_Cold_Out_VOC(5), Boiler_Cold_Out_NOx(5), Boiler_Neutral_Out_Energy(5), Boiler_Neutral_Out_CO2(5), Boiler_Neutral_Out_CO(5), Boiler_Neutral_Out_VOC(5), Boiler_Neutral_Out_NOx(5), Boiler_Hot_Out_Energy(5), Boiler_Hot_Out_CO2(5), Boiler_Hot_Out_CO(5), Boiler_Hot_Out_VOC(5), Boiler_Hot_Out_NOx(5), Boiler_Cold_MainStart_Energy(5), Boiler_Cold_MainStart_CO2(5), Boiler_Cold_MainStart_CO(5), Boiler_Cold_MainStart_VOC(5), Boiler_Cold_MainStart_NOx(5), Boiler_Neutral_MainStart_Energy(5), Boiler_Neutral_MainStart_CO2(5), Boiler_Neutral_MainStart_CO(5), Boiler_Neutral_MainStart_VOC(5), Boiler_Neutral_MainStart_NOx(5), Boiler_Hot_MainStart_Energy(5), Boiler_Hot_MainStart_CO2(5), Boiler_Hot_MainStart_CO(5), Boiler_Hot_MainStart_VOC(5), Boiler_Hot_MainStart_NOx(5), Boiler_Cold_In_Energy(5), Boiler_Cold_In_CO2(5), Boiler_Cold_In_CO(5), Boiler_Cold_In_VOC(5), Boiler_Cold_In_NOx(5), Boiler_Neutral_In_Energy(5), Boiler_Neutral_In_CO2(5), Boiler_Neutral_In_CO(5), Boiler_Neutral_In_VOC(5), Boiler_Neutral_In_NOx(5), Boiler_Hot_In_Energy(5), Boiler_Hot_In_CO2(5), Boiler_Hot_In_CO(5), Boiler_Hot_In_VOC(5), Boiler_Hot_In_NOx(5), Boiler_Cold_Energy(5), Boiler_Cold_CO2(5), Boiler_Cold_CO(5), Boiler_Cold_VOC(5), Boiler_Cold_NOx(5), Boiler_Neutral_Energy(5), Boiler_Neutral_CO2(5), Boiler_Neutral_CO(5), Boiler_Neutral_VOC(5), Boiler_Neutral_NOx(5), Boiler_Hot_Energy(5), Boiler_Hot_CO2(5), Boiler_Hot_CO(5), Boiler_Hot_VOC(5), Boiler_Hot_NOx(5), Boiler_Sum_Energy(5), Boiler_Sum_CO2(5), Boiler_Sum_CO(5), Boiler_Sum_VOC(5), Boiler_Sum_NOx(5), Boiler_Final_Energy(5), Boiler_Final_CO2(5), Boiler_Final_CO(5), Boiler_Final_VOC(5), Boiler_Final_NOx(5) As Single

    'Cost Single Arrays
    Public Cap_POUPower_Equip(5), Cap_POUPower_Level1(5), Cap_POUPower_Level2(5), Cap_POUPCA_Equip(5), Cap_POUPCA_Level1(5), Cap_POUPCA_Level2(5), Cap_CentralPower_Equip(5), Cap_CentralPCA_Equip(5) As Single
End Module
