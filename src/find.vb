''' <summary>
''' Finds text in the reader, after the current selection.
''' </summary>
Public Class find

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim reader As RichTextBoxPrintCtrl = Form1.Richtextboxprintctrl1
        Dim index As Integer = reader.Find(TextBox1.Text, reader.SelectionStart + reader.SelectionLength, RichTextBoxFinds.None)
        If index >= 0 Then
            ' Find does not select the match on every platform, so it is selected here.
            reader.Select(index, TextBox1.Text.Length)
        Else
            MsgBox("""" & TextBox1.Text & """ was not found in the document.", MsgBoxStyle.Information, "Find")
        End If
    End Sub
End Class
