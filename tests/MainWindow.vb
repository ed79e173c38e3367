''' <summary>
''' Shows the main window's default instance once, from the output folder that holds the sample
''' data files, as the program itself starts it.
''' </summary>
Module MainWindow
    Friend ReadOnly Property Shown As AGP
        Get
            If Not Airport_Ground_Power.My.MyProject.Forms.AGP.Visible Then
                ChDir(Path.GetDirectoryName(GetType(MainWindow).Assembly.Location))
                Airport_Ground_Power.My.MyProject.Forms.AGP.Show()
            End If
            Return Airport_Ground_Power.My.MyProject.Forms.AGP
        End Get
    End Property
End Module
