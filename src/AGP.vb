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

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
