<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WC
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Title:"
        Me.TextBox1.Location = New System.Drawing.Point(120, 12)
        Me.TextBox1.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Text = "Author:"
        Me.TextBox2.Location = New System.Drawing.Point(120, 38)
        Me.TextBox2.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Text = "Year:"
        Me.TextBox3.Location = New System.Drawing.Point(120, 64)
        Me.TextBox3.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Label4.Location = New System.Drawing.Point(12, 93)
        Me.Label4.Text = "Publisher:"
        Me.TextBox4.Location = New System.Drawing.Point(120, 90)
        Me.TextBox4.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox4)
        Me.Label5.Location = New System.Drawing.Point(12, 119)
        Me.Label5.Text = "Phone #:"
        Me.TextBox5.Location = New System.Drawing.Point(120, 116)
        Me.TextBox5.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox5)
        Me.Label6.Location = New System.Drawing.Point(12, 145)
        Me.Label6.Text = "Email:"
        Me.TextBox6.Location = New System.Drawing.Point(120, 142)
        Me.TextBox6.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox6)
        Me.Label7.Location = New System.Drawing.Point(12, 171)
        Me.Label7.Text = "Website:"
        Me.TextBox7.Location = New System.Drawing.Point(120, 168)
        Me.TextBox7.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox7)
        Me.Label8.Location = New System.Drawing.Point(12, 197)
        Me.Label8.Text = "Password:"
        Me.TextBox8.Location = New System.Drawing.Point(120, 194)
        Me.TextBox8.Size = New System.Drawing.Size(250, 20)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox8)
        Me.TextBox8.UseSystemPasswordChar = True
        Me.RichTextBox2.Location = New System.Drawing.Point(12, 226)
        Me.RichTextBox2.Size = New System.Drawing.Size(560, 300)
        Me.RichTextBox2.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(400, 10)
        Me.Button1.Size = New System.Drawing.Size(150, 23)
        Me.Button1.Text = "Open document..."
        Me.Button2.Location = New System.Drawing.Point(400, 40)
        Me.Button2.Size = New System.Drawing.Size(150, 23)
        Me.Button2.Text = "Convert"
        Me.OpenFileDialog1.Filter = "Rich Text Format (*.rtf)|*.rtf"
        Me.SaveFileDialog1.Filter = "WakeReader Files (*.wrf)|*.wrf"
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.ClientSize = New System.Drawing.Size(584, 538)
        Me.Name = "WC"
        Me.Text = "Convert document to Wake"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
