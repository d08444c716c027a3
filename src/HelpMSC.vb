''' <summary>
''' Help form whose only shown code closes it when Button1 is clicked.
''' </summary>
Public Class HelpMSC

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
