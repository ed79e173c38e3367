''' <summary>
''' Loads a study's default inputs from comma-separated text files in the current directory into
''' shared module-level variables, shows them in the AGP form's text boxes and grids, and reads the
''' user's edits back into the same variables. InitValues fills the five aircraft-category labels
''' and twelve maintenance gate-count labels, SetupGrids gives each grid its fixed row count, and
''' ReadDefaults and LoadIntoGrids then call one reader per input file and one loader per form
''' section. Every five-row grid keeps category i (1 to 5) in row i - 1, with the category label in
''' cell 0 and values from cell 1 on, and ReadFromGrids walks those same cells in reverse.
''' SetupGrids must run before any load or ReadFromGrids because they index rows directly, and
''' InitValues should run before the loads so the label cells get text.
''' </summary>
Module Initialize

    ''' <summary>
    ''' Index 0 of AcftCat and Maint_NumGates is never filled; every loop in this module runs from
    ''' 1, and the grid row for index i is i - 1.
    ''' </summary>
    Public Sub InitValues()

        'Initializes values for the app.

        AcftCat(1) = "Narrow Body"
        AcftCat(2) = "Wide Body"
        AcftCat(3) = "Jumbo-Wide Body"
        AcftCat(4) = "Regional Jet"
        AcftCat(5) = "Turbo Prop"

        ' Gate counts are kept as text because the last band, ">100", is not a number; they serve
        ' as row labels and are never parsed in this module. When ReadMaintCosts runs, it
        ' overwrites all twelve from the first field of each file line.
        Maint_NumGates(1) = "8"
        Maint_NumGates(2) = "16"
        Maint_NumGates(3) = "24"
        Maint_NumGates(4) = "30"
        Maint_NumGates(5) = "40"
        Maint_NumGates(6) = "50"
        Maint_NumGates(7) = "60"
        Maint_NumGates(8) = "70"
        Maint_NumGates(9) = "80"
        Maint_NumGates(10) = "90"
        Maint_NumGates(11) = "100"
        Maint_NumGates(12) = ">100"

        FileSaved = False 'sets indicator to keep track of whether file has been saved
        CalcExists = False 'sets indicator to keep track of whether calculations have been processed

    End Sub

    ''' <summary>
    ''' Rows.Add appends, so each grid ends up with five rows for the five categories and MaintGrid
    ''' with twelve for the twelve gate bands. The loads and ReadFromGrids address rows 0 to 4 (or 0
    ''' to 11) directly and throw if these rows are not there yet. Calling this twice adds a second
    ''' set of rows.
    ''' </summary>
    Public Sub SetupGrids()

        'Sets # of rows in each tab

        AGP.LTOGatesGrid.Rows.Add(5)
        AGP.OpGrid.Rows.Add(5)
        AGP.APUEFGrid.Rows.Add(5)
        AGP.POUPowerGrid.Rows.Add(5)
        AGP.CentralPowerGrid.Rows.Add(5)
        AGP.CentralBoilerPowerGrid.Rows.Add(5)
        AGP.CapPOUGrid.Rows.Add(5)
        AGP.CapCentralGrid.Rows.Add(5)
        AGP.MaintGrid.Rows.Add(12)

        ' With sorting off, a click on a header cannot reorder rows. ReadFromGrids maps row i - 1
        ' back to category i purely by position, so a sorted grid would put each row's values
        ' under another category.
        For i = 0 To AGP.LTOGatesGrid.Columns.Count - 1 'removes sort functionality from all columns in all grids
            AGP.LTOGatesGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.OpGrid.Columns.Count - 1
            AGP.OpGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.APUEFGrid.Columns.Count - 1
            AGP.APUEFGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.POUPowerGrid.Columns.Count - 1
            AGP.POUPowerGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.CentralPowerGrid.Columns.Count - 1
            AGP.CentralPowerGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.CentralBoilerPowerGrid.Columns.Count - 1
            AGP.CentralBoilerPowerGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.CapPOUGrid.Columns.Count - 1
            AGP.CapPOUGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.CapCentralGrid.Columns.Count - 1
            AGP.CapCentralGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 0 To AGP.MaintGrid.Columns.Count - 1
            AGP.MaintGrid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

    End Sub

    ''' <summary>
    ''' Each reader opens only its own file and fills only its own variables, so no reader depends
    ''' on another having run. If a file is missing, the StreamReader constructor throws before its
    ''' Try and the remaining reads are skipped, while variables set by earlier readers keep their
    ''' new values.
    ''' </summary>
    Public Sub ReadDefaults()
        ReadStudyData()
        ReadAirportSpecificInput()
        ReadOperations()
        ReadAPUEFs()
        ReadAltSysEFs()
        ReadPOUPower()
        ReadCentralPower()
        ReadCentralBoilerPower()
        ReadCapitalCostsPOU()
        ReadCapitalCostsCentral()
        ReadMaintCosts()
    End Sub

    ''' <summary>
    ''' Every loader writes Single values into Text properties or cells. The text boxes then show
    ''' them formatted in the current culture, which is the form ReadNumber expects when the text is
    ''' read back.
    ''' </summary>
    Public Sub LoadIntoGrids()
        LoadStudyIntoGrid()
        LoadAirportSpecificInputIntoGrid()
        LoadOperationsIntoGrid()
        LoadAPUEFsIntoGrid()
        LoadAltSysEFsIntoGrid()
        LoadPOUPowerIntoGrid()
        LoadCentralPowerIntoGrid()
        LoadCentralBoilerPowerIntoGrid()
        LoadCapitalCostsPOUIntoGrid()
        LoadCapitalCostsCentralIntoGrid()
        LoadMaintCostsIntoGrid()
    End Sub

    ''' <summary>
    ''' Mirror of LoadIntoGrids: reads every box and cell back into the variables the loads show
    ''' them from, so that a user's edits reach the calculation and the study file.
    ''' </summary>
    Public Sub ReadFromGrids()
        Dim i As Integer

        StudyTitle = AGP.StudyTextBox.Text
        Description = AGP.DescriptionTextBox.Text
        NumYears = ReadNumber(AGP.NumberYearsTextBox.Text)

        ColdPercent = ReadNumber(AGP.ColdTextBox.Text)
        NeutralPercent = ReadNumber(AGP.NeutralTextBox.Text)
        HotPercent = ReadNumber(AGP.HotTextBox.Text)
        JetFuelCost = ReadNumber(AGP.JetFuelCostTextBox.Text)
        Op_Elec = ReadNumber(AGP.AvgElecCostTextBox.Text)
        Op_NatGas = ReadNumber(AGP.AvgNatGasCostTextBox.Text)

        Elec_CO2EF = ReadNumber(AGP.Electric_CO2EFTextBox.Text)
        Elec_COEF = ReadNumber(AGP.Electric_COEFTextBox.Text)
        Elec_VOCEF = ReadNumber(AGP.Electric_VOCEFTextBox.Text)
        Elec_NOxEF = ReadNumber(AGP.Electric_NOxEFTextBox.Text)
        NatGas_CO2EF = ReadNumber(AGP.NatGas_CO2EFTextBox.Text)
        NatGas_COEF = ReadNumber(AGP.NatGas_COEFTextBox.Text)
        NatGas_VOCEF = ReadNumber(AGP.NatGas_VOCEFTextBox.Text)
        NatGas_NOxEF = ReadNumber(AGP.NatGas_NOxEFTextBox.Text)

        ' One loop serves every five-row grid because they share the one-category-per-row layout.
        ' Cell 0, the category label, is never read back, so AcftCat is unaffected by edits.
        For i = 1 To 5
            NumLTOs(i) = ReadNumber(AGP.LTOGatesGrid.Rows(i - 1).Cells(1).Value)
            NumGates(i) = ReadNumber(AGP.LTOGatesGrid.Rows(i - 1).Cells(2).Value)

            ' The same cells as LoadOperationsIntoGrid: Gate In in cell 2, Gate Out in cell 4.
            APUStart(i) = ReadNumber(AGP.OpGrid.Rows(i - 1).Cells(1).Value)
            GateIn(i) = ReadNumber(AGP.OpGrid.Rows(i - 1).Cells(2).Value)
            MainEngineStart(i) = ReadNumber(AGP.OpGrid.Rows(i - 1).Cells(3).Value)
            GateOut(i) = ReadNumber(AGP.OpGrid.Rows(i - 1).Cells(4).Value)

            NL_FF(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(1).Value)
            NL_EICO2(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(2).Value)
            NL_EICO(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(3).Value)
            NL_EITHC(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(4).Value)
            NL_EINOx(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(5).Value)
            ECS_FF(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(6).Value)
            ECS_EICO2(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(7).Value)
            ECS_EICO(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(8).Value)
            ECS_EITHC(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(9).Value)
            ECS_EINOx(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(10).Value)
            MES_FF(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(11).Value)
            MES_EICO2(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(12).Value)
            MES_EICO(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(13).Value)
            MES_EITHC(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(14).Value)
            MES_EINOx(i) = ReadNumber(AGP.APUEFGrid.Rows(i - 1).Cells(15).Value)

            POU_GrndPower(i) = ReadNumber(AGP.POUPowerGrid.Rows(i - 1).Cells(1).Value)
            POU_CoolingPower(i) = ReadNumber(AGP.POUPowerGrid.Rows(i - 1).Cells(2).Value)
            POU_HeatingPower(i) = ReadNumber(AGP.POUPowerGrid.Rows(i - 1).Cells(3).Value)

            Central_GrndPower(i) = ReadNumber(AGP.CentralPowerGrid.Rows(i - 1).Cells(1).Value)
            Central_CoolingPower(i) = ReadNumber(AGP.CentralPowerGrid.Rows(i - 1).Cells(2).Value)
            Central_HeatingPower(i) = ReadNumber(AGP.CentralPowerGrid.Rows(i - 1).Cells(3).Value)

            CentralBoiler_GrndPower(i) = ReadNumber(AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(1).Value)
            CentralBoiler_CoolingPower(i) = ReadNumber(AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(2).Value)
            CentralBoiler_HeatingPower(i) = ReadNumber(AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(3).Value)
            CentralBoiler_BoilerHeatingPower(i) = ReadNumber(AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(4).Value)

            Cap_POUPower_Equip(i) = ReadNumber(AGP.CapPOUGrid.Rows(i - 1).Cells(1).Value)
            Cap_POUPower_Level1(i) = ReadNumber(AGP.CapPOUGrid.Rows(i - 1).Cells(2).Value)
            Cap_POUPower_Level2(i) = ReadNumber(AGP.CapPOUGrid.Rows(i - 1).Cells(3).Value)
            Cap_POUPCA_Equip(i) = ReadNumber(AGP.CapPOUGrid.Rows(i - 1).Cells(4).Value)
            Cap_POUPCA_Level1(i) = ReadNumber(AGP.CapPOUGrid.Rows(i - 1).Cells(5).Value)
            Cap_POUPCA_Level2(i) = ReadNumber(AGP.CapPOUGrid.Rows(i - 1).Cells(6).Value)

            Cap_CentralPower_Equip(i) = ReadNumber(AGP.CapCentralGrid.Rows(i - 1).Cells(1).Value)
            Cap_CentralPCA_Equip(i) = ReadNumber(AGP.CapCentralGrid.Rows(i - 1).Cells(2).Value)
        Next i

        ' Cell 0 is copied as it stands rather than through ReadNumber, since labels such as
        ' ">100" would read as 0.
        For i = 1 To 12
            Maint_NumGates(i) = AGP.MaintGrid.Rows(i - 1).Cells(0).Value
            Maint_POU(i) = ReadNumber(AGP.MaintGrid.Rows(i - 1).Cells(1).Value)
            Maint_Central(i) = ReadNumber(AGP.MaintGrid.Rows(i - 1).Cells(2).Value)
        Next i

    End Sub

    ''' <summary>
    ''' Reads a box or cell as the loads show it and a user types it, in the current culture, so
    ''' that "0,1" is read as 0.1 where a comma is the decimal separator. Empty or unreadable text
    ''' gives 0, as Val gives; a value still held as a number is taken as it is.
    ''' </summary>
    Public Function ReadNumber(ByVal Value As Object) As Single
        Dim Number As Single
        ' Cells and boxes the user has edited hold strings, while untouched cells still hold the
        ' Single a loader put there. For example, where the decimal separator is a comma, a typed
        ' "0,1" parses here to 0.1. Val, which only takes a period as the decimal point, would
        ' stop at the comma and give 0.
        If TypeOf Value Is String Then
            ' The Boolean result is ignored on purpose. On failure TryParse sets Number to 0, and
            ' that 0 is what gets returned.
            Single.TryParse(Value, Number)
            Return Number
        End If
        Return Val(Value)
    End Function

    ''' <summary>
    ''' The file has a header line and then three label,value lines for title, description and
    ''' number of years. Each value is the second comma-separated field of its line. Double quotes
    ''' around the text are kept here and removed later by LoadStudyIntoGrid.
    ''' </summary>
    Public Sub ReadStudyData()
        'Reads data in StudyData.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String

        ' CurDir is the process's working directory, so the file is looked up wherever the app was
        ' started from, which need not be the executable's folder.
        sr = New IO.StreamReader(CurDir() & "\StudyData.txt")
        ' If the file ends early, ReadLine returns Nothing and the Split call throws
        ' NullReferenceException. A line with too few fields throws IndexOutOfRangeException
        ' instead. In both cases Finally closes the reader and the exception passes to the caller.
        Try
            TempString1 = sr.ReadLine
            TempArray = sr.ReadLine.Split(",")
            TempString1 = TempArray(0)
            StudyTitle = TempArray(1)
            TempArray = sr.ReadLine.Split(",")
            Description = TempArray(1)
            TempArray = sr.ReadLine.Split(",")
            ' Val takes only the leading numeric part of the text, so "10 years" gives 10 and an
            ' empty field gives 0.
            NumYears = Val(TempArray(1))
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The file layout is: a header line, then a line of the three weather percentages, a second
    ''' header, three label,value lines for jet fuel, electricity and natural gas costs, and finally
    ''' five category lines of label, LTOs, gates.
    ''' </summary>
    Public Sub ReadAirportSpecificInput()
        'Reads data in AirportSpecificInput.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\AirportSpecificInput.txt")
        Try
            TempString1 = sr.ReadLine
            TempArray = sr.ReadLine.Split(",")
            ' This line has no label column, so fields 0 to 2 are the cold, neutral and hot
            ' percentages.
            ColdPercent = Val(TempArray(0))
            NeutralPercent = Val(TempArray(1))
            HotPercent = Val(TempArray(2))

            ' Skips the second header line, which sits between the weather line and the cost
            ' lines.
            TempString1 = sr.ReadLine
            TempArray = sr.ReadLine.Split(",")
            TempString1 = TempArray(0)
            JetFuelCost = Val(TempArray(1))
            TempArray = sr.ReadLine.Split(",")
            TempString1 = TempArray(0)
            Op_Elec = Val(TempArray(1))
            TempArray = sr.ReadLine.Split(",")
            TempString1 = TempArray(0)
            Op_NatGas = Val(TempArray(1))

            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                NumLTOs(i) = Val(TempArray(1))
                NumGates(i) = Val(TempArray(2))
            Next i

        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The file has a header line followed by five category lines, each a label followed by four
    ''' operating times.
    ''' </summary>
    Public Sub ReadOperations()
        'Reads data in Operations.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\Operations.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                APUStart(i) = Val(TempArray(1))
                GateOut(i) = Val(TempArray(2))
                MainEngineStart(i) = Val(TempArray(3))
                GateIn(i) = Val(TempArray(4))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' After the header come five category lines, each a label followed by fifteen values in three
    ''' groups of five (NL, ECS, MES). Each group holds a fuel flow and then four indices, in the
    ''' same order as cells 1 to 15 of APUEFGrid.
    ''' </summary>
    Public Sub ReadAPUEFs()
        'Reads data in APUEF.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\APUEF.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                NL_FF(i) = Val(TempArray(1))
                NL_EICO2(i) = Val(TempArray(2))
                NL_EICO(i) = Val(TempArray(3))
                NL_EITHC(i) = Val(TempArray(4))
                NL_EINOx(i) = Val(TempArray(5))
                ECS_FF(i) = Val(TempArray(6))
                ECS_EICO2(i) = Val(TempArray(7))
                ECS_EICO(i) = Val(TempArray(8))
                ECS_EITHC(i) = Val(TempArray(9))
                ECS_EINOx(i) = Val(TempArray(10))
                MES_FF(i) = Val(TempArray(11))
                MES_EICO2(i) = Val(TempArray(12))
                MES_EICO(i) = Val(TempArray(13))
                MES_EITHC(i) = Val(TempArray(14))
                MES_EINOx(i) = Val(TempArray(15))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' After the header there is one bare value per line with no label column: natural gas CO2, CO,
    ''' VOC and NOx first, then the same four for electricity. Val is applied to the whole line.
    ''' </summary>
    Public Sub ReadAltSysEFs()
        'passes data in AltSysEF.txt into program

        Dim sr As IO.StreamReader
        Dim TempString2 As String

        sr = New IO.StreamReader(CurDir() & "\AltSysEF.txt")
        Try
            TempString1 = sr.ReadLine
            TempString2 = sr.ReadLine
            NatGas_CO2EF = Val(TempString2)
            TempString2 = sr.ReadLine
            NatGas_COEF = Val(TempString2)
            TempString2 = sr.ReadLine
            NatGas_VOCEF = Val(TempString2)
            TempString2 = sr.ReadLine
            NatGas_NOxEF = Val(TempString2)
            TempString2 = sr.ReadLine
            Elec_CO2EF = Val(TempString2)
            TempString2 = sr.ReadLine
            Elec_COEF = Val(TempString2)
            TempString2 = sr.ReadLine
            Elec_VOCEF = Val(TempString2)
            TempString2 = sr.ReadLine
            Elec_NOxEF = Val(TempString2)
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The file has a header line, then five lines of label, ground power, cooling power and
    ''' heating power, one line per category.
    ''' </summary>
    Public Sub ReadPOUPower()
        'Reads data in POUPower.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\POUPower.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                POU_GrndPower(i) = Val(TempArray(1))
                POU_CoolingPower(i) = Val(TempArray(2))
                POU_HeatingPower(i) = Val(TempArray(3))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' This has the same layout as POUPower.txt: a header line, then label and three power values
    ''' per category.
    ''' </summary>
    Public Sub ReadCentralPower()
        'Reads data in CentralPower.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\CentralPower.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                Central_GrndPower(i) = Val(TempArray(1))
                Central_CoolingPower(i) = Val(TempArray(2))
                Central_HeatingPower(i) = Val(TempArray(3))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' This is like CentralPower.txt but with a fourth value per line, boiler heating power, in
    ''' field 4.
    ''' </summary>
    Public Sub ReadCentralBoilerPower()
        'Reads data in CentralBoilerPower.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\CentralBoilerPower.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                CentralBoiler_GrndPower(i) = Val(TempArray(1))
                CentralBoiler_CoolingPower(i) = Val(TempArray(2))
                CentralBoiler_HeatingPower(i) = Val(TempArray(3))
                CentralBoiler_BoilerHeatingPower(i) = Val(TempArray(4))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Each category line holds a label and then six costs: three for power (equipment, level 1,
    ''' level 2) and three for PCA in the same order.
    ''' </summary>
    Public Sub ReadCapitalCostsPOU()
        'Reads data in CapPOU.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\CapPOU.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                Cap_POUPower_Equip(i) = Val(TempArray(1))
                Cap_POUPower_Level1(i) = Val(TempArray(2))
                Cap_POUPower_Level2(i) = Val(TempArray(3))
                Cap_POUPCA_Equip(i) = Val(TempArray(4))
                Cap_POUPCA_Level1(i) = Val(TempArray(5))
                Cap_POUPCA_Level2(i) = Val(TempArray(6))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Each category line holds a label, a power equipment cost and a PCA equipment cost.
    ''' </summary>
    Public Sub ReadCapitalCostsCentral()
        'Reads data in CapCentral.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\CapCentral.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 5
                TempArray = sr.ReadLine.Split(",")
                TempString1 = TempArray(0)
                Cap_CentralPower_Equip(i) = Val(TempArray(1))
                Cap_CentralPCA_Equip(i) = Val(TempArray(2))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' After the header come twelve lines, one per gate band, and field 0 is kept as text because
    ''' it is the band label.
    ''' </summary>
    Public Sub ReadMaintCosts()
        'Reads data in MaintCost.txt into program

        Dim sr As IO.StreamReader
        Dim TempArray() As String
        Dim i As Integer

        sr = New IO.StreamReader(CurDir() & "\MaintCost.txt")
        Try
            TempString1 = sr.ReadLine
            For i = 1 To 12
                TempArray = sr.ReadLine.Split(",")
                Maint_NumGates(i) = TempArray(0)
                Maint_POU(i) = Val(TempArray(1))
                Maint_Central(i) = Val(TempArray(2))
            Next i
        Finally
            sr.Close()
        End Try

    End Sub

    Public Sub LoadStudyIntoGrid()
        'procedure loads study data into textboxes

        StudyTitle = StudyTitle.Replace("""", "")
        AGP.StudyTextBox.Text = StudyTitle
        Description = Description.Replace("""", "")
        AGP.DescriptionTextBox.Text = Description
        ' Assigning the Single to Text formats it in the current culture, matching the way
        ' ReadFromGrids parses it back.
        AGP.NumberYearsTextBox.Text = NumYears

    End Sub

    Public Sub LoadAirportSpecificInputIntoGrid()
        'Loads Airport Specific Input data into form textboxes

        Dim i As Integer 'loop index

        AGP.ColdTextBox.Text = ColdPercent
        AGP.NeutralTextBox.Text = NeutralPercent
        AGP.HotTextBox.Text = HotPercent

        ' The total is computed only here at load time, for example 30 + 50 + 20 = 100. It is
        ' shown in its own box and not recomputed when the three percentages are read back.
        WeatherTotalPercent = ColdPercent + NeutralPercent + HotPercent
        AGP.TotalWeatherTextBox.Text = WeatherTotalPercent
        AGP.JetFuelCostTextBox.Text = JetFuelCost
        AGP.AvgElecCostTextBox.Text = Op_Elec
        AGP.AvgNatGasCostTextBox.Text = Op_NatGas

        For i = 1 To 5
            ' Cell 0 takes its label from AcftCat, so these rows have empty labels unless
            ' InitValues ran first.
            AGP.LTOGatesGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.LTOGatesGrid.Rows(i - 1).Cells(1).Value = NumLTOs(i)
            AGP.LTOGatesGrid.Rows(i - 1).Cells(2).Value = NumGates(i)
        Next i

    End Sub

    Public Sub LoadOperationsIntoGrid()
        'Loads Operations data into form data grid

        Dim i As Integer

        ' Rows 0 to 4 must already exist, as SetupGrids adds them, or the Rows(i - 1) indexing
        ' throws.
        For i = 1 To 5
            AGP.OpGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.OpGrid.Rows(i - 1).Cells(1).Value = APUStart(i)
            AGP.OpGrid.Rows(i - 1).Cells(2).Value = GateIn(i)
            AGP.OpGrid.Rows(i - 1).Cells(3).Value = MainEngineStart(i)
            AGP.OpGrid.Rows(i - 1).Cells(4).Value = GateOut(i)
        Next i

    End Sub

    Public Sub LoadAPUEFsIntoGrid()
        'Loads APU EF data into form data grid

        Dim i As Integer

        For i = 1 To 5
            AGP.APUEFGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(1).Value = NL_FF(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(2).Value = NL_EICO2(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(3).Value = NL_EICO(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(4).Value = NL_EITHC(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(5).Value = NL_EINOx(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(6).Value = ECS_FF(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(7).Value = ECS_EICO2(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(8).Value = ECS_EICO(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(9).Value = ECS_EITHC(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(10).Value = ECS_EINOx(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(11).Value = MES_FF(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(12).Value = MES_EICO2(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(13).Value = MES_EICO(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(14).Value = MES_EITHC(i)
            AGP.APUEFGrid.Rows(i - 1).Cells(15).Value = MES_EINOx(i)
        Next i

    End Sub

    Public Sub LoadAltSysEFsIntoGrid()
        'Loads alternative system EFs into form textboxes

        AGP.Electric_CO2EFTextBox.Text = Elec_CO2EF
        AGP.Electric_COEFTextBox.Text = Elec_COEF
        AGP.Electric_VOCEFTextBox.Text = Elec_VOCEF
        AGP.Electric_NOxEFTextBox.Text = Elec_NOxEF
        AGP.NatGas_CO2EFTextBox.Text = NatGas_CO2EF
        AGP.NatGas_COEFTextBox.Text = NatGas_COEF
        AGP.NatGas_VOCEFTextBox.Text = NatGas_VOCEF
        AGP.NatGas_NOxEFTextBox.Text = NatGas_NOxEF

    End Sub

    ''' <summary>
    ''' Cells 1 to 3 must stay in step with the cell indices used for POUPowerGrid in ReadFromGrids.
    ''' </summary>
    Public Sub LoadPOUPowerIntoGrid()
        'Loads POU power data into form data grid

        Dim i As Integer

        For i = 1 To 5
            AGP.POUPowerGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.POUPowerGrid.Rows(i - 1).Cells(1).Value = POU_GrndPower(i)
            AGP.POUPowerGrid.Rows(i - 1).Cells(2).Value = POU_CoolingPower(i)
            AGP.POUPowerGrid.Rows(i - 1).Cells(3).Value = POU_HeatingPower(i)
        Next i

    End Sub

    Public Sub LoadCentralPowerIntoGrid()
        'Loads Central power data into form data grid

        Dim i As Integer

        For i = 1 To 5
            AGP.CentralPowerGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.CentralPowerGrid.Rows(i - 1).Cells(1).Value = Central_GrndPower(i)
            AGP.CentralPowerGrid.Rows(i - 1).Cells(2).Value = Central_CoolingPower(i)
            AGP.CentralPowerGrid.Rows(i - 1).Cells(3).Value = Central_HeatingPower(i)
        Next i

    End Sub

    Public Sub LoadCentralBoilerPowerIntoGrid()
        'Loads Central Boiler power data into form data grid

        Dim i As Integer

        For i = 1 To 5
            AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(1).Value = CentralBoiler_GrndPower(i)
            AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(2).Value = CentralBoiler_CoolingPower(i)
            AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(3).Value = CentralBoiler_HeatingPower(i)
            AGP.CentralBoilerPowerGrid.Rows(i - 1).Cells(4).Value = CentralBoiler_BoilerHeatingPower(i)
        Next i

    End Sub
    ''' <summary>
    ''' Cells 1 to 3 hold the power costs and cells 4 to 6 the PCA costs, the same positions
    ''' ReadFromGrids reads them from.
    ''' </summary>
    Public Sub LoadCapitalCostsPOUIntoGrid()
        'Loads Capital Costs associated with POU into form data grid

        Dim i As Integer

        For i = 1 To 5
            AGP.CapPOUGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.CapPOUGrid.Rows(i - 1).Cells(1).Value = Cap_POUPower_Equip(i)
            AGP.CapPOUGrid.Rows(i - 1).Cells(2).Value = Cap_POUPower_Level1(i)
            AGP.CapPOUGrid.Rows(i - 1).Cells(3).Value = Cap_POUPower_Level2(i)
            AGP.CapPOUGrid.Rows(i - 1).Cells(4).Value = Cap_POUPCA_Equip(i)
            AGP.CapPOUGrid.Rows(i - 1).Cells(5).Value = Cap_POUPCA_Level1(i)
            AGP.CapPOUGrid.Rows(i - 1).Cells(6).Value = Cap_POUPCA_Level2(i)
        Next i

    End Sub

    Public Sub LoadCapitalCostsCentralIntoGrid()
        'Loads Capital Costs associated with Central System into form data grid

        Dim i As Integer

        For i = 1 To 5
            AGP.CapCentralGrid.Rows(i - 1).Cells(0).Value = AcftCat(i)
            AGP.CapCentralGrid.Rows(i - 1).Cells(1).Value = Cap_CentralPower_Equip(i)
            AGP.CapCentralGrid.Rows(i - 1).Cells(2).Value = Cap_CentralPCA_Equip(i)
        Next i
    End Sub

    ''' <summary>
    ''' Twelve rows, matching the twelve rows SetupGrids adds to MaintGrid. Cell 0 shows the
    ''' gate-band text, which ReadFromGrids copies back without parsing.
    ''' </summary>
    Public Sub LoadMaintCostsIntoGrid()
        'Loads maintenance cost information into form data grid

        Dim i As Integer

        For i = 1 To 12
            AGP.MaintGrid.Rows(i - 1).Cells(0).Value = Maint_NumGates(i)
            AGP.MaintGrid.Rows(i - 1).Cells(1).Value = Maint_POU(i)
            AGP.MaintGrid.Rows(i - 1).Cells(2).Value = Maint_Central(i)
        Next i

    End Sub
End Module
