''' <summary>
''' Answers the windows that a test opens: a modal one blocks the test's thread, so a timer does it.
''' </summary>
Module Dialogs

    ''' <summary>
    ''' Runs action and hands each window it opens to the next reply; returns the last one's title.
    ''' </summary>
    Function Answer(ByVal action As Action, ByVal ParamArray replies As Action(Of Form)()) As String
        Dim titles As New List(Of String)
        Dim done As Integer = 0
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If f.Visible AndAlso Not known.Contains(f) AndAlso titles.Count < replies.Length Then
                                           known.Add(f)
                                           titles.Add(f.Text)
                                           ' Mono's timer does not tick while its Tick runs, so a reply
                                           ' that opens another window runs after it.
                                           Dim reply As Action(Of Form) = replies(titles.Count - 1)
                                           f.BeginInvoke(Sub()
                                                             reply(f)
                                                             done += 1
                                                         End Sub)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        Dim until As Date = Now.AddSeconds(5)
        While done < replies.Length AndAlso Now < until
            Application.DoEvents()
        End While
        timer.Dispose()
        Return titles.LastOrDefault()
    End Function

    Sub Close(ByVal f As Form)
        f.Close()
    End Sub

    ''' <summary>Presses the button of the window that has this text.</summary>
    Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>Types path as the file name of a file dialog and presses Open or Save.</summary>
    Function FileName(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>Gives the password to Unlock editing and clipboard...; returns the message's title.</summary>
    Function Unlock(ByVal reader As Form1, ByVal password As String) As String
        Dim message As String = Nothing
        Answer(AddressOf reader.UnlockEditingAndClipboardToolStripMenuItem.PerformClick,
               Sub(f)
                   Wake.My.MyProject.Forms.PWe.TextBox1.Text = password
                   message = Answer(AddressOf Wake.My.MyProject.Forms.PWe.Button1.PerformClick, AddressOf Close)
               End Sub)
        Return message
    End Function

    ''' <summary>Runs print and returns the lines of the PDF that the stubs/ printer makes of it.</summary>
    Function PrintedLines(ByVal print As Action) As String()
        Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before As Integer = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Length, 0)
        Answer(print, Press("OK"))
        Dim until As Date = Now.AddSeconds(60)
        While Not (Directory.Exists(pdfs) AndAlso Directory.GetFiles(pdfs).Length > before) AndAlso Now < until
            Threading.Thread.Sleep(500)
        End While
        Threading.Thread.Sleep(2000)
        Dim pdf As String = Directory.GetFiles(pdfs).OrderBy(Function(p) File.GetLastWriteTime(p)).Last()
        Dim text As New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Return Process.Start(text).StandardOutput.ReadToEnd().Split({vbLf, vbFormFeed}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>A .wrf with the given lines as its document and "secret" as its password.</summary>
    Function NewWrf(ByVal lines As Integer) As String
        Dim pd As New PersonalData With {.FirstName = "Title", .LastName = "Author", .Apartment = "Year", .Street = "Publisher",
            .HomePhone = "Phone", .CellPhone = "Email", .Spouse = "Website", .ZipCode = "secret",
            .richtextbox2 = "{\rtf1\ansi " & String.Join("\par ", Enumerable.Range(1, lines).Select(Function(i) "Line " & i)) & "}"}
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".wrf")
        ProjectSerializer.Serialize(pd, path)
        Return path
    End Function
End Module
