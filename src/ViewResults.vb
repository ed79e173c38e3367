' Shows the study's results report in the TB1 text box and lets the user save it to a file. The
' report lives in the shared RText string. On load it is rebuilt from the shared calculation
' arrays and totals when CalcExists is set; otherwise the last build is reused. Building clears
' CalcExists, so a later opening shows the same report until another calculation sets the flag
' again. The save handler passes the path chosen in a dialog to WriteResults, which writes RText
' as it stands, and AGP is disabled on load and re-enabled by the close button.
Imports System.IO
Public Class ViewResults
    ''' <summary>
    ''' Picks one of three cases from CalcExists and RText. An earlier report with no new
    ''' calculation is shown again. No report at all leaves an empty box with saving turned off. A
    ''' new calculation rebuilds the report before it is shown.
    ''' </summary>
    Private Sub ViewResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This Procedure displays either the results file, or a copy of the most-recent calculation.

        Dim F As Integer


        ' Tool Tips

        Dim mytooltip As New ToolTip()
        ' AGP stays disabled until CloseButton_Click turns it back on.
        AGP.Enabled = False

        mytooltip.SetToolTip(Me.SaveResultsButton, "Click to save the results in a comma-delimited file")
        mytooltip.SetToolTip(Me.CloseButton, "Click to close this window")

        ' RText still holds the report built on an earlier load, so it is shown as is without
        ' touching the calculation values.
        If CalcExists = False And RText <> "" Then
            TB1.Text = RText

            ' TabIndex 0 puts the save button first in the tab order, since there is a report to
            ' save.
            SaveResultsButton.TabIndex = 0
        End If

        If CalcExists = False And RText = "" Then
            ' With no report there is nothing to write, so saving is turned off and the close
            ' button goes first in the tab order instead.
            SaveResultsButton.Enabled = False

            CloseButton.TabIndex = 0
        End If

        ' The new report replaces whatever RText held, which may be an earlier report.
        If CalcExists = True Then
            RText = ""

            ' Each line is comma-separated so the saved file reads as CSV. Str turns a number into
            ' text with a period as the decimal point whatever the locale, and Trim drops the
            ' leading space Str gives non-negative numbers, so 12.5 becomes " 12.5" and then
            ' "12.5".
            RText = RText + "TEECAAS Version 1.0" + vbCrLf
            RText = RText + "Study Name = " + StudyTitle + vbCrLf
            RText = RText + "Number of Gates = " + Trim(Str(NumGates_Total)) + vbCrLf
            RText = RText + "Number of Years = " + Trim(Str(NumYears)) + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + "YEARLY FUEL AND EMISSIONS*********************************************************************" + vbCrLf + vbCrLf

            RText = RText + "Auxiliary Power Unit (APU) Emissions (Total - All Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" + vbCrLf

            ' Categories are read from indices 1 to 5 of AcftCat and of each per-category array,
            ' so those arrays need an upper bound of at least 5; index 0 is not read here.
            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(APU_Final_FB(F))) + "," + Trim(Str(APU_Final_CO2(F))) + "," + Trim(Str(APU_Final_CO(F))) + "," + Trim(Str(APU_Final_THC(F))) + "," + Trim(Str(APU_Final_NOx(F))) + vbCrLf
            Next F


            ' The TOTAL row prints the separate total variables rather than summing the five rows
            ' above, so it agrees with them only as far as the calculation kept them in step.
            RText = RText + "TOTAL," + Trim(Str(APU_Total_FB)) + "," + Trim(Str(APU_Total_CO2)) + "," + Trim(Str(APU_Total_CO)) + "," + Trim(Str(APU_Total_THC)) + "," + Trim(Str(APU_Total_NOx)) + vbCrLf + vbCrLf

            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + "YEARLY FUEL AND EMISSIONS*********************************************************************" + vbCrLf + vbCrLf

            RText = RText + "Point of Use (POU) System Emissions (Gate In and Gate Out Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(POU_Final_Energy(F))) + "," + Trim(Str(POU_Final_CO2(F))) + "," + Trim(Str(POU_Final_CO(F))) + "," + Trim(Str(POU_Final_VOC(F))) + "," + Trim(Str(POU_Final_NOx(F))) + vbCrLf
            Next F


            RText = RText + "TOTAL," + Trim(Str(POU_Total_Energy)) + "," + Trim(Str(POU_Total_CO2)) + "," + Trim(Str(POU_Total_CO)) + "," + Trim(Str(POU_Total_VOC)) + "," + Trim(Str(POU_Total_NOx)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            ' The same start-mode APU table, from the APU_Final2 and APU_Total2 values, follows
            ' each of the POU, central and central-with-boiler gate-mode tables, so each system's
            ' block lists it in full.
            RText = RText + "Auxiliary Power Unit (APU) Emissions (APU Start and Main Engine Start Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(APU_Final2_FB(F))) + "," + Trim(Str(APU_Final2_CO2(F))) + "," + Trim(Str(APU_Final2_CO(F))) + "," + Trim(Str(APU_Final2_THC(F))) + "," + Trim(Str(APU_Final2_NOx(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(APU_Total2_FB)) + "," + Trim(Str(APU_Total2_CO2)) + "," + Trim(Str(APU_Total2_CO)) + "," + Trim(Str(APU_Total2_THC)) + "," + Trim(Str(APU_Total2_NOx)) + vbCrLf + vbCrLf

            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + "YEARLY FUEL AND EMISSIONS*********************************************************************" + vbCrLf + vbCrLf

            RText = RText + "Central System Emissions (Gate In and Gate Out Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(Central_Final_Energy(F))) + "," + Trim(Str(Central_Final_CO2(F))) + "," + Trim(Str(Central_Final_CO(F))) + "," + Trim(Str(Central_Final_VOC(F))) + "," + Trim(Str(Central_Final_NOx(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(Central_Total_Energy)) + "," + Trim(Str(Central_Total_CO2)) + "," + Trim(Str(Central_Total_CO)) + "," + Trim(Str(Central_Total_VOC)) + "," + Trim(Str(Central_Total_NOx)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Auxiliary Power Unit (APU) Emissions (APU Start and Main Engine Start Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(APU_Final2_FB(F))) + "," + Trim(Str(APU_Final2_CO2(F))) + "," + Trim(Str(APU_Final2_CO(F))) + "," + Trim(Str(APU_Final2_THC(F))) + "," + Trim(Str(APU_Final2_NOx(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(APU_Total2_FB)) + "," + Trim(Str(APU_Total2_CO2)) + "," + Trim(Str(APU_Total2_CO)) + "," + Trim(Str(APU_Total2_THC)) + "," + Trim(Str(APU_Total2_NOx)) + vbCrLf + vbCrLf

            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + "YEARLY FUEL AND EMISSIONS*********************************************************************" + vbCrLf + vbCrLf

            ' The central-with-boiler system is reported as two gate-mode tables,
            ' electricity-based here and boiler-based below, each drawn from its own energy and
            ' emission arrays.
            RText = RText + "Central System with Airport Boiler -- Electricity-based Emissions (Gate In and Gate Out Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(CentralBoiler_Final_Energy(F))) + "," + Trim(Str(CentralBoiler_Final_CO2(F))) + "," + Trim(Str(CentralBoiler_Final_CO(F))) + "," + Trim(Str(CentralBoiler_Final_VOC(F))) + "," + Trim(Str(CentralBoiler_Final_NOx(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(CentralBoiler_Total_Energy)) + "," + Trim(Str(CentralBoiler_Total_CO2)) + "," + Trim(Str(CentralBoiler_Total_CO)) + "," + Trim(Str(CentralBoiler_Total_VOC)) + "," + Trim(Str(CentralBoiler_Total_NOx)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Central System with Airport Boiler -- Boiler-based Emissions (Gate In and Gate Out Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Energy(MWh),CO2(Metric Tons),CO(kg),VOC(kg),NOx(kg)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(Boiler_Final_Energy(F))) + "," + Trim(Str(Boiler_Final_CO2(F))) + "," + Trim(Str(Boiler_Final_CO(F))) + "," + Trim(Str(Boiler_Final_VOC(F))) + "," + Trim(Str(Boiler_Final_NOx(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(Boiler_Total_Energy)) + "," + Trim(Str(Boiler_Total_CO2)) + "," + Trim(Str(Boiler_Total_CO)) + "," + Trim(Str(Boiler_Total_VOC)) + "," + Trim(Str(Boiler_Total_NOx)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Auxiliary Power Unit (APU) Emissions (APU Start and Main Engine Start Modes)" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,FB(Metric Tons),CO2(Metric Tons),CO(kg),THC(kg),NOx(kg)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(APU_Final2_FB(F))) + "," + Trim(Str(APU_Final2_CO2(F))) + "," + Trim(Str(APU_Final2_CO(F))) + "," + Trim(Str(APU_Final2_THC(F))) + "," + Trim(Str(APU_Final2_NOx(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(APU_Total2_FB)) + "," + Trim(Str(APU_Total2_CO2)) + "," + Trim(Str(APU_Total2_CO)) + "," + Trim(Str(APU_Total2_THC)) + "," + Trim(Str(APU_Total2_NOx)) + vbCrLf + vbCrLf


            ' Two star lines, a blank line and a third star line separate the emission tables from
            ' the cost tables that follow.
            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + vbCrLf
            RText = RText + "**********************************************************************************************" + vbCrLf

            RText = RText + "LIFE CYCLE COSTS******************************************************************************" + vbCrLf + vbCrLf
            ' Cost tables have only the category and one dollar value per row, and each system
            ' lists capital, operating and maintenance costs in that order.
            RText = RText + "Point of Use (POU) System Costs -- Capital Costs" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Capital Cost($)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(POU_Cap(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(POU_Cap_Total)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Point of Use (POU) System Costs -- Operating Costs" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Operating Cost($)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(POU_Oper(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(POU_Oper_Total)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            ' Maintenance cost is a single total with no per-category rows and no TOTAL label.
            RText = RText + "Point of Use (POU) System Costs -- Maintenance Costs" + vbCrLf + vbCrLf
            RText = RText + "Total Maintenance Cost($)" + vbCrLf
            RText = RText + Trim(Str(POU_Maint_Total)) + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + "LIFE CYCLE COSTS******************************************************************************" + vbCrLf + vbCrLf
            RText = RText + "Central System Costs -- Capital Costs" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Capital Cost($)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(Central_Cap(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(Central_Cap_Total)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Central System Costs -- Operating Costs" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Operating Cost($)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(Central_Oper(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(Central_Oper_Total)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Central System Costs -- Maintenance Costs" + vbCrLf + vbCrLf
            RText = RText + "Total Maintenance Cost($)" + vbCrLf
            RText = RText + Trim(Str(Central_Maint_Total)) + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "**********************************************************************************************" + vbCrLf
            RText = RText + "LIFE CYCLE COSTS******************************************************************************" + vbCrLf + vbCrLf
            RText = RText + "Central System with Airport Boiler Costs -- Capital Costs" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Capital Cost($)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(CentralBoiler_Cap(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(CentralBoiler_Cap_Total)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            ' The boiler system splits its operating cost into an electricity table and a natural
            ' gas table, each with its own TOTAL row.
            RText = RText + "Central System with Airport Boiler Costs -- Electricity Operating Costs" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Operating Cost($)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(CentralBoilerElec_Oper(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(CentralBoilerElec_Oper_Total)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Central System with Airport Boiler Costs -- Natural Gas (Boiler) Operating Costs" + vbCrLf + vbCrLf
            RText = RText + "Aircraft Category,Operating Cost($)" + vbCrLf

            For F = 1 To 5
                RText = RText + AcftCat(F) + "," + Trim(Str(CentralBoilerHeat_Oper(F))) + vbCrLf
            Next F

            RText = RText + "TOTAL," + Trim(Str(CentralBoilerHeat_Oper_Total)) + vbCrLf + vbCrLf

            RText = RText + vbCrLf
            RText = RText + "Central System with Airport Boiler Costs -- Maintenance Costs" + vbCrLf + vbCrLf
            RText = RText + "Total Maintenance Cost($)" + vbCrLf
            RText = RText + Trim(Str(CentralBoiler_Maint_Total)) + vbCrLf

            RText = RText + vbCrLf


            ' Display Results in Text Box

            TB1.Text = RText
            SaveResultsButton.TabIndex = 0
            ' The flag is cleared only after TB1 is filled, so an error while building leaves it
            ' set and the next load tries the build again.
            CalcExists = False
        End If
    End Sub
    ''' <summary>
    ''' Asks for a target file, then writes the current RText through WriteResults; a failure at any
    ''' step ends at Ender.
    ''' </summary>
    Private Sub SaveResultsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveResultsButton.Click

        'This Procedure Saves the Results File.

        ' Any error from here on, in WriteResults too, jumps to Ender, which tells the user that the
        ' results were not saved.
        On Error GoTo Ender

        ' Clearing FileName first means a cancelled dialog leaves it empty, which Ender uses to
        ' tell a cancel from a real failure.
        SaveFileDialog1.FileName = ""
        ' CurDir is the process's current directory at the moment of the call, so the dialog opens
        ' wherever that currently points.
        SaveFileDialog1.InitialDirectory = CurDir()
        ' Filter index 1 selects *.csv by default, matching the comma-separated layout of the
        ' report.
        SaveFileDialog1.Filter = "Comma Delimited Files (*.csv)|*.csv|All Files (*.*)|*.*"
        ' The dialog result is not checked. On cancel the empty FileName makes the StreamWriter
        ' constructor throw, and the error handler skips the write with no message.
        SaveFileDialog1.ShowDialog()
        ' The chosen path stays in the dialog: the global FileName is the study's own.
        WriteResults(SaveFileDialog1.FileName)
        ' Exit Sub keeps a successful save from falling through into the Ender message.
        Exit Sub

Ender:
        ' Err.Description carries the message of the failure, for example when the chosen file is
        ' locked or read-only.
        If SaveFileDialog1.FileName <> "" Then MsgBox("The results were not saved." & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Writes the shown report to ResultsPath.
    ''' </summary>
    Friend Sub WriteResults(ByVal ResultsPath As String)
        ' The constructor sits outside the Try: if it throws, there is no writer to close and the
        ' error goes straight to the caller. StreamWriter with a path creates the file or
        ' overwrites an existing one, writing UTF-8.
        Dim S As StreamWriter

        S = New StreamWriter(ResultsPath)
        Try
            ' WriteLine adds one more line break after RText, whose last line already ends in
            ' vbCrLf.
            S.WriteLine(RText)
        Finally
            ' Closing in Finally flushes the buffered text and releases the file even when the
            ' write throws; the exception still reaches the caller's handler.
            S.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Me.Close comes first, but the handler keeps running after it, so AGP is re-enabled after
    ''' this form starts closing.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        'This Procedure Closes This Window

        Me.Close()
        AGP.Enabled = True
    End Sub
End Class
