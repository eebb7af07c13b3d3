''' <summary>
''' The converter: saves a rich-text document with its details as a .wrf.
''' </summary>
Public Class WC

    ''' <summary>
    ''' LoadFile with only a path reads the file as rich text and replaces whatever RichTextBox2
    ''' held; cancelling the dialog leaves the box unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBox2.LoadFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim pd As New PersonalData()
            pd.FirstName = TextBox1.Text
            pd.LastName = TextBox2.Text
            pd.Apartment = TextBox3.Text
            pd.Street = TextBox4.Text
            pd.HomePhone = TextBox5.Text
            pd.CellPhone = TextBox6.Text
            pd.Spouse = TextBox7.Text
            pd.ZipCode = TextBox8.Text
            ' Rtf rather than Text is stored, so the document keeps its formatting when it is
            ' loaded back; TextBox1 to TextBox8 fill the fields in declaration order, with
            ' TextBox8 going to ZipCode. Nothing is written if the save dialog is cancelled.
            pd.richtextbox2 = RichTextBox2.Rtf
            ProjectSerializer.Serialize(pd, SaveFileDialog1.FileName)
            MsgBox("The document has been converted to Wake.", MsgBoxStyle.Information, "Converted!")
        End If
    End Sub
End Class
