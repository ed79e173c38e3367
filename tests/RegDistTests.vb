''' <summary>
''' Expects the button on the airport-specific tab to open the lookup window with the weather text,
''' the main window disabled while it is open, and both restored by Close.
''' </summary>
Public Class RegDistTests
    <Fact>
    Public Sub LookupOpensFromTheButtonWhileTheMainWindowWaits()
        Dim Form = MainWindow.Fresh()
        Form.TabControl1.SelectedTab = Form.AirportSpecificInputTab
        Form.RegDistButton.PerformClick()
        Dim Lookup = Airport_Ground_Power.My.MyProject.Forms.RegDistFrm
        Assert.True(Lookup.Visible)
        Assert.Contains("Cold (%)", Lookup.RichTextBox1.Text)
        Assert.False(Form.Enabled)
        Lookup.CloseButton.PerformClick()
        Assert.True(Form.Enabled)
        Assert.False(Lookup.Visible)
    End Sub
End Class
