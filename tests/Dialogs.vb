''' <summary>
''' Answers the windows that a job opens: a modal one blocks the test's thread, so a timer does it.
''' </summary>
Module Dialogs

    ''' <summary>
    ''' Runs action and hands each window it opens to the next reply; returns the last one's title.
    ''' </summary>
    Function Answer(ByVal action As Action, ByVal ParamArray replies As Action(Of Form)()) As String
        Dim titles As New List(Of String)
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If f.Visible AndAlso Not known.Contains(f) AndAlso titles.Count < replies.Length Then
                                           known.Add(f)
                                           titles.Add(f.Text)
                                           replies(titles.Count - 1)(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        Dim until As Date = Now.AddSeconds(10)
        While titles.Count < replies.Length AndAlso Now < until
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
