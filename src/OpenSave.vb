' Writes the current study to a comma-separated text file and reads it back into the same shared
' variables. SaveFile writes fixed sections in a fixed order, each after a blank line and a header
' line, with one row per aircraft category (indices 1 to 5) or per maintenance row (1 to 12).
' OpenFile walks the file in exactly that order and drops blank and header lines by position, not
' by searching for them. Both use FileName as the path and set FileSaved only when they finish
' without an exception, so any change to a section's layout must be made in both methods together.
Imports System.IO

Module OpenSave
#Region "SAVE PROCEDURE"
    ''' <summary>
    ''' Writes the file at FileName, replacing any existing content, from the shared study
    ''' variables. Numbers go through Str, which always uses a period, and Trim, which drops the
    ''' leading space Str gives to non-negative values: Str(2.5) is " 2.5", written as "2.5".
    ''' </summary>
    Public Sub SaveFile()
        Dim fcount As Integer
        Dim ldf As StreamWriter
        ' The writer is created before the Try, so if the path cannot be opened the exception
        ' leaves at once, with nothing to close and FileSaved unchanged.
        ldf = New StreamWriter(FileName)
        Try
            ldf.WriteLine("STUDY SETUP")
            ldf.WriteLine(StudyTitle)
            ' A multi-line description is written with its own line breaks, so it can span several
            ' file lines; the marker line that follows is what lets OpenFile find its end.
            ldf.WriteLine(Description)
            ldf.WriteLine("***End Description***")
            ldf.WriteLine(Trim(Str(NumYears)))

            ' Each blank line plus the header after it forms a pair that OpenFile skips with two
            ' discarded reads, so adding or removing either line shifts every later section.
            ldf.WriteLine()
            ldf.WriteLine("AIRPORT SPECIFIC INPUT")
            ldf.WriteLine(Trim(Str(ColdPercent)) & "," & Trim(Str(NeutralPercent)) & "," & Trim(Str(HotPercent)))
            ldf.WriteLine(Trim(Str(JetFuelCost)) & "," & Trim(Str(Op_Elec)) & "," & Trim(Str(Op_NatGas)))

            For fcount = 1 To 5
                ' Column 0 holds the category name for readability; OpenFile skips it and never
                ' restores the names from the file.
                ldf.WriteLine(AcftCat(fcount) & "," & Trim(Str(NumLTOs(fcount))) & "," & Trim(Str(NumGates(fcount))))
            Next fcount

            ldf.WriteLine()
            ldf.WriteLine("OPERATIONS")
            For fcount = 1 To 5
                ldf.WriteLine(AcftCat(fcount) & "," & Trim(Str(APUStart(fcount))) & "," & _
                              Trim(Str(GateOut(fcount))) & "," & _
                              Trim(Str(MainEngineStart(fcount))) & "," & _
                              Trim(Str(GateIn(fcount))))
            Next fcount

            ldf.WriteLine()
            ldf.WriteLine("APU EF")
            For fcount = 1 To 5
                ldf.WriteLine(AcftCat(fcount) & "," & _
                              Trim(Str(NL_FF(fcount))) & "," & _
                              Trim(Str(NL_EICO2(fcount))) & "," & _
                              Trim(Str(NL_EICO(fcount))) & "," & _
                              Trim(Str(NL_EITHC(fcount))) & "," & _
                              Trim(Str(NL_EINOx(fcount))) & "," & _
                              Trim(Str(ECS_FF(fcount))) & "," & _
                              Trim(Str(ECS_EICO2(fcount))) & "," & _
                              Trim(Str(ECS_EICO(fcount))) & "," & _
                              Trim(Str(ECS_EITHC(fcount))) & "," & _
                              Trim(Str(ECS_EINOx(fcount))) & "," & _
                              Trim(Str(MES_FF(fcount))) & "," & _
                              Trim(Str(MES_EICO2(fcount))) & "," & _
                              Trim(Str(MES_EICO(fcount))) & "," & _
                              Trim(Str(MES_EITHC(fcount))) & "," & _
                              Trim(Str(MES_EINOx(fcount))))
            Next fcount

            ldf.WriteLine()
            ldf.WriteLine("ALTERNATIVE SYSTEM EF")
            ldf.WriteLine(Trim(Str(NatGas_CO2EF)) & "," & _
                          Trim(Str(NatGas_COEF)) & "," & _
                          Trim(Str(NatGas_VOCEF)) & "," & _
                          Trim(Str(NatGas_NOxEF)))
            ldf.WriteLine(Trim(Str(Elec_CO2EF)) & "," & _
                          Trim(Str(Elec_COEF)) & "," & _
                          Trim(Str(Elec_VOCEF)) & "," & _
                          Trim(Str(Elec_NOxEF)))

            ldf.WriteLine()
            ldf.WriteLine("POU POWER")
            For fcount = 1 To 5
                ldf.WriteLine(AcftCat(fcount) & "," & _
                              Trim(Str(POU_GrndPower(fcount))) & "," & _
                              Trim(Str(POU_CoolingPower(fcount))) & "," & _
                              Trim(Str(POU_HeatingPower(fcount))))
            Next fcount

            ldf.WriteLine()
            ldf.WriteLine("CENTRAL POWER")
            For fcount = 1 To 5
                ldf.WriteLine(AcftCat(fcount) & "," & _
                              Trim(Str(Central_GrndPower(fcount))) & "," & _
                              Trim(Str(Central_CoolingPower(fcount))) & "," & _
                              Trim(Str(Central_HeatingPower(fcount))))
            Next fcount

            ldf.WriteLine()
            ldf.WriteLine("CENTRAL POWER WITH AIRPORT BOILER")
            For fcount = 1 To 5
                ldf.WriteLine(AcftCat(fcount) & "," & _
                              Trim(Str(CentralBoiler_GrndPower(fcount))) & "," & _
                              Trim(Str(CentralBoiler_CoolingPower(fcount))) & "," & _
                              Trim(Str(CentralBoiler_HeatingPower(fcount))) & "," & _
                              Trim(Str(CentralBoiler_BoilerHeatingPower(fcount))))
            Next fcount

            ldf.WriteLine()
            ldf.WriteLine("CAPITAL COSTS")
            For fcount = 1 To 5
                ldf.WriteLine(AcftCat(fcount) & "," & _
                              Trim(Str(Cap_POUPower_Equip(fcount))) & "," & _
                              Trim(Str(Cap_POUPower_Level1(fcount))) & "," & _
                              Trim(Str(Cap_POUPower_Level2(fcount))) & "," & _
                              Trim(Str(Cap_POUPCA_Equip(fcount))) & "," & _
                              Trim(Str(Cap_POUPCA_Level1(fcount))) & "," & _
                              Trim(Str(Cap_POUPCA_Level2(fcount))))
            Next fcount
            ' This second capital-cost block has no blank line or header of its own, so OpenFile
            ' reads it straight after the first five rows.
            For fcount = 1 To 5
                ldf.WriteLine(AcftCat(fcount) & "," & _
                              Trim(Str(Cap_CentralPower_Equip(fcount))) & "," & _
                              Trim(Str(Cap_CentralPCA_Equip(fcount))))
            Next fcount

            ldf.WriteLine()
            ldf.WriteLine("MAINTENANCE COSTS")
            For fcount = 1 To 12
                ' Maint_NumGates goes out as its plain string form, without Trim(Str()), and
                ' OpenFile stores column 0 back as raw text, not as a number.
                ldf.WriteLine(Maint_NumGates(fcount) & "," & _
                              Trim(Str(Maint_POU(fcount))) & "," & _
                              Trim(Str(Maint_Central(fcount))))
            Next fcount
        Finally
            ' Close flushes the buffered lines to disk and runs even if a write throws, so the
            ' file handle is always released; after an exception the file may hold only the
            ' sections written so far.
            ldf.Close()
        End Try

        ' Marks the study as matching the file on disk, once the close has put every line there.
        FileSaved = True

    End Sub
#End Region

#Region "OPEN PROCEDURE"

    ''' <summary>
    ''' Loads a study saved by SaveFile, reading line by line in the same section order. Any short
    ''' line or missing line raises an exception: Split yields too few fields, or ReadLine returns
    ''' Nothing at the end of the file and the Split call fails. Values already assigned before the
    ''' failure stay in the shared variables.
    ''' </summary>
    Public Sub OpenFile()
        Dim counter As Integer
        Dim ldf As StreamReader
        Dim StringArray() As String

        ldf = New StreamReader(FileName)
        Try
            ' Drops the "STUDY SETUP" header.
            TempString1 = ldf.ReadLine()
            StudyTitle = ldf.ReadLine()
            ' The first description line is read before the loop. The description then grows one line
            ' at a time until the marker line or the end of the file, so a description line that
            ' equals the marker ends it early.
            Description = ldf.ReadLine()
            ' p acts as the stop flag for the loop below: 0 while reading, 1 once the marker is
            ' seen.
            p = 0
            ' Example: lines "A", "B", marker give Description = "A" before the loop, then "A" &
            ' vbCrLf & "B", after which the marker sets p to 1.
            While p <> 1 And Not ldf.EndOfStream
                TempString1 = ldf.ReadLine()
                If TempString1 <> "***End Description***" Then
                    Description = Description & vbCrLf & TempString1
                Else
                    p = 1
                End If
            End While
            TempString1 = ldf.ReadLine()
            ' Val reads the leading numeric part and gives 0 for text with no number, so a blank
            ' or damaged line here loads as 0 years instead of failing.
            NumYears = Val(TempString1)
            ' Drops the blank line and the "AIRPORT SPECIFIC INPUT" header.
            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            ' Values are found by position after splitting on commas, so a category name or value
            ' containing a comma would shift every later field in its row.
            StringArray = ldf.ReadLine().Split(",")
            ColdPercent = Val(StringArray(0))
            NeutralPercent = Val(StringArray(1))
            HotPercent = Val(StringArray(2))
            StringArray = ldf.ReadLine().Split(",")
            JetFuelCost = Val(StringArray(0))
            Op_Elec = Val(StringArray(1))
            Op_NatGas = Val(StringArray(2))

            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                ' Index 0, the category name, is skipped; only the two counts are stored.
                NumLTOs(counter) = Val(StringArray(1))
                NumGates(counter) = Val(StringArray(2))
            Next counter

            ' Drops the blank line and the "OPERATIONS" header; each later pair of discarded reads
            ' skips the blank line and header of the next section the same way.
            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                ' From here on, fields are parsed in the invariant culture, the period form that Str
                ' writes whatever the regional settings, rather than with Val, so an empty field
                ' raises an exception instead of giving 0.
                APUStart(counter) = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
                GateOut(counter) = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
                MainEngineStart(counter) = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)
                GateIn(counter) = Single.Parse(StringArray(4), Globalization.CultureInfo.InvariantCulture)
            Next counter

            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            ' Each APU row carries sixteen columns: the name, then five values for each of three
            ' groups in the order SaveFile wrote them, so the column indices here must match that
            ' write order exactly.
            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                NL_FF(counter) = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
                NL_EICO2(counter) = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
                NL_EICO(counter) = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)
                NL_EITHC(counter) = Single.Parse(StringArray(4), Globalization.CultureInfo.InvariantCulture)
                NL_EINOx(counter) = Single.Parse(StringArray(5), Globalization.CultureInfo.InvariantCulture)
                ECS_FF(counter) = Single.Parse(StringArray(6), Globalization.CultureInfo.InvariantCulture)
                ECS_EICO2(counter) = Single.Parse(StringArray(7), Globalization.CultureInfo.InvariantCulture)
                ECS_EICO(counter) = Single.Parse(StringArray(8), Globalization.CultureInfo.InvariantCulture)
                ECS_EITHC(counter) = Single.Parse(StringArray(9), Globalization.CultureInfo.InvariantCulture)
                ECS_EINOx(counter) = Single.Parse(StringArray(10), Globalization.CultureInfo.InvariantCulture)
                MES_FF(counter) = Single.Parse(StringArray(11), Globalization.CultureInfo.InvariantCulture)
                MES_EICO2(counter) = Single.Parse(StringArray(12), Globalization.CultureInfo.InvariantCulture)
                MES_EICO(counter) = Single.Parse(StringArray(13), Globalization.CultureInfo.InvariantCulture)
                MES_EITHC(counter) = Single.Parse(StringArray(14), Globalization.CultureInfo.InvariantCulture)
                MES_EINOx(counter) = Single.Parse(StringArray(15), Globalization.CultureInfo.InvariantCulture)
            Next counter

            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            ' Two rows with no category column, so the fields start at index 0: natural gas first,
            ' then electricity.
            StringArray = ldf.ReadLine().Split(",")
            NatGas_CO2EF = Single.Parse(StringArray(0), Globalization.CultureInfo.InvariantCulture)
            NatGas_COEF = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
            NatGas_VOCEF = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
            NatGas_NOxEF = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)
            StringArray = ldf.ReadLine().Split(",")
            Elec_CO2EF = Single.Parse(StringArray(0), Globalization.CultureInfo.InvariantCulture)
            Elec_COEF = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
            Elec_VOCEF = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
            Elec_NOxEF = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)

            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                POU_GrndPower(counter) = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
                POU_CoolingPower(counter) = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
                POU_HeatingPower(counter) = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)
            Next counter

            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                Central_GrndPower(counter) = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
                Central_CoolingPower(counter) = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
                Central_HeatingPower(counter) = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)
            Next counter

            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                CentralBoiler_GrndPower(counter) = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
                CentralBoiler_CoolingPower(counter) = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
                CentralBoiler_HeatingPower(counter) = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)
                CentralBoiler_BoilerHeatingPower(counter) = Single.Parse(StringArray(4), Globalization.CultureInfo.InvariantCulture)
            Next counter

            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                Cap_POUPower_Equip(counter) = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
                Cap_POUPower_Level1(counter) = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
                Cap_POUPower_Level2(counter) = Single.Parse(StringArray(3), Globalization.CultureInfo.InvariantCulture)
                Cap_POUPCA_Equip(counter) = Single.Parse(StringArray(4), Globalization.CultureInfo.InvariantCulture)
                Cap_POUPCA_Level1(counter) = Single.Parse(StringArray(5), Globalization.CultureInfo.InvariantCulture)
                Cap_POUPCA_Level2(counter) = Single.Parse(StringArray(6), Globalization.CultureInfo.InvariantCulture)
            Next counter
            ' Reads the second capital-cost block right after the first, with no discarded lines,
            ' matching SaveFile.
            For counter = 1 To 5
                StringArray = ldf.ReadLine().Split(",")
                Cap_CentralPower_Equip(counter) = Single.Parse(StringArray(1), Globalization.CultureInfo.InvariantCulture)
                Cap_CentralPCA_Equip(counter) = Single.Parse(StringArray(2), Globalization.CultureInfo.InvariantCulture)
            Next counter

            TempString1 = ldf.ReadLine()
            TempString1 = ldf.ReadLine()
            ' Twelve maintenance rows, the same count SaveFile writes.
            For counter = 1 To 12
                StringArray = ldf.ReadLine().Split(",")
                Maint_NumGates(counter) = StringArray(0)
                ' Val is used again here, so an empty or non-numeric maintenance cost loads as 0
                ' instead of raising an exception.
                Maint_POU(counter) = Val(StringArray(1))
                Maint_Central(counter) = Val(StringArray(2))
            Next counter

            ' Placed inside the Try after the last read, so it runs only when every section
            ' parsed, marking the loaded study as matching the file.
            FileSaved = True
        Finally
            ' Releases the file whether or not parsing succeeded; any exception still reaches the
            ' caller after this.
            ldf.Close()
        End Try
    End Sub
#End Region

End Module
