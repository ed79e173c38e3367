''' <summary>
''' Builds a plain-text report of yearly fuel, energy, emissions and life cycle costs from
''' module-level result arrays and totals, saves it as a comma-separated file and opens that file in
''' Excel. The three methods share the RText string and the CalcExists flag and are meant to run in
''' order: CreateResults fills RText and raises the flag, SaveResults writes RText to
''' ResultsFile.csv in the current directory, and OpenExcel opens that same file. OpenExcel reads
''' the file from disk rather than RText, so a report only reaches Excel once it has been saved.
''' Each table holds five aircraft category rows followed by a TOTAL row.
''' </summary>
Module Results
    Public Sub CreateResults()
        Dim ii As Integer

        ' Set before any text is built and never cleared here, so once a report has been created
        ' OpenExcel will try to open the results file on every later call.
        CalcExists = True

        ' A new report replaces whatever RText held, so the file holds one report.
        RText = ""
        ' Lines without commas land in the first column when the file is opened as CSV, so these
        ' header lines each fill a single cell.
        RText = RText & "TEECAAS Version 1.0" & vbCrLf
        RText = RText & "Study Name = " & StudyTitle & vbCrLf

        ' Str puts a leading space before non-negative numbers and Trim removes it, so Str(12.5)
        ' gives " 12.5" and the cell gets "12.5". Str also always writes "." as the decimal point
        ' whatever the locale, so a value never turns into "12,5" and splits into two cells.
        RText = RText & "Number of Gates = " & Trim(Str(NumGates_Total)) & vbCrLf
        RText = RText & "Number of Years = " & Trim(Str(NumYears)) & vbCrLf

        RText = RText & vbCrLf & vbCrLf
        RText = RText & "Note: TEECAAS results may not exactly match results from Handbook due to rounding."
        RText = RText & vbCrLf & vbCrLf

        RText = RText & vbCrLf

        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** YEARLY FUEL AND EMISSIONS **********" & vbCrLf & vbCrLf
        RText = RText & "Auxiliary Power Unit (APU) Emissions (Total - All Modes)" & vbCrLf & vbCrLf
        ' The header names six comma-separated columns, so each data row below must emit exactly
        ' six fields in the same order for the columns to line up in Excel.
        RText = RText & "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" & vbCrLf
        ' Categories are read from indexes 1 through 5, so AcftCat and every per-category result
        ' array must hold at least six elements; index 0 is never written to the report.
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(APU_Final_FB(ii))) & "," & Trim(Str(APU_Final_CO2(ii))) & "," & Trim(Str(APU_Final_CO(ii))) & "," & Trim(Str(APU_Final_THC(ii))) & "," & Trim(Str(APU_Final_NOx(ii))) & vbCrLf
        Next ii
        ' The TOTAL row comes from its own variables rather than being summed from the five rows
        ' above, so it matches those rows only if the calculation stores them consistently.
        RText = RText & "TOTAL," & Trim(Str(APU_Total_FB)) & "," & Trim(Str(APU_Total_CO2)) & "," & Trim(Str(APU_Total_CO)) & "," & Trim(Str(APU_Total_THC)) & "," & Trim(Str(APU_Total_NOx)) & vbCrLf & vbCrLf

        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** YEARLY FUEL/ENERGY AND EMISSIONS **********" & vbCrLf & vbCrLf
        RText = RText & "Point of Use (POU) System Emissions (Gate In and Gate Out Modes)" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(POU_Final_Energy(ii))) & "," & Trim(Str(POU_Final_CO2(ii))) & "," & Trim(Str(POU_Final_CO(ii))) & "," & Trim(Str(POU_Final_VOC(ii))) & "," & Trim(Str(POU_Final_NOx(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(POU_Total_Energy)) & "," & Trim(Str(POU_Total_CO2)) & "," & Trim(Str(POU_Total_CO)) & "," & Trim(Str(POU_Total_VOC)) & "," & Trim(Str(POU_Total_NOx)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        ' The APU start and main engine start table uses the APU_Final2 and APU_Total2 values,
        ' which are printed again after the Central and Central-with-Boiler sections, so each
        ' system's block stands on its own with identical APU figures.
        RText = RText & "Auxiliary Power Unit (APU) Emissions (APU Start and Main Engine Start Modes)" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(APU_Final2_FB(ii))) & "," & Trim(Str(APU_Final2_CO2(ii))) & "," & Trim(Str(APU_Final2_CO(ii))) & "," & Trim(Str(APU_Final2_THC(ii))) & "," & Trim(Str(APU_Final2_NOx(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(APU_Total2_FB)) & "," & Trim(Str(APU_Total2_CO2)) & "," & Trim(Str(APU_Total2_CO)) & "," & Trim(Str(APU_Total2_THC)) & "," & Trim(Str(APU_Total2_NOx)) & vbCrLf & vbCrLf

        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** YEARLY FUEL/ENERGY AND EMISSIONS **********" & vbCrLf & vbCrLf
        RText = RText & "Central System Emissions (Gate In and Gate Out Modes)" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(Central_Final_Energy(ii))) & "," & Trim(Str(Central_Final_CO2(ii))) & "," & Trim(Str(Central_Final_CO(ii))) & "," & Trim(Str(Central_Final_VOC(ii))) & "," & Trim(Str(Central_Final_NOx(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(Central_Total_Energy)) & "," & Trim(Str(Central_Total_CO2)) & "," & Trim(Str(Central_Total_CO)) & "," & Trim(Str(Central_Total_VOC)) & "," & Trim(Str(Central_Total_NOx)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Auxiliary Power Unit (APU) Emissions (APU Start and Main Engine Start Modes)" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(APU_Final2_FB(ii))) & "," & Trim(Str(APU_Final2_CO2(ii))) & "," & Trim(Str(APU_Final2_CO(ii))) & "," & Trim(Str(APU_Final2_THC(ii))) & "," & Trim(Str(APU_Final2_NOx(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(APU_Total2_FB)) & "," & Trim(Str(APU_Total2_CO2)) & "," & Trim(Str(APU_Total2_CO)) & "," & Trim(Str(APU_Total2_THC)) & "," & Trim(Str(APU_Total2_NOx)) & vbCrLf & vbCrLf

        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** YEARLY FUEL/ENERGY AND EMISSIONS **********" & vbCrLf & vbCrLf
        ' Central-with-boiler emissions are split into two tables, one for electricity and one for
        ' the boiler, each drawn from its own set of arrays.
        RText = RText & "Central System with Airport Boiler -- Electricity-based Emissions (Gate In and Gate Out Modes)" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(CentralBoiler_Final_Energy(ii))) & "," & Trim(Str(CentralBoiler_Final_CO2(ii))) & "," & Trim(Str(CentralBoiler_Final_CO(ii))) & "," & Trim(Str(CentralBoiler_Final_VOC(ii))) & "," & Trim(Str(CentralBoiler_Final_NOx(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(CentralBoiler_Total_Energy)) & "," & Trim(Str(CentralBoiler_Total_CO2)) & "," & Trim(Str(CentralBoiler_Total_CO)) & "," & Trim(Str(CentralBoiler_Total_VOC)) & "," & Trim(Str(CentralBoiler_Total_NOx)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Central System with Airport Boiler -- Boiler-based Emissions (Gate In and Gate Out Modes)" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(Boiler_Final_Energy(ii))) & "," & Trim(Str(Boiler_Final_CO2(ii))) & "," & Trim(Str(Boiler_Final_CO(ii))) & "," & Trim(Str(Boiler_Final_VOC(ii))) & "," & Trim(Str(Boiler_Final_NOx(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(Boiler_Total_Energy)) & "," & Trim(Str(Boiler_Total_CO2)) & "," & Trim(Str(Boiler_Total_CO)) & "," & Trim(Str(Boiler_Total_VOC)) & "," & Trim(Str(Boiler_Total_NOx)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Auxiliary Power Unit (APU) Emissions (APU Start and Main Engine Start Modes)" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(APU_Final2_FB(ii))) & "," & Trim(Str(APU_Final2_CO2(ii))) & "," & Trim(Str(APU_Final2_CO(ii))) & "," & Trim(Str(APU_Final2_THC(ii))) & "," & Trim(Str(APU_Final2_NOx(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(APU_Total2_FB)) & "," & Trim(Str(APU_Total2_CO2)) & "," & Trim(Str(APU_Total2_CO)) & "," & Trim(Str(APU_Total2_THC)) & "," & Trim(Str(APU_Total2_NOx)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf & vbCrLf

        ' These rows of asterisks separate the emissions part of the report from the cost part and
        ' carry no data.
        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & vbCrLf & vbCrLf & vbCrLf

        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** LIFE CYCLE COSTS **********" & vbCrLf
        RText = RText & vbCrLf
        ' Only APU operating (fuel) costs are reported; no capital or maintenance tables are
        ' printed for the APU.
        RText = RText & "APU Costs -- Operating (Fuel) Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Operating (Fuel) Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(APU_Oper(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(APU_Oper_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** LIFE CYCLE COSTS **********" & vbCrLf
        RText = RText & vbCrLf
        RText = RText & "Point of Use (POU) System Costs -- Capital Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Capital Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(POU_Cap(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(POU_Cap_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Point of Use (POU) System Costs -- Operating Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Operating Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(POU_Oper(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(POU_Oper_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Point of Use (POU) System Costs -- Maintenance Costs" & vbCrLf & vbCrLf
        ' Maintenance cost is printed as one total under a one-column header, with no per-category
        ' rows, unlike the capital and operating tables.
        RText = RText & "Total Maintenance Cost($)" & vbCrLf
        RText = RText & Trim(Str(POU_Maint_Total)) & vbCrLf

        RText = RText & vbCrLf

        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** LIFE CYCLE COSTS **********" & vbCrLf & vbCrLf
        RText = RText & "Central System Costs -- Capital Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Capital Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(Central_Cap(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(Central_Cap_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Central System Costs -- Operating Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Operating Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(Central_Oper(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(Central_Oper_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Central System Costs -- Maintenance Costs" & vbCrLf & vbCrLf
        RText = RText & "Total Maintenance Cost($)" & vbCrLf
        RText = RText & Trim(Str(Central_Maint_Total)) & vbCrLf

        RText = RText & vbCrLf

        RText = RText & "*******************************************************************" & vbCrLf
        RText = RText & "********** LIFE CYCLE COSTS **********" & vbCrLf & vbCrLf
        RText = RText & "Central System with Airport Boiler Costs -- Capital Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Capital Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(CentralBoiler_Cap(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(CentralBoiler_Cap_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        ' Operating cost for the central system with airport boiler is reported twice, once for
        ' electricity and once for natural gas, each table with its own arrays and total.
        RText = RText & "Central System with Airport Boiler Costs -- Electricity Operating Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Operating Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(CentralBoilerElec_Oper(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(CentralBoilerElec_Oper_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Central System with Airport Boiler Costs -- Natural Gas (Boiler) Operating Costs" & vbCrLf & vbCrLf
        RText = RText & "Aircraft Category,Operating Cost($)" & vbCrLf
        For ii = 1 To 5
            RText = RText & AcftCat(ii) & "," & Trim(Str(CentralBoilerHeat_Oper(ii))) & vbCrLf
        Next ii
        RText = RText & "TOTAL," & Trim(Str(CentralBoilerHeat_Oper_Total)) & vbCrLf & vbCrLf

        RText = RText & vbCrLf
        RText = RText & "Central System with Airport Boiler Costs -- Maintenance Costs" & vbCrLf & vbCrLf
        RText = RText & "Total Maintenance Cost($)" & vbCrLf
        RText = RText & Trim(Str(CentralBoiler_Maint_Total)) & vbCrLf

        RText = RText & vbCrLf
    End Sub
    Public Sub SaveResults()
        ' The path is built from CurDir at call time, so SaveResults and OpenExcel only point at
        ' the same file while the working directory is unchanged between them. This constructor
        ' replaces any existing file of that name, so each save holds only the latest report.
        Dim ResultsWriter As New System.IO.StreamWriter(CurDir() & "\ResultsFile.csv")
        ' RText goes out as plain text: a brace in the study title is no format item.
        Try
            ' RText already ends with vbCrLf, and WriteLine adds one more line break at the end of
            ' the file.
            ResultsWriter.WriteLine(RText)
        Finally
            ' Closing in Finally flushes the buffer and releases the file even when the write
            ' throws, so Excel can open the file afterwards.
            ResultsWriter.Close()
        End Try
    End Sub
    Public Sub OpenExcel()
        Dim ResultsWB As Microsoft.Office.Interop.Excel.Workbook
        Dim ResultsWS As Microsoft.Office.Interop.Excel.Worksheet
        ' Without a report created in this session nothing happens, and no Excel instance is
        ' started.
        If CalcExists Then
            ' A new Excel application is started on each call, and making it visible hands the
            ' workbook over to the user.
            Dim CostExcelApp As New Microsoft.Office.Interop.Excel.Application
            CostExcelApp.Visible = True
            ' Opening a .csv file makes Excel split each line at commas, which turns the report's
            ' header and data rows into columns. The call fails if SaveResults has not yet written
            ' the file in the current directory.
            ResultsWB = CostExcelApp.Workbooks.Open(CurDir() & "\ResultsFile.csv")
            ' The first worksheet is the only one a CSV workbook contains.
            ResultsWS = ResultsWB.Worksheets(1)
        End If
    End Sub
End Module
