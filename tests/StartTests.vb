''' <summary>
''' Opens the main window as the program starts it and checks values that the sample data files put
''' on several tabs, from text boxes to grids.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowShowsTheSampleStudy()
        Dim Form = MainWindow.Fresh()
        Assert.Equal("Sample Airport Study", Form.StudyTextBox.Text)
        Assert.Equal("20", Form.NumberYearsTextBox.Text)
        Assert.Equal("100", Form.TotalWeatherTextBox.Text)
        Assert.Equal("Narrow Body", Form.LTOGatesGrid.Rows(0).Cells(0).Value)
        ' Numeric grid cells hold Single values, while text boxes and label cells hold strings, so
        ' the expected values differ in type.
        Assert.Equal(40000.0F, Form.LTOGatesGrid.Rows(0).Cells(1).Value)
        ' Operations.txt lists Gate Out before Gate In; the grid shows Gate In first.
        Assert.Equal(8.0F, Form.OpGrid.Rows(0).Cells(2).Value)
        Assert.Equal(10.0F, Form.OpGrid.Rows(0).Cells(4).Value)
        Assert.Equal(0.095F, Form.APUEFGrid.Rows(1).Cells(11).Value)
        Assert.Equal("550", Form.Electric_CO2EFTextBox.Text)
        Assert.Equal(13.0F, Form.CentralBoilerPowerGrid.Rows(4).Cells(4).Value)
        Assert.Equal(8000.0F, Form.CapPOUGrid.Rows(4).Cells(6).Value)
        Assert.Equal(">100", Form.MaintGrid.Rows(11).Cells(0).Value)
        Assert.Equal(5, Form.LTOGatesGrid.Rows.Count)
    End Sub
End Class
