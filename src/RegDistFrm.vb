Public Class RegDistFrm

    ''' <summary>
    ''' Undone only in CloseButton_Click.
    ''' </summary>
    Private Sub RegDistFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Disable the main form
        AGP.Enabled = False
    End Sub

    ''' <summary>
    ''' With ControlBox off, this is the only path that re-enables AGP.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        ' Enable to main form
        AGP.Enabled = True

        ' Kill the form
        Me.Close()

    End Sub

End Class
