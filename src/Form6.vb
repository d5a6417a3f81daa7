''' <summary>
''' Closes this form when Button1 is clicked, through its Click handler.
''' </summary>
Public Class Form6

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
