''' <summary>
''' Handles its own Load event and clicks on Title with empty handlers, so neither event does
''' anything.
''' </summary>
Public Class About

    Private Sub Title_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Title.Click

    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
