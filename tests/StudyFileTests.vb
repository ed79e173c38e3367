''' <summary>
''' Checks a study's round trip through Save and OpenStudy, that FileSaved clears on user edits but
''' not on loads, and that a study opens and calculates to the same numbers under a comma-decimal
''' culture. Snapshot turns the whole window into one string to compare, and Edit changes a spread
''' of values across the tabs.
''' </summary>
Public Class StudyFileTests
    ''' <summary>
    ''' Every box and cell of the main window, numbers read as the program reads them.
    ''' </summary>
    Private Shared Function Snapshot(ByVal Form As AGP) As String
        Dim Values As New List(Of String) From {Form.StudyTextBox.Text, Form.DescriptionTextBox.Text}
        For Each Box In {Form.NumberYearsTextBox, Form.ColdTextBox, Form.NeutralTextBox, Form.HotTextBox, Form.JetFuelCostTextBox,
                         Form.AvgElecCostTextBox, Form.AvgNatGasCostTextBox, Form.Electric_CO2EFTextBox, Form.Electric_COEFTextBox,
                         Form.Electric_VOCEFTextBox, Form.Electric_NOxEFTextBox, Form.NatGas_CO2EFTextBox, Form.NatGas_COEFTextBox,
                         Form.NatGas_VOCEFTextBox, Form.NatGas_NOxEFTextBox}
            ' Val always reads a period as the decimal point, and CSng then CStr give a typed "7"
            ' and a cell holding the Single 7 the same text.
            Values.Add(CStr(CSng(Val(Box.Text))))
        Next
        For Each Grid In {Form.LTOGatesGrid, Form.OpGrid, Form.APUEFGrid, Form.POUPowerGrid, Form.CentralPowerGrid,
                          Form.CentralBoilerPowerGrid, Form.CapPOUGrid, Form.CapCentralGrid, Form.MaintGrid}
            For Each GridRow As DataGridViewRow In Grid.Rows
                ' Column 0 is the row label, such as ">100", so it is kept as text rather than
                ' read as a number.
                Values.Add(CStr(GridRow.Cells(0).Value))
                For c = 1 To Grid.Columns.Count - 1
                    Values.Add(CStr(CSng(Val(GridRow.Cells(c).Value))))
                Next
            Next
        Next
        Return String.Join("|", Values)
    End Function

    ''' <summary>
    ''' Changes one value on each of several tabs, as a user's edits would.
    ''' </summary>
    Private Shared Sub Edit(ByVal Form As AGP, ByVal Value As String)
        ' Each change goes through a control, so it raises the TextChanged or CellValueChanged
        ' event that Input_Changed handles.
        Form.NumberYearsTextBox.Text = Value
        Form.ColdTextBox.Text = Value
        Form.LTOGatesGrid.Rows(1).Cells(1).Value = Value
        Form.OpGrid.Rows(0).Cells(2).Value = Value
        Form.APUEFGrid.Rows(2).Cells(15).Value = Value
        Form.NatGas_NOxEFTextBox.Text = Value
        Form.CentralBoilerPowerGrid.Rows(4).Cells(4).Value = Value
        Form.CapCentralGrid.Rows(3).Cells(2).Value = Value
        Form.MaintGrid.Rows(11).Cells(2).Value = Value
    End Sub

    <Fact>
    Public Sub SavedStudyComesBackOnEveryTab()
        Dim Form = MainWindow.Fresh()
        ' Two lines check that a line break in the description survives the file.
        Form.DescriptionTextBox.Text = "First line" & vbCrLf & "Second line"
        Edit(Form, "7")
        Dim Saved = Snapshot(Form)
        ' With FileName set, Save writes straight to it and shows no dialog.
        FileName = Path.Combine(CurDir(), "study.txt")
        Form.SaveToolStripMenuItem.PerformClick()

        Edit(Form, "3")
        Form.DescriptionTextBox.Text = "Other"
        ' Confirms the edits changed the snapshot, so the reload has something to restore.
        Assert.NotEqual(Saved, Snapshot(Form))
        Form.OpenStudy()
        Assert.Equal(Saved, Snapshot(Form))
        Assert.Equal("First line" & vbCrLf & "Second line", Form.DescriptionTextBox.Text)
        Assert.Equal(">100", Form.MaintGrid.Rows(11).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub SavedFlagFollowsEditsButNotLoads()
        Dim Form = MainWindow.Fresh()
        Assert.False(FileSaved)
        FileName = Path.Combine(CurDir(), "flag-study.txt")
        Form.SaveToolStripMenuItem.PerformClick()
        Assert.True(FileSaved)
        Form.HotTextBox.Text = "25"
        Assert.False(FileSaved)
        ' OpenStudy sets Loading around LoadIntoGrids, so the load's own change events do not
        ' clear the flag.
        Form.OpenStudy()
        Assert.True(FileSaved)
        Form.CapPOUGrid.Rows(0).Cells(3).Value = "1"
        Assert.False(FileSaved)
    End Sub

    ''' <summary>
    ''' The report's fields as numbers, since Str may write 0.5 as ".5" or as "0.5".
    ''' </summary>
    Private Shared Function Values(ByVal Text As String) As Double()
        ' Val stops at the first character it cannot read, so each label reads as 0 and only the
        ' numbers decide the comparison.
        Return Array.ConvertAll(Text.Split({vbCrLf, ","}, StringSplitOptions.None), Function(Field) Val(Field))
    End Function

    <Fact>
    Public Sub StudyOpensAndCalculatesAlikeUnderACommaDecimalCulture()
        Dim Form = MainWindow.Fresh()
        ' Saving and calculating under the starting culture gives the reference report.
        FileName = Path.Combine(CurDir(), "culture-study.txt")
        Form.SaveToolStripMenuItem.PerformClick()
        Form.CalculateToolStripMenuItem.PerformClick()
        Dim Expected = Report.TB1.Text
        Report.CloseButton.PerformClick()

        ' The culture changes only for this thread and is restored in Finally, even if an
        ' assertion fails.
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            ' The file holds "0.095"; the boxes then show "0,1" for the electricity cost.
            Form.OpenStudy()
            ' The cell must hold the Single 0.095 after the file is read under de-DE.
            Assert.Equal(0.095F, Form.APUEFGrid.Rows(1).Cells(11).Value)
            Form.CalculateToolStripMenuItem.PerformClick()
            Assert.Equal(Values(Expected), Values(Report.TB1.Text))
            Report.CloseButton.PerformClick()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub
End Class
