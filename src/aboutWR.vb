''' <summary>
''' Closes itself when Button1 is clicked, while clicks on Label1 go to a handler that does nothing.
''' </summary>
Public Class aboutWR

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
