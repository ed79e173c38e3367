''' <summary>
''' Main window: one tab a data file, and the menu that runs the study.
''' </summary>
Public Class AGP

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
        TotalWeatherTextBox.Text = CSng(Val(ColdTextBox.Text)) + CSng(Val(NeutralTextBox.Text)) + CSng(Val(HotTextBox.Text))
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

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
