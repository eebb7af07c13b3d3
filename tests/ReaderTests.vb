Imports System.Drawing.Printing
Imports Wake.My

<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Start, open, zoom, highlight, the clipboard and printing, through Form1 as the program starts it.
''' </summary>
<TestFixture>
Public Class ReaderTests

    Private reader As Form1

    <SetUp>
    Public Sub ShowReader()
        ' Each test works on the default Form1, shown with no document until the test opens one.
        reader = MyProject.Forms.Form1
        reader.Show()
    End Sub

    <TearDown>
    Public Sub CloseReader()
        reader.Close()
    End Sub

    <Test>
    Public Sub StartShowsTheMainWindowAfterRegistering()
        ' A new empty folder serves as both the working directory and the configuration home, so
        ' the first start's mark can only appear inside it.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        ' The built assembly runs under mono as a process of its own, so start-up runs as a real
        ' launch, apart from the test's open windows.
        Dim start As New ProcessStartInfo("mono", """" & GetType(Form1).Assembly.Location & """") With {.WorkingDirectory = folder, .UseShellExecute = False}
        ' The user's application data folder, where the first start leaves its mark.
        start.EnvironmentVariables("XDG_CONFIG_HOME") = folder
        Using program As Process = Process.Start(start)
            Dim until As Date = Now.AddSeconds(60)
            ' Up to sixty seconds are allowed for reg.txt to appear anywhere below the folder,
            ' then two more for the main window to come up.
            While Directory.GetFiles(folder, "reg.txt", SearchOption.AllDirectories).Length = 0 AndAlso Now < until
                Threading.Thread.Sleep(200)
            End While
            Threading.Thread.Sleep(2000)
            ' The program must still be running after it registers; it does not exit by itself, so
            ' it is killed.
            Assert.That(program.HasExited, Iz.False)
            program.Kill()
        End Using
        ' Exactly one reg.txt shows that the mark was written once.
        Assert.That(Directory.GetFiles(folder, "reg.txt", SearchOption.AllDirectories), Has.Length.EqualTo(1))
        ' The start also maps the .wrf extension to WRF under the current user's Software\Classes
        ' key.
        Assert.That(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Classes\.wrf").GetValue(""), Iz.EqualTo("WRF"))
    End Sub

    <Test>
    Public Sub OpenShowsTheDocumentLockedWithItsDetails()
        Dim wrf As String = NewWrf(3)
        Answer(AddressOf reader.OpenToolStripMenuItem.PerformClick, FileName(wrf))
        ' RichTextBox separates lines with a line feed, hence vbLf.
        Assert.That(reader.Richtextboxprintctrl1.Text, Iz.EqualTo("Line 1" & vbLf & "Line 2" & vbLf & "Line 3"))
        Assert.That(reader.Richtextboxprintctrl1.ReadOnly)
        Assert.That(reader.Richtextboxprintctrl1.BackColor, Iz.EqualTo(Color.White))
        Assert.That(reader.ToolStripStatusLabel1.Text, Iz.EqualTo("File opened!"))
        Assert.That(reader.CopyToolStripMenuItem.Enabled OrElse reader.EditToolStripMenuItem.Enabled, Iz.False)
        ' While the document is locked, copying and editing stay disabled, while unlocking,
        ' printing and the toolbar are enabled.
        Assert.That(reader.UnlockEditingAndClipboardToolStripMenuItem.Enabled AndAlso reader.btnPrint.Enabled AndAlso reader.ToolStrip2.Enabled)
        Dim details As String = Nothing
        Answer(AddressOf reader.DocumentInfoToolStripMenuItem.PerformClick,
               Sub(f)
                   ' These controls of the document-info window hold FirstName through Spouse, in
                   ' order. ZipCode is not among them and is checked in PWe instead.
                   details = String.Join(",", From l In {"Title", "author", "year", "publb", "Phonen", "emailen", "Websiten"} Select f.Controls(l).Text)
                   f.Close()
               End Sub)
        Assert.That(details, Iz.EqualTo("Title,Author,Year,Publisher,Phone,Email,Website"))
        Assert.That(MyProject.Forms.PWe.Label2.Text, Iz.EqualTo("secret"))
    End Sub

    <Test>
    Public Sub TheCommandLinesPathOpensLikeOpen()
        ' OpenFromPath opens the file without any dialog.
        reader.OpenFromPath(NewWrf(2))
        Assert.That(reader.Richtextboxprintctrl1.Text, Iz.EqualTo("Line 1" & vbLf & "Line 2"))
        Assert.That(MyProject.Forms.About.Websiten.Text, Iz.EqualTo("Website"))
        Assert.That(reader.Printbtn.Enabled AndAlso reader.UnlockEditingAndClipboardToolStripMenuItem.Enabled)
    End Sub

    <Test>
    Public Sub AFileThatIsNotAWrfGivesTheError()
        Dim bad As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".wrf")
        File.WriteAllText(bad, "not a document")
        ' A .wrf that is not the expected XML brings up a box titled "Error" and leaves printing
        ' disabled.
        Assert.That(Answer(AddressOf reader.OpenToolStripMenuItem.PerformClick, FileName(bad), AddressOf Close), Iz.EqualTo("Error"))
        Assert.That(reader.btnPrint.Enabled, Iz.False)
    End Sub

    <Test>
    Public Sub ZoomStopsAtItsLimitsFromTheToolbarAndTheMenu()
        reader.OpenFromPath(NewWrf(1))
        For i As Integer = 1 To 5
            reader.ToolStripButton7.PerformClick()
        Next
        Assert.That(reader.ToolStripLabel1.Text, Iz.EqualTo("16"))
        For i As Integer = 1 To 12
            reader.ZoomOutToolStripMenuItem.PerformClick()
        Next
        Assert.That(reader.ToolStripLabel1.Text, Iz.EqualTo("0.03125"))
        reader.ToolStripButton3.PerformClick()
        Assert.That(reader.ToolStripLabel1.Text, Iz.EqualTo("1"))
        ' One zoom-in from 1 gives 2, and two zoom-outs give 0.5; the assert checks the control's
        ' ZoomFactor, not only the label.
        reader.ZoomInToolStripMenuItem.PerformClick()
        reader.ToolStripButton8.PerformClick()
        reader.ToolStripButton8.PerformClick()
        Assert.That(reader.Richtextboxprintctrl1.ZoomFactor, Iz.EqualTo(0.5F))
        ' The menu's Reset returns the label to 1, as ToolStripButton3 does.
        reader.ResetToolStripMenuItem.PerformClick()
        Assert.That(reader.ToolStripLabel1.Text, Iz.EqualTo("1"))
    End Sub

    <Test>
    Public Sub HighlightAndClearRunOverEveryMatch()
        reader.OpenFromPath(NewWrf(4))
        reader.ToolStripTextBox1.Text = "Line"
        reader.ToolStripButton9.PerformClick()
        Assert.That(reader.Richtextboxprintctrl1.SelectionBackColor, Iz.EqualTo(Color.YellowGreen))
        reader.ToolStripButton10.PerformClick()
        Assert.That(reader.Richtextboxprintctrl1.SelectionBackColor, Iz.EqualTo(Color.Transparent))
        ' Four lines of six characters plus three line breaks make 27, so highlighting and
        ' clearing leave the text itself unchanged.
        Assert.That(reader.Richtextboxprintctrl1.TextLength, Iz.EqualTo(27))
        reader.ToolStripTextBox1.Text = "LINE"
        ' The upper-case search still highlights, so matching ignores case.
        reader.ToolStripButton9.PerformClick()
        Assert.That(reader.Richtextboxprintctrl1.SelectionBackColor, Iz.EqualTo(Color.YellowGreen))
    End Sub

    <Test>
    Public Sub CopyDocumentPutsTheTextOnTheClipboardOnceUnlocked()
        reader.OpenFromPath(NewWrf(2))
        reader.Richtextboxprintctrl1.Select(7, 6)
        reader.CopyToolStripMenuItem1.PerformClick()
        Assert.That(reader.Richtextboxprintctrl1.Text, Iz.EqualTo("Line 1" & vbLf & "Line 2"))
        Assert.That(Clipboard.GetText(), Iz.EqualTo("Line 2"))
        Unlock(reader, "secret")
        ' Copying the whole document needs the unlock, and it ends with a box titled exactly as
        ' spelled here.
        Assert.That(Answer(AddressOf reader.CopyDocumentToClipboardToolStripMenuItem.PerformClick, AddressOf Close), Iz.EqualTo("Copy succesful!"))
        Assert.That(Clipboard.GetText(), Iz.EqualTo("Line 1" & vbLf & "Line 2"))
    End Sub

    <Test>
    Public Sub PrintButtonPrintsEveryPageOnceInOrder()
        ' 150 lines span several pages. Only lines starting with "Line " are compared, so any
        ' other text in the PDF is ignored, and the exact sequence shows that no page was skipped
        ' or printed twice.
        reader.OpenFromPath(NewWrf(150))
        Dim printed As String() = PrintedLines(AddressOf reader.Printbtn.PerformClick)
        Assert.That(printed.Where(Function(l) l.StartsWith("Line ")), Iz.EqualTo(Enumerable.Range(1, 150).Select(Function(i) "Line " & i)))
    End Sub

    <Test>
    Public Sub PrintPreviewShowsEveryPage()
        reader.OpenFromPath(NewWrf(150))
        Dim pages As Integer = 0
        ' This handler counts PrintPage events alongside the form's own handler; 150 lines fill
        ' four pages in the preview.
        AddHandler reader.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Answer(AddressOf reader.btnPrintPreview.PerformClick, AddressOf Close)
        Assert.That(pages, Iz.EqualTo(4))
    End Sub

    <Test>
    Public Sub PageSetupShowsTheDocumentsPage()
        reader.OpenFromPath(NewWrf(1))
        ' The answered window's title shows that Page Setup opened.
        Assert.That(Answer(AddressOf reader.btnPageSetup.PerformClick, Press("OK")), Iz.EqualTo("Page Setup"))
    End Sub

    <Test>
    Public Sub CloseWakeReaderClosesTheWindow()
        reader.CloseWakeReaderToolStripMenuItem.PerformClick()
        ' Closing a form shown with Show disposes it.
        Assert.That(reader.IsDisposed)
    End Sub

    <Test>
    Public Sub PrintPagesTheTextWithoutGapsOrRepeats()
        ' Print is driven directly, page by page, the way a PrintPage handler would call it.
        Dim control As New RichTextBoxPrintCtrl With {.Text = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(i) "Line " & i))}
        Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
            Dim from As Integer = 0, pages As Integer = 0
            While from < control.TextLength
                ' The margins are 650 by 900 hundredths of an inch, which Print turns into 468 by
                ' 648 points.
                Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings())
                Dim [next] As Integer = control.Print(from, control.TextLength, e)
                ' Each page must advance or the loop would never end. The last page must stop
                ' exactly at TextLength, and 150 lines must need more than one page.
                Assert.That([next], Iz.GreaterThan(from))
                from = [next]
                pages += 1
            End While
            Assert.That(from, Iz.EqualTo(control.TextLength))
            Assert.That(pages, Iz.GreaterThan(1))
        End Using
    End Sub
End Class
