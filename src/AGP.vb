''' <summary>
''' Main window: one tab a data file, and the menu that runs the study.
''' </summary>
Public Class AGP

    ' Set while values are loaded into the form, so that only a user's edit clears FileSaved.
    Private Loading As Boolean

    Private Sub AGP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Labels and flags first, then the grid rows that the loads write into, then the data files
        ' that fill the variables, and last the copy of those variables into the tabs.
        InitValues()
        SetupGrids()
        ReadDefaults()
        LoadIntoGrids()

    End Sub

    ''' <summary>
    ''' Keeps the total in step with the three percentages, as LoadAirportSpecificInputIntoGrid
    ''' computes it.
    ''' </summary>
    Private Sub WeatherTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColdTextBox.TextChanged, NeutralTextBox.TextChanged, HotTextBox.TextChanged
        TotalWeatherTextBox.Text = ReadNumber(ColdTextBox.Text) + ReadNumber(NeutralTextBox.Text) + ReadNumber(HotTextBox.Text)
    End Sub

    ''' <summary>
    ''' Emissions before costs, since the costs read the emission totals; ViewResults then builds
    ''' the report because CalcExists is set.
    ''' </summary>
    Private Sub CalculateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateToolStripMenuItem.Click
        ReadFromGrids()
        CalculateEmissions()
        CalculateCosts()
        CalcExists = True
        ViewResults.Show()
    End Sub

    Private Sub ViewResultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewResultsToolStripMenuItem.Click
        ViewResults.Show()
    End Sub

    ''' <summary>
    ''' Writes ResultsFile.csv from the inputs as they are now and opens it in Excel.
    ''' </summary>
    Private Sub OpenResultsInExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenResultsInExcelToolStripMenuItem.Click
        ReadFromGrids()
        CalculateEmissions()
        CalculateCosts()
        CreateResults()
        SaveResults()
        OpenExcel()
    End Sub

    ''' <summary>
    ''' A user's edit of any box or cell leaves the study unsaved.
    ''' </summary>
    Private Sub Input_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudyTextBox.TextChanged, DescriptionTextBox.TextChanged, NumberYearsTextBox.TextChanged, ColdTextBox.TextChanged, NeutralTextBox.TextChanged, HotTextBox.TextChanged, JetFuelCostTextBox.TextChanged, AvgElecCostTextBox.TextChanged, AvgNatGasCostTextBox.TextChanged, Electric_CO2EFTextBox.TextChanged, Electric_COEFTextBox.TextChanged, Electric_VOCEFTextBox.TextChanged, Electric_NOxEFTextBox.TextChanged, NatGas_CO2EFTextBox.TextChanged, NatGas_COEFTextBox.TextChanged, NatGas_VOCEFTextBox.TextChanged, NatGas_NOxEFTextBox.TextChanged, LTOGatesGrid.CellValueChanged, OpGrid.CellValueChanged, APUEFGrid.CellValueChanged, POUPowerGrid.CellValueChanged, CentralPowerGrid.CellValueChanged, CentralBoilerPowerGrid.CellValueChanged, CapPOUGrid.CellValueChanged, CapCentralGrid.CellValueChanged, MaintGrid.CellValueChanged
        If Not Loading Then FileSaved = False
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
            OpenStudy()
        End If
    End Sub

    ''' <summary>
    ''' Reads the study file named by FileName and shows it on every tab.
    ''' </summary>
    Friend Sub OpenStudy()
        OpenFile()
        Loading = True
        LoadIntoGrids()
        Loading = False
    End Sub

    ''' <summary>
    ''' Saves to the study's own file, or asks for one where there is none yet.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If FileName <> "" Then
            ReadFromGrids()
            SaveFile()
        Else
            SaveAsToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveFileDialog1.FileName = ""
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            FileName = SaveFileDialog1.FileName
            SaveToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Exit and the window's own close both come here. Yes saves as File > Save does, and the
    ''' window stays open if that save did not happen.
    ''' </summary>
    Private Sub AGP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not FileSaved Then
            Select Case MsgBox("Save the changes to this study?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
                Case MsgBoxResult.Yes
                    SaveToolStripMenuItem_Click(sender, e)
                    e.Cancel = Not FileSaved
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub RegDistButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegDistButton.Click
        RegDistFrm.Show()
    End Sub

    Private Sub UsersGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        MsgBox(My.Resources.Users_Guide_for_TEECAAS, MsgBoxStyle.Information, "User's Guide")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
