<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFromURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConvertDocumentToWakeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.btnPageSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.btnPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseWakeReaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.CopyDocumentToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeselectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.UnlockEditingAndClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.DocumentInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripDropDownButton
        Me.AboutWakeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpMakeWakeBetterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.Printbtn = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Richtextboxprintctrl1 = New Wake.RichTextBoxPrintCtrl
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ZoomInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.FindToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.RichTextBoxPrintCtrl2 = New Wake.RichTextBoxPrintCtrl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton1, Me.ToolStripDropDownButton1, Me.ToolStripButton6})
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.OpenFromURLToolStripMenuItem, Me.ConvertDocumentToWakeToolStripMenuItem, Me.ToolStripSeparator2, Me.btnPrint, Me.btnPageSetup, Me.btnPrintPreview, Me.ToolStripSeparator3, Me.CloseWakeReaderToolStripMenuItem})
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator4, Me.CopyDocumentToClipboardToolStripMenuItem, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem, Me.DeselectToolStripMenuItem, Me.ToolStripSeparator16, Me.UnlockEditingAndClipboardToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentInfoToolStripMenuItem})
        Me.ToolStripButton6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutWakeToolStripMenuItem, Me.ToolStripSeparator13, Me.HelpMakeWakeBetterToolStripMenuItem})
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Printbtn, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton3, Me.ToolStripLabel1, Me.ToolStripTextBox1, Me.ToolStripButton9, Me.ToolStripButton10})
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator10, Me.ZoomInToolStripMenuItem, Me.ZoomOutToolStripMenuItem, Me.ResetToolStripMenuItem, Me.ToolStripSeparator11, Me.FindToolStripMenuItem1})
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton26, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator1, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripLabel3, Me.ToolStripButton13, Me.ToolStripSeparator7, Me.ToolStripTextBox2, Me.ToolStripButton16, Me.ToolStripButton17})
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.ToolStripButton2.Text = "File"
        Me.OpenToolStripMenuItem.Text = "Open..."
        Me.OpenFromURLToolStripMenuItem.Text = "Open from URL..."
        Me.ConvertDocumentToWakeToolStripMenuItem.Text = "Convert document to Wake..."
        Me.btnPrint.Text = "Print..."
        Me.btnPageSetup.Text = "Page setup..."
        Me.btnPrintPreview.Text = "Print preview..."
        Me.CloseWakeReaderToolStripMenuItem.Text = "Close WakeReader"
        Me.ToolStripButton1.Text = "Edit"
        Me.CutToolStripMenuItem.Text = "Cut"
        Me.CopyToolStripMenuItem.Text = "Copy"
        Me.PasteToolStripMenuItem.Text = "Paste"
        Me.CopyDocumentToClipboardToolStripMenuItem.Text = "Copy document to clipboard"
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        Me.DeselectToolStripMenuItem.Text = "Deselect"
        Me.UnlockEditingAndClipboardToolStripMenuItem.Text = "Unlock editing and clipboard..."
        Me.EditToolStripMenuItem.Text = "Edit document"
        Me.ToolStripDropDownButton1.Text = "Document"
        Me.DocumentInfoToolStripMenuItem.Text = "Document info"
        Me.ToolStripButton6.Text = "Help"
        Me.AboutWakeToolStripMenuItem.Text = "About WakeReader"
        Me.HelpMakeWakeBetterToolStripMenuItem.Text = "Help make Wake better"
        Me.Printbtn.Text = "Print"
        Me.ToolStripButton7.Text = "Zoom in"
        Me.ToolStripButton8.Text = "Zoom out"
        Me.ToolStripButton3.Text = "Original size"
        Me.ToolStripLabel1.Text = "1"
        Me.ToolStripButton9.Text = "Highlight"
        Me.ToolStripButton10.Text = "Clear highlights"
        Me.CopyToolStripMenuItem1.Text = "Copy"
        Me.PasteToolStripMenuItem1.Text = "Paste"
        Me.ZoomInToolStripMenuItem.Text = "Zoom in"
        Me.ZoomOutToolStripMenuItem.Text = "Zoom out"
        Me.ResetToolStripMenuItem.Text = "Original size"
        Me.FindToolStripMenuItem1.Text = "Find..."
        Me.ToolStripButton26.Text = "Save..."
        Me.ToolStripButton4.Text = "Font..."
        Me.ToolStripButton5.Text = "Colour..."
        Me.ToolStripButton11.Text = "Zoom in"
        Me.ToolStripButton12.Text = "Zoom out"
        Me.ToolStripLabel3.Text = "1"
        Me.ToolStripButton13.Text = "Original size"
        Me.ToolStripButton16.Text = "Highlight"
        Me.ToolStripButton17.Text = "Clear highlights"
        Me.Label1.Text = "You are editing a copy of the document."
        Me.Button1.Text = "Back to the document"
        Me.Button2.Text = "Print..."
        'Mono sizes a ToolStripTextBox to its text, so the search boxes get a width of their own.
        Me.ToolStripTextBox1.TextBox.MinimumSize = New System.Drawing.Size(100, 20)
        Me.ToolStripTextBox2.TextBox.MinimumSize = New System.Drawing.Size(100, 20)
        Me.btnPrint.Enabled = False
        Me.btnPageSetup.Enabled = False
        Me.btnPrintPreview.Enabled = False
        Me.Printbtn.Enabled = False
        Me.ToolStrip2.Enabled = False
        Me.UnlockEditingAndClipboardToolStripMenuItem.Enabled = False
        Me.EditToolStripMenuItem.Enabled = False
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Richtextboxprintctrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxPrintCtrl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Height = 30
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Button1.Location = New System.Drawing.Point(260, 3)
        Me.Button1.Size = New System.Drawing.Size(140, 23)
        Me.Button2.Location = New System.Drawing.Point(406, 3)
        Me.Panel3.Visible = False
        Me.Richtextboxprintctrl1.ReadOnly = True
        Me.Richtextboxprintctrl1.HideSelection = False
        Me.Richtextboxprintctrl1.BackColor = System.Drawing.Color.DarkGray
        Me.Richtextboxprintctrl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.SaveFileDialog2.Filter = "Rich Text Format (*.rtf)|*.rtf"
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintDialog2.Document = Me.PrintDocument2
        Me.Panel1.Controls.Add(Me.Richtextboxprintctrl1)
        Me.Panel3.Controls.Add(Me.RichTextBoxPrintCtrl2)
        Me.Panel3.Controls.Add(Me.ToolStrip3)
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Button1, Me.Button2})
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.Panel3, Me.Panel4, Me.ToolStrip2, Me.ToolStrip1, Me.StatusStrip1})
        Me.Name = "Form1"
        Me.Text = "WakeReader"
    End Sub

    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Printbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFromURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBoxPrintCtrl2 As Wake.RichTextBoxPrintCtrl
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertDocumentToWakeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseWakeReaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyDocumentToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeselectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AboutWakeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents btnPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents DocumentInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Richtextboxprintctrl1 As Wake.RichTextBoxPrintCtrl
End Class
