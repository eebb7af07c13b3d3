Imports Wake.My

''' <summary>
''' The converter, unlock, the editor, find, open from URL and the other windows, through Form1.
''' </summary>
<TestFixture>
Public Class EditorTests

    Private reader As Form1

    <SetUp>
    Public Sub OpenADocument()
        ' TearDown closes the shown form, which disposes it, so the My.Forms default instance
        ' makes a new Form1 for each test.
        reader = MyProject.Forms.Form1
        reader.Show()
        reader.OpenFromPath(NewWrf(3))
    End Sub

    <TearDown>
    Public Sub CloseReader()
        reader.Close()
    End Sub

    Private Sub StartEditing()
        ' Unlocking comes first because Edit is only enabled after the right password, as
        ' UnlockRefusesAWrongPasswordAndTakesTheRightOne checks.
        Unlock(reader, "secret")
        reader.EditToolStripMenuItem.PerformClick()
    End Sub

    <Test>
    Public Sub ConvertSavesALoadedRtfAndATypedTextWithTheirDetails()
        ' Appending an extension to GetTempFileName gives new paths that do not exist yet; the
        ' empty temporary files it creates are left behind.
        Dim rtf As String = Path.GetTempFileName() & ".rtf", wrf As String = Path.GetTempFileName() & ".wrf"
        Using source As New RichTextBox With {.Text = "Bold text"}
            source.SelectAll()
            ' The bold run shows that formatting, not just text, survives both loading and saving.
            source.SelectionFont = New Font(source.Font, FontStyle.Bold)
            source.SaveFile(rtf)
        End Using
        reader.ConvertDocumentToWakeToolStripMenuItem.PerformClick()
        Dim converter As WC = MyProject.Forms.WC
        ' PerformClick returned with the converter visible, so the converter is shown without
        ' blocking and its controls can be set directly.
        Assert.That(converter.Visible)
        Dim details As TextBox() = {converter.TextBox1, converter.TextBox2, converter.TextBox3, converter.TextBox4,
                                    converter.TextBox5, converter.TextBox6, converter.TextBox7, converter.TextBox8}
        For i As Integer = 0 To 7
            ' Detail 1 goes to TextBox1 (FirstName), and so on up to Detail 8 in TextBox8
            ' (ZipCode).
            details(i).Text = "Detail " & i + 1
        Next
        Answer(AddressOf converter.Button1.PerformClick, FileName(rtf))
        ' Answer handles the save dialog first and the confirmation box second, then returns the
        ' last window's title, so "Converted!" shows that the file was written.
        Assert.That(Answer(AddressOf converter.Button2.PerformClick, FileName(wrf), AddressOf Close), Iz.EqualTo("Converted!"))
        Answer(AddressOf reader.OpenToolStripMenuItem.PerformClick, FileName(wrf))
        Assert.That(reader.Richtextboxprintctrl1.Text.TrimEnd(), Iz.EqualTo("Bold text"))
        Assert.That(reader.Richtextboxprintctrl1.Rtf, Does.Contain("\b"))
        ' Opening the saved file puts FirstName into About's Title and ZipCode into PWe's Label2,
        ' so one concatenation checks both ends of the field order.
        Assert.That(MyProject.Forms.About.Title.Text & MyProject.Forms.PWe.Label2.Text, Iz.EqualTo("Detail 1Detail 8"))
        ' Typing replaces the loaded text, so the second save must store this box's current Rtf
        ' and not the file that was first loaded.
        converter.RichTextBox2.Text = "Typed text"
        Answer(AddressOf converter.Button2.PerformClick, FileName(wrf & "2"), AddressOf Close)
        Assert.That(ProjectSerializer.Deserialize(wrf & "2").richtextbox2, Does.Contain("Typed text"))
    End Sub

    <Test>
    Public Sub UnlockRefusesAWrongPasswordAndTakesTheRightOne()
        Dim unlock As PWe = MyProject.Forms.PWe
        Dim wrong, right As String, stillLocked, shown As Boolean
        Answer(AddressOf reader.UnlockEditingAndClipboardToolStripMenuItem.PerformClick,
               Sub(f)
                   ' The password window must not show the stored password in any visible label.
                   shown = f.Controls.OfType(Of Label)().Any(Function(l) l.Visible AndAlso l.Text = "secret")
                   unlock.TextBox1.Text = "wrong"
                   ' Both message boxes are answered inside the reply to the password window,
                   ' because that window is still open while they appear.
                   wrong = Answer(AddressOf unlock.Button1.PerformClick, AddressOf Close)
                   ' A wrong password must clear the box and leave Copy and Edit disabled.
                   stillLocked = unlock.TextBox1.Text = "" AndAlso Not (reader.CopyToolStripMenuItem.Enabled OrElse reader.EditToolStripMenuItem.Enabled)
                   unlock.TextBox1.Text = "secret"
                   right = Answer(AddressOf unlock.Button1.PerformClick, AddressOf Close)
               End Sub)
        Assert.That(shown, Iz.False)
        Assert.That(wrong, Iz.EqualTo("Invalid password"))
        Assert.That(stillLocked)
        Assert.That(right, Iz.EqualTo("Unlocked!"))
        Assert.That(reader.CopyToolStripMenuItem.Enabled AndAlso reader.EditToolStripMenuItem.Enabled)
        Assert.That(reader.UnlockEditingAndClipboardToolStripMenuItem.Enabled, Iz.False)
    End Sub

    <Test>
    Public Sub EditDocumentShowsTheCopyAndBackReturnsToTheReader()
        StartEditing()
        ' Editing swaps the panels: the reader's Panel1 is hidden, and Panel3 and Panel4 hold the
        ' editable copy. The copy's text may end with an extra line break, hence TrimEnd.
        Assert.That(reader.Panel3.Visible AndAlso reader.Panel4.Visible AndAlso Not reader.Panel1.Visible)
        Assert.That(reader.RichTextBoxPrintCtrl2.Text.TrimEnd(), Iz.EqualTo(reader.Richtextboxprintctrl1.Text))
        ' Button1 is the way back from the editor to the reader.
        reader.Button1.PerformClick()
        Assert.That(reader.Panel1.Visible AndAlso Not reader.Panel3.Visible AndAlso Not reader.Panel4.Visible)
    End Sub

    <Test>
    Public Sub FontAndColourChangeTheSelectionAndSaveWritesThem()
        StartEditing()
        ' The first four characters are "Line"; the dialogs are preset, so pressing OK applies
        ' that font and colour to the selection.
        reader.RichTextBoxPrintCtrl2.Select(0, 4)
        reader.FontDialog1.Font = New Font(FontFamily.GenericMonospace, 20, FontStyle.Bold)
        Answer(AddressOf reader.ToolStripButton4.PerformClick, Press("OK"))
        reader.ColorDialog1.Color = Color.Red
        Answer(AddressOf reader.ToolStripButton5.PerformClick, Press("OK"))
        Dim rtf As String = Path.GetTempFileName() & ".rtf"
        ' ToolStripButton26 saves through a file dialog. Reloading the file shows that the bold
        ' and the red both reached disk and that the text matches the reader's.
        Answer(AddressOf reader.ToolStripButton26.PerformClick, FileName(rtf))
        Using saved As New RichTextBox
            saved.LoadFile(rtf)
            saved.Select(0, 4)
            Assert.That(saved.SelectionFont.Bold AndAlso saved.SelectionColor.ToArgb() = Color.Red.ToArgb())
            Assert.That(saved.Text.TrimEnd(), Iz.EqualTo(reader.Richtextboxprintctrl1.Text))
        End Using
    End Sub

    <Test>
    Public Sub TheEditorZoomsAndHighlightsAsTheReaderDoes()
        StartEditing()
        ' If each click doubles, as ZoomStopsAtItsLimitsFromTheToolbarAndTheMenu implies, four
        ' clicks reach 16 and the fifth tests the cap. The twelve halvings below go past the nine
        ' steps from 16 down to the floor of 0.03125.
        For i As Integer = 1 To 5
            reader.ToolStripButton11.PerformClick()
        Next
        Assert.That(reader.ToolStripLabel3.Text, Iz.EqualTo("16"))
        For i As Integer = 1 To 12
            reader.ToolStripButton12.PerformClick()
        Next
        Assert.That(reader.ToolStripLabel3.Text, Iz.EqualTo("0.03125"))
        ' ToolStripButton13 resets the editor's zoom to 1.
        reader.ToolStripButton13.PerformClick()
        Assert.That(reader.ToolStripLabel3.Text, Iz.EqualTo("1"))
        reader.ToolStripTextBox2.Text = "Line"
        ' Highlighting leaves a match selected with a YellowGreen back colour, and clearing sets
        ' it to Transparent.
        reader.ToolStripButton16.PerformClick()
        Assert.That(reader.RichTextBoxPrintCtrl2.SelectionBackColor, Iz.EqualTo(Color.YellowGreen))
        reader.ToolStripButton17.PerformClick()
        Assert.That(reader.RichTextBoxPrintCtrl2.SelectionBackColor, Iz.EqualTo(Color.Transparent))
    End Sub

    <Test>
    Public Sub TheEditBarPrintsTheDocumentAsOpened()
        StartEditing()
        ' The copy is changed before printing, yet the PDF must hold the three lines of the
        ' document as it was opened.
        reader.RichTextBoxPrintCtrl2.Text = "Edited"
        Dim printed As String() = PrintedLines(AddressOf reader.Button2.PerformClick)
        Assert.That(printed, Iz.EqualTo({"Line 1", "Line 2", "Line 3"}))
    End Sub

    <Test>
    Public Sub OpenFromUrlOpensAndASecondDownloadReplacesTheFirst()
        ' Listening on port 0 lets the system pick a free port, which is released at once so
        ' HttpListener can take it.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim server As New Net.HttpListener()
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        Threading.Tasks.Task.Run(Sub()
                                     While server.IsListening
                                         Dim request As Net.HttpListenerContext = server.GetContext()
                                         ' The last URL segment is the line count, so a request
                                         ' for ".../2" is answered with a fresh two-line .wrf.
                                         Dim document As Byte() = File.ReadAllBytes(NewWrf(CInt(request.Request.Url.Segments.Last())))
                                         request.Response.OutputStream.Write(document, 0, document.Length)
                                         request.Response.Close()
                                     End While
                                 End Sub)
        For Each lines As Integer In {1, 2}
            reader.OpenFromURLToolStripMenuItem.PerformClick()
            MyProject.Forms.URLopen.TextBox1.Text = "http://127.0.0.1:" & port & "/" & lines
            ' Null means Answer saw no window during its five-second wait, so the download opened
            ' without any message box.
            Assert.That(Answer(AddressOf MyProject.Forms.URLopen.Button1.PerformClick, AddressOf Close), Iz.Null)
            Assert.That(reader.Richtextboxprintctrl1.Lines.Length, Iz.EqualTo(lines))
            ' The second pass must show the two-line document, which proves the second download
            ' replaced the first in pd as well as on screen.
            Assert.That(reader.pd.richtextbox2, Does.EndWith("Line " & lines & "}"))
        Next
        server.Stop()
        ' The download is kept as tmpdownload.wrf in the working directory after both opens.
        Assert.That(File.Exists("tmpdownload.wrf"))
    End Sub

    <Test>
    Public Sub FindSelectsEachNextMatchAndTellsWhenThereIsNone()
        reader.FindToolStripMenuItem1.PerformClick()
        Dim finder As find = MyProject.Forms.find
        finder.TextBox1.Text = "Line"
        reader.Richtextboxprintctrl1.Select(0, 0)
        finder.Button1.PerformClick()
        Assert.That(reader.Richtextboxprintctrl1.SelectionStart, Iz.EqualTo(0))
        finder.Button1.PerformClick()
        Assert.That(reader.Richtextboxprintctrl1.SelectionStart, Iz.EqualTo(7))
        Assert.That(reader.Richtextboxprintctrl1.SelectedText, Iz.EqualTo("Line"))
        finder.TextBox1.Text = "absent"
        ' With no match left, the message box titled "Find" is the window that gets answered.
        Assert.That(Answer(AddressOf finder.Button1.PerformClick, AddressOf Close), Iz.EqualTo("Find"))
        finder.Close()
    End Sub

    <Test>
    Public Sub DocumentInfoKeepsItsDetailsWhenOpenedAgain()
        Dim titles As New List(Of String)
        For i As Integer = 1 To 2
            Answer(AddressOf reader.DocumentInfoToolStripMenuItem.PerformClick,
                   Sub(f)
                       ' The Title label must still read "Title" on the second opening, so closing
                       ' the window does not lose the details.
                       titles.Add(f.Controls("Title").Text)
                       f.Close()
                   End Sub)
        Next
        Assert.That(titles, Iz.EqualTo({"Title", "Title"}))
    End Sub

    <Test>
    Public Sub AboutAndHelpMakeWakeBetterShowTheirWindows()
        ' Each item opens a window whose title is checked before it is closed.
        Assert.That(Answer(AddressOf reader.AboutWakeToolStripMenuItem.PerformClick, AddressOf Close), Iz.EqualTo("About WakeReader"))
        Assert.That(Answer(AddressOf reader.HelpMakeWakeBetterToolStripMenuItem.PerformClick, AddressOf Close), Iz.EqualTo("Help make Wake better"))
    End Sub
End Class
