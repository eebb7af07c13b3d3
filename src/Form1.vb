' Runs the main window of a reader for .wrf documents: opening a file deserializes it through
' ProjectSerializer into a PersonalData, copies its fields into the About and PWe forms, and loads
' its RTF into the reader box Richtextboxprintctrl1 with editing locked. Panel1 holds the reader,
' while the Edit command switches to Panel3 and Panel4 with the editor box RichTextBoxPrintCtrl2.
' Every clipboard command reads Panel3.Visible to decide which box it acts on. The zoom, highlight
' and clear helpers take a box and its label or search text as arguments, so both modes share
' them. Two PrintDocuments page through the reader box using the shared checkPrint counter, which
' BeginPrint resets before each job.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Deployment.Application

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog2 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UnlockEditingAndClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpMakeWakeBetterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Holds the data from the most recent successful open, whether it came from the Open menu or
    ''' from OpenFromPath; each open replaces it.
    ''' </summary>
    Public pd As PersonalData
    ''' <summary>
    ''' Index of the first character of the reader box not yet printed. Both PrintDocuments share
    ''' it, so each job must reset it in BeginPrint before the first page.
    ''' </summary>
    Private checkPrint As Integer

    ''' <summary>
    ''' Resetting to 0 makes each job, including a print preview that uses this document, start at
    ''' the first character. Without it, a second job would begin where the previous one stopped and
    ''' print nothing.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        'initial setup
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' Uses the same reset as PrintDocument1, because both documents step through the same counter.
    ''' </summary>
    Private Sub PrintDocument2_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument2.BeginPrint
        'initial setup
        checkPrint = 0
    End Sub

    'use this to print, MODIFYING THE CONTENT TO PRINT IS FORBIDDEN.
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' The control prints from checkPrint up to the end, fitting as much as the page holds. The
        ' index it returns becomes the start of the next page.
        checkPrint = Richtextboxprintctrl1.Print(checkPrint, Richtextboxprintctrl1.TextLength, e)

        ' Check for more pages
        If checkPrint < Richtextboxprintctrl1.TextLength Then
            ' Some text remains, so PrintPage runs again and continues from the updated
            ' checkPrint.
            e.HasMorePages = True
        Else
            ' The end has been reached, so the job stops. This keeps checkPrint equal to or past
            ' TextLength until the next BeginPrint.
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Follows the same paging as PrintDocument2_PrintPage, with the reader box as the source.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        checkPrint = Richtextboxprintctrl1.Print(checkPrint, Richtextboxprintctrl1.TextLength, e)

        ' Check for more pages
        If checkPrint < Richtextboxprintctrl1.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        'show pagesetup dialog
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        'show print preview dialog
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub ToolStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked

    End Sub

    Private Sub ConvertDocumentToWakeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertDocumentToWakeToolStripMenuItem.Click
        WC.Show()
    End Sub

    ''' <summary>
    ''' Clears the search text on every click into the field, including a click that only moves the
    ''' caret.
    ''' </summary>
    Private Sub ToolStripTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click
        ToolStripTextBox1.Text = ""
    End Sub

    Private Sub Printbtn_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbtn.MouseHover

    End Sub

    Private Sub ToolTip1_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawToolTipEventArgs) Handles ToolTip1.Draw

    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' ZoomOut and ZoomIn update both the box and its label, so the label always shows the
        ' factor the box actually took.
        ZoomOut(Richtextboxprintctrl1, ToolStripLabel1)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ZoomIn(Richtextboxprintctrl1, ToolStripLabel1)
    End Sub

    ''' <summary>
    ''' Zooming and highlighting act alike in the reader and in the editor: each box passes
    ''' itself and its zoom label (or search text) here.
    ''' </summary>
    Private Sub ZoomOut(ByVal box As RichTextBoxPrintCtrl, ByVal label As ToolStripLabel)
        ' Halving from 1 stops at 0.03125, which is 1/32: the box takes no factor of 1/64 or
        ' below.
        If (box.ZoomFactor / 2 > 0.015625) Then
            box.ZoomFactor = box.ZoomFactor / 2
        End If
        ' The label is updated even when the limit blocked the change, so at 0.03125 it keeps
        ' showing 0.03125.
        label.Text = box.ZoomFactor
    End Sub

    Private Sub ZoomIn(ByVal box As RichTextBoxPrintCtrl, ByVal label As ToolStripLabel)
        ' Doubling from 1 gives 2, 4, 8 and 16. Then 16 * 2 = 32 is not below 20, so 16 is the
        ' largest factor reached.
        If (box.ZoomFactor * 2 < 20) Then
            box.ZoomFactor = box.ZoomFactor * 2
        End If
        label.Text = box.ZoomFactor
    End Sub

    Private Sub ZoomToOriginalSize(ByVal box As RichTextBoxPrintCtrl, ByVal label As ToolStripLabel)
        ' Resets to 1 regardless of the current factor, which also undoes any number of halvings
        ' or doublings.
        box.ZoomFactor = 1
        label.Text = box.ZoomFactor
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            OpenFileDialog1.Title = "Open WakeReader File Document"
            OpenFileDialog1.Filter = "WakeReader Files (*.wrf)|*.wrf"

            ' Cancel leaves the current document, pd and panel layout untouched.
            If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
                Return
            End If

            ' Get filename.
            Dim name As String = OpenFileDialog1.FileName

            ' Exit if filename is empty.
            If (name = "") Then
                Return
            End If

            ' A path that no longer exists returns quietly with no message, unlike a failed read,
            ' which reaches the Catch below.
            If (IO.File.Exists(name) = False) Then
                Return
            End If

            pd = New PersonalData()
            ' Any exception from reading or parsing the file, or from the Rtf assignment below,
            ' goes to the single Catch. A failed open therefore shows one message, and the part of
            ' the form already updated stays as it is.
            pd = ProjectSerializer.Deserialize(name)

            ' Fields are copied by position into the controls of the About dialog, which
            ' DocumentInfo shows. This pairing is the only link between the stored fields and what
            ' that dialog displays, so it must match the pairing in OpenFromPath.
            About.Title.Text = pd.FirstName
            About.author.Text = pd.LastName
            About.year.Text = pd.Apartment
            About.emailen.Text = pd.CellPhone
            About.publb.Text = pd.Street
            About.Phonen.Text = pd.HomePhone
            PWe.Label2.Text = pd.ZipCode
            About.Websiten.Text = pd.Spouse

            ' Assigning text that is not valid RTF throws, which sends control to the Catch after
            ' the About fields have already been replaced.
            Richtextboxprintctrl1.Rtf = pd.richtextbox2

            ' Puts the form into locked reading mode: the clipboard and edit commands are disabled
            ' and only the unlock command is offered. OpenFromPath repeats the same steps, so any
            ' change here must be made in both places.
            CutToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            CopyDocumentToClipboardToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            DeselectToolStripMenuItem.Enabled = False
            EditToolStripMenuItem.Enabled = False
            UnlockEditingAndClipboardToolStripMenuItem.Enabled = True
            ' Panel1 is shown and Panel3 is hidden, so the clipboard handlers that test
            ' Panel3.Visible now act on the reader box.
            Panel3.Visible = False
            Panel4.Visible = False
            Panel1.Visible = True
            btnPrint.Enabled = True
            btnPageSetup.Enabled = True
            btnPrintPreview.Enabled = True
            Printbtn.Enabled = True
            ToolStrip2.Enabled = True
            Me.Richtextboxprintctrl1.BackColor = System.Drawing.Color.White
            Me.ToolStripStatusLabel1.Text = "File opened!"
        Catch ex As Exception
            MsgBox("An error occured while opening the file. Please make sure that the WRF file you are opening is not corrupted and has been converted using the latest version of Wake.", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click

    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' Panel3.Visible is the mode flag: False means reading mode with Richtextboxprintctrl1,
        ' and True means editing with RichTextBoxPrintCtrl2. The same test is used by the Copy,
        ' Paste, Select All, Deselect and Copy Document handlers.
        If Panel3.Visible = False Then
            Richtextboxprintctrl1.Cut()
        ElseIf Panel3.Visible = True Then
            RichTextBoxPrintCtrl2.Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If Panel3.Visible = False Then
            Richtextboxprintctrl1.Copy()
        ElseIf Panel3.Visible = True Then
            RichTextBoxPrintCtrl2.Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If Panel3.Visible = False Then
            Richtextboxprintctrl1.Paste()
        ElseIf Panel3.Visible = True Then
            RichTextBoxPrintCtrl2.Paste()
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the whole document by selecting all, copying and then deselecting. Any selection the
    ''' user had before is lost, and the message appears even when the box is empty.
    ''' </summary>
    Private Sub CopyDocumentToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyDocumentToClipboardToolStripMenuItem.Click
        If Panel3.Visible = False Then
            Richtextboxprintctrl1.SelectAll()
            Richtextboxprintctrl1.Copy()
            Richtextboxprintctrl1.DeselectAll()
        ElseIf Panel3.Visible = True Then
            RichTextBoxPrintCtrl2.SelectAll()
            RichTextBoxPrintCtrl2.Copy()
            RichTextBoxPrintCtrl2.DeselectAll()
        End If
        MsgBox("The document is now copied onto your clipboard", MsgBoxStyle.Information, "Copy succesful!")
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If Panel3.Visible = False Then
            Richtextboxprintctrl1.SelectAll()
        ElseIf Panel3.Visible = True Then
            RichTextBoxPrintCtrl2.SelectAll()
        End If
    End Sub

    Private Sub DeselectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectToolStripMenuItem.Click
        If Panel3.Visible = False Then
            Richtextboxprintctrl1.DeselectAll()
        ElseIf Panel3.Visible = True Then
            RichTextBoxPrintCtrl2.DeselectAll()
        End If
    End Sub

    ''' <summary>
    ''' Handles both btnPrint and Printbtn. Printing starts only when the dialog returns OK; Cancel
    ''' prints nothing.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click, Printbtn.Click
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub CloseWakeReaderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseWakeReaderToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' zoom to original size
        ZoomToOriginalSize(Richtextboxprintctrl1, ToolStripLabel1)
    End Sub

    ''' <summary>
    ''' Repeats the Open menu steps for a known path but without a Try block, so any read or RTF
    ''' error passes to the caller. Form1_Load catches such errors for each command-line argument.
    ''' </summary>
    Public Sub OpenFromPath(ByVal sFilePath As String)
        pd = New PersonalData()
        pd = ProjectSerializer.Deserialize(sFilePath)

        About.Title.Text = pd.FirstName
        About.author.Text = pd.LastName
        About.year.Text = pd.Apartment
        About.emailen.Text = pd.CellPhone
        About.publb.Text = pd.Street
        About.Phonen.Text = pd.HomePhone
        PWe.Label2.Text = pd.ZipCode

        About.Websiten.Text = pd.Spouse

        Richtextboxprintctrl1.Rtf = pd.richtextbox2

        CutToolStripMenuItem.Enabled = False
        CopyToolStripMenuItem.Enabled = False
        PasteToolStripMenuItem.Enabled = False
        CopyDocumentToClipboardToolStripMenuItem.Enabled = False
        SelectAllToolStripMenuItem.Enabled = False
        DeselectToolStripMenuItem.Enabled = False
        EditToolStripMenuItem.Enabled = False
        UnlockEditingAndClipboardToolStripMenuItem.Enabled = True
        Panel3.Visible = False
        Panel4.Visible = False
        Panel1.Visible = True
        btnPrint.Enabled = True
        btnPageSetup.Enabled = True
        btnPrintPreview.Enabled = True
        Printbtn.Enabled = True
        ToolStrip2.Enabled = True
        Me.Richtextboxprintctrl1.BackColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Text = "File opened!"
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The editor toolbar panel starts hidden, so the form opens in reading mode even before
        ' any file is loaded.
        Panel4.Hide()

        ' Dir returns an empty string when reg.txt is missing from the user's application data
        ' folder, so that file marks the first run. Saving the box creates it, and from then on
        ' registration is skipped. Both it and the keys are the user's, so no rights are needed.
        Dim mark As String = Path.Combine(Application.UserAppDataPath, "reg.txt")
        ' The empty Then branch means that on every run after the first, this block does nothing.
        If (Not (Dir(mark) = "")) Then

        Else
            ' Saves the current content of the reader box, even if it is empty, as the marker
            ' file. Its presence is all the check above looks at.
            Richtextboxprintctrl1.SaveFile(mark)

            ' Under HKCU\Software\Classes, the default value of .wrf names the type WRF. Registry
            ' key names ignore case, so the command key under "wrf" serves that type.
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.wrf").SetValue( _
            "", "WRF", Microsoft.Win32.RegistryValueKind.String)
            ' The shell replaces "%l" with the opened file's path, which reaches this program as a
            ' command-line argument and is handled by the loop below.
            My.Computer.Registry.CurrentUser.CreateSubKey( _
            "Software\Classes\wrf\shell\open\command").SetValue("", Application.ExecutablePath & _
            " ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
        End If

        ' Each argument is opened in turn, and a failure is swallowed without a message. When
        ' several files are passed, the last one that opens successfully is the one left on
        ' screen.
        For Each sArgument As String In My.Application.CommandLineArgs
            Try
                OpenFromPath(sArgument)
            Catch
            End Try
        Next
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Highlight(Richtextboxprintctrl1, ToolStripTextBox1.Text)
    End Sub

    ''' <summary>
    ''' Gives every match of search, ignoring case, a YellowGreen background by selecting each match
    ''' and coloring the selection. Afterwards the last match stays selected.
    ''' </summary>
    Private Sub Highlight(ByVal box As RichTextBoxPrintCtrl, ByVal search As String)
        Dim intIndex As Integer
        Dim intTextEnd As Integer
        Dim intEnd As Integer

        ' The end limit of each Find is the end of the text, so every search runs from intIndex to
        ' the end.
        intTextEnd = box.TextLength

        'loop throug the rich text box looking for all the serach words
        intEnd = box.Text.LastIndexOf(search, StringComparison.CurrentCultureIgnoreCase)

        ' intIndex starts at 0, and intEnd is the start of the last match, or -1 when there is no
        ' match, in which case the loop never runs. For the text "abcab" and the search "ab",
        ' intEnd is 3. The first pass colors 0..1 and sets intIndex to 1; the second finds the
        ' match at 3, colors it and sets intIndex to 4, which ends the loop.
        While intIndex <= intEnd
            ' Without MatchCase, Find also ignores case, so the match it selects is the same one
            ' IndexOf finds below.
            box.Find(search, intIndex, intTextEnd, RichTextBoxFinds.None)

            box.SelectionBackColor = Color.YellowGreen

            ' The search restarts one character past the match start, not past its end, so
            ' overlapping matches are colored too.
            intIndex = box.Text.IndexOf(search, intIndex, StringComparison.CurrentCultureIgnoreCase) + 1
        End While
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Richtextboxprintctrl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Richtextboxprintctrl1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Richtextboxprintctrl1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ToolStripLabel1.Text = Richtextboxprintctrl1.ZoomFactor
    End Sub

    Private Sub Richtextboxprintctrl1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Richtextboxprintctrl1.TextChanged

    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        ClearHighlights(Richtextboxprintctrl1)
    End Sub

    Private Sub ClearHighlights(ByVal box As RichTextBoxPrintCtrl)
        ' Sets the background of the whole text, not only the text Highlight colored, then
        ' deselects so the document is not left fully selected.
        box.SelectAll()
        box.SelectionBackColor = Color.Transparent
        box.DeselectAll()
    End Sub

    Private Sub DocumentInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentInfoToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On each tick, the reader box is asked to replace its current selection with an empty
        ' string. When nothing is selected, nothing is inserted.
        Richtextboxprintctrl1.SelectedText = ""
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        find.Show()
    End Sub

    Private Sub AboutWakeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutWakeToolStripMenuItem.Click
        aboutWR.Show()
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        ' Unlike the Edit menu items, these context items always act on the reader box, whatever
        ' mode is shown.
        Richtextboxprintctrl1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        Richtextboxprintctrl1.Paste()
    End Sub

    Private Sub ZoomInToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomInToolStripMenuItem.Click
        ZoomIn(Richtextboxprintctrl1, ToolStripLabel1)
    End Sub

    Private Sub ZoomOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomOutToolStripMenuItem.Click
        ZoomOut(Richtextboxprintctrl1, ToolStripLabel1)
    End Sub

    Private Sub ResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        ' zoom to original size
        ZoomToOriginalSize(Richtextboxprintctrl1, ToolStripLabel1)
    End Sub

    Private Sub FindToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem1.Click
        find.Show()
    End Sub

    Private Sub OpenFromURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFromURLToolStripMenuItem.Click
        URLopen.Show()
    End Sub

    Private Sub UnlockEditingAndClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockEditingAndClipboardToolStripMenuItem.Click
        ' Modal, so that PWe keeps the password that opening put in its Label2.
        PWe.ShowDialog()
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        ' Switches to editing mode: hiding Panel1 and showing Panel3 and Panel4 makes the
        ' clipboard handlers act on RichTextBoxPrintCtrl2.
        Panel1.Visible = False
        Panel3.Visible = True
        Panel4.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Returns to reading mode. This is the exact reverse of EditToolStripMenuItem_Click, and
        ' it sends the clipboard handlers back to the reader box.
        Panel3.Visible = False
        Panel4.Visible = False
        Panel1.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' PrintDocument2 prints the document as it was opened, not the edited copy.
        If PrintDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument2.Print()
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Applies only to the selection or caret position in the editor box; Cancel leaves the
            ' font unchanged.
            RichTextBoxPrintCtrl2.SelectionFont = FontDialog1.Font
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Colors only the selected text in the editor box, or the text typed next at the
            ' caret.
            RichTextBoxPrintCtrl2.SelectionColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ' The editor box uses the same zoom limits as the reader, through its own label
        ' ToolStripLabel3.
        ZoomIn(RichTextBoxPrintCtrl2, ToolStripLabel3)
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        ZoomOut(RichTextBoxPrintCtrl2, ToolStripLabel3)
    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        ZoomToOriginalSize(RichTextBoxPrintCtrl2, ToolStripLabel3)
    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Highlight(RichTextBoxPrintCtrl2, ToolStripTextBox2.Text)
    End Sub

    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        ClearHighlights(RichTextBoxPrintCtrl2)
    End Sub

    Private Sub ToolStripButton26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton26.Click
        If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' SaveFile with only a path writes the editor box as RTF, not in the .wrf form that
            ' the open handlers read.
            RichTextBoxPrintCtrl2.SaveFile(SaveFileDialog2.FileName)
        End If
    End Sub

    Private Sub HelpMakeWakeBetterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMakeWakeBetterToolStripMenuItem.Click
        MsgBox("Tell the author of Wake what would make it better, and what went wrong when you used it.", MsgBoxStyle.Information, "Help make Wake better")
    End Sub
End Class
