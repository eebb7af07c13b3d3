''' <summary>
''' Unlocks Form1's editing and clipboard menu items when the text typed into TextBox1 matches
''' Label2's text, which URLopen sets from the loaded data's ZipCode. On a match it copies Form1's
''' RTF into its second print control, refills About's labels from Form1.pd, and closes. On a
''' mismatch it shows an error and clears the entry so the user can retry.
''' </summary>
Public Class PWe

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = Label2.Text Then
            Form1.CutToolStripMenuItem.Enabled = True
            Form1.CopyToolStripMenuItem.Enabled = True
            Form1.PasteToolStripMenuItem.Enabled = True
            Form1.CopyDocumentToClipboardToolStripMenuItem.Enabled = True
            Form1.SelectAllToolStripMenuItem.Enabled = True
            Form1.DeselectToolStripMenuItem.Enabled = True
            ' The unlock item itself is turned off after success, so the unlock cannot be
            ' triggered again from the menu.
            Form1.UnlockEditingAndClipboardToolStripMenuItem.Enabled = False
            MsgBox("Copy/paste and edit operations unlocked!", MsgBoxStyle.Information, "Unlocked!")
            Form1.EditToolStripMenuItem.Enabled = True
            Form1.RichTextBoxPrintCtrl2.Rtf = Form1.Richtextboxprintctrl1.Rtf
            About.Title.Text = Form1.pd.FirstName
            About.author.Text = Form1.pd.LastName
            About.year.Text = Form1.pd.Apartment
            About.emailen.Text = Form1.pd.CellPhone
            About.publb.Text = Form1.pd.Street
            About.Phonen.Text = Form1.pd.HomePhone
            ' Label2 is refreshed from Form1.pd so the next comparison uses the current data's
            ' ZipCode.
            Label2.Text = Form1.pd.ZipCode
            About.Websiten.Text = Form1.pd.Spouse
            Me.Close()
        Else
            MsgBox("The password you entered is invalid.", MsgBoxStyle.Critical, "Invalid password")
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub PWe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
