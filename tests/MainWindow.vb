''' <summary>
''' Opens a new default instance of the main window from the output folder that holds the sample
''' data files, as the program itself starts it. Windows left from an earlier test are disposed.
''' </summary>
Module MainWindow
    Friend Function Fresh() As AGP
        ChDir(Path.GetDirectoryName(GetType(MainWindow).Assembly.Location))
        Airport_Ground_Power.My.MyProject.Forms.ViewResults = Nothing
        Airport_Ground_Power.My.MyProject.Forms.RegDistFrm = Nothing
        Airport_Ground_Power.My.MyProject.Forms.AGP = Nothing
        Airport_Ground_Power.My.MyProject.Forms.AGP.Show()
        Return Airport_Ground_Power.My.MyProject.Forms.AGP
    End Function

    ''' <summary>
    ''' The report window's default instance, as the main window's menu shows it.
    ''' </summary>
    Friend ReadOnly Property Report As ViewResults
        Get
            Return Airport_Ground_Power.My.MyProject.Forms.ViewResults
        End Get
    End Property

    Friend Function Count(ByVal Text As String, ByVal Part As String) As Integer
        Return (Text.Length - Text.Replace(Part, "").Length) \ Part.Length
    End Function

    ''' <summary>
    ''' The first row of the report that starts with Label and a comma, split into its cells.
    ''' </summary>
    Friend Function Row(ByVal Text As String, ByVal Label As String) As String()
        For Each Line In Text.Split({vbCrLf}, StringSplitOptions.None)
            If Line.StartsWith(Label & ",") Then Return Line.Split(","c)
        Next
        Return Nothing
    End Function
End Module
