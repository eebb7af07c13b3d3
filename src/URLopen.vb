''' <summary>
''' Downloads the address typed into TextBox1 to tmpdownload.wrf in the working directory and
''' deserializes it with ProjectSerializer. It then pushes the result into Form1, About and PWe. The
''' PersonalData is kept both here and in Form1.pd. Its ZipCode becomes PWe's comparison text, and
''' richtextbox2 becomes Form1's document RTF. Any exception during download or loading shows one
''' error message, and the form closes either way.
''' </summary>
Public Class URLopen

    Public pd As PersonalData
    Public strPath As String = ""

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' DownloadFile is called without its overwrite option, so an existing temporary file
            ' is sent to the Recycle Bin first.
            If Dir("tmpdownload.wrf") <> "" Then
                My.Computer.FileSystem.DeleteFile("tmpdownload.wrf", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                My.Computer.Network.DownloadFile(TextBox1.Text, "tmpdownload.wrf")
            Else
                My.Computer.Network.DownloadFile(TextBox1.Text, "tmpdownload.wrf")
            End If
            pd = ProjectSerializer.Deserialize("tmpdownload.wrf")
            Form1.pd = pd
            About.Title.Text = pd.FirstName
            About.author.Text = pd.LastName
            About.year.Text = pd.Apartment
            About.emailen.Text = pd.CellPhone
            About.publb.Text = pd.Street
            About.Phonen.Text = pd.HomePhone
            PWe.Label2.Text = pd.ZipCode
            About.Websiten.Text = pd.Spouse
            Form1.Richtextboxprintctrl1.Rtf = pd.richtextbox2
            ' Print and toolbar controls are enabled only here, after loading succeeds; an
            ' exception skips them.
            Form1.btnPrint.Enabled = True
            Form1.btnPageSetup.Enabled = True
            Form1.btnPrintPreview.Enabled = True
            Form1.Printbtn.Enabled = True
            Form1.ToolStrip2.Enabled = True
            Form1.Richtextboxprintctrl1.BackColor = Color.White
            Form1.ToolStripStatusLabel1.Text = "File opened!"
        Catch ex As Exception
            MsgBox("An error occured while opening the file. Please make sure that the WRF file you are opening is not corrupted and has been converted using the latest version of Wake.", MsgBoxStyle.Critical, "Error")
        End Try
        Me.Close()
    End Sub
End Class
