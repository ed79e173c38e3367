''' <summary>
''' Runs the report through the main window's menu, each test from a fresh window with the sample
''' data. The tests expect Calculate to leave the main window disabled until the report's Close
''' button is pressed.
''' </summary>
Public Class ResultsTests
    <Fact>
    Public Sub CalculateShowsOneReportThatFollowsTheLTOCount()
        Dim Form = MainWindow.Fresh()
        Form.CalculateToolStripMenuItem.PerformClick()
        Assert.False(Form.Enabled)
        ' Val reads the first number after the Narrow Body label, the value that the doubled LTO
        ' count is checked against.
        Dim Before = CSng(Val(Row(Report.TB1.Text, "Narrow Body")(1)))
        Report.CloseButton.PerformClick()
        Assert.True(Form.Enabled)

        ' Doubling the sample's 40000 LTOs must double that value, and the second Calculate must
        ' show one report, not two.
        Form.LTOGatesGrid.Rows(0).Cells(1).Value = "80000"
        Form.CalculateToolStripMenuItem.PerformClick()
        Dim Shown = Report.TB1.Text
        Assert.Equal(2 * Before, CSng(Val(Row(Shown, "Narrow Body")(1))), 3)
        Assert.Equal(1, Count(Shown, "Study Name = "))
        Report.CloseButton.PerformClick()

        ' View Results shows the last report again, once.
        Form.ViewResultsToolStripMenuItem.PerformClick()
        Assert.Equal(Shown, Report.TB1.Text)
        Report.CloseButton.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveResultsWritesTheShownReport()
        Dim Form = MainWindow.Fresh()
        Form.CalculateToolStripMenuItem.PerformClick()
        Dim Target = Path.Combine(CurDir(), "saved-results.csv")
        Report.WriteResults(Target)
        ' The file must hold RText exactly, with one newline after it.
        Assert.Equal(RText & Environment.NewLine, File.ReadAllText(Target))
        Report.CloseButton.PerformClick()
    End Sub

    <Fact>
    Public Sub ExcelExportWritesOneReportOfTheCurrentInputs()
        Dim Form = MainWindow.Fresh()
        ' Console output is captured to see which file was opened, and the old writer is restored
        ' before any assertion runs.
        Dim Output = System.Console.Out
        Dim Console = New StringWriter()
        System.Console.SetOut(Console)
        Form.OpenResultsInExcelToolStripMenuItem.PerformClick()
        Form.NumberYearsTextBox.Text = "40"
        Form.StudyTextBox.Text = "Terminal {B}"
        Form.OpenResultsInExcelToolStripMenuItem.PerformClick()
        System.Console.SetOut(Output)

        Dim Written = File.ReadAllText("ResultsFile.csv")
        Assert.Equal(1, Count(Written, "Study Name = "))
        Assert.Contains("Number of Years = 40", Written)
        Assert.Contains("Study Name = Terminal {B}", Written)
        ' Workbooks.Open writes the name of the file it opened to the console.
        Assert.Contains("ResultsFile.csv", Console.ToString())

        ' The report window then shows one report too, not one added to the export's.
        Form.ViewResultsToolStripMenuItem.PerformClick()
        Assert.Equal(1, Count(Report.TB1.Text, "Study Name = "))
        Assert.Contains("Number of Years = 40", Report.TB1.Text)
        Report.CloseButton.PerformClick()
    End Sub
End Class
