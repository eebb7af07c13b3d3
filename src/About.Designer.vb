<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.author = New System.Windows.Forms.Label
        Me.Title = New System.Windows.Forms.Label
        Me.publb = New System.Windows.Forms.Label
        Me.year = New System.Windows.Forms.Label
        Me.Website = New System.Windows.Forms.Label
        Me.Phone = New System.Windows.Forms.Label
        Me.Email = New System.Windows.Forms.Label
        Me.Websiten = New System.Windows.Forms.Label
        Me.emailen = New System.Windows.Forms.Label
        Me.Phonen = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Author:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Title:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Publisher:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Year:"
        '
        'author
        '
        Me.author.AutoSize = True
        Me.author.BackColor = System.Drawing.Color.Transparent
        Me.author.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.author.Location = New System.Drawing.Point(108, 114)
        Me.author.Name = "author"
        Me.author.Size = New System.Drawing.Size(154, 16)
        Me.author.TabIndex = 5
        Me.author.Text = "Information not provided."
        '
        'Title
        '
        Me.Title.AutoSize = True
        Me.Title.BackColor = System.Drawing.Color.Transparent
        Me.Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(108, 88)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(154, 16)
        Me.Title.TabIndex = 6
        Me.Title.Text = "Information not provided."
        '
        'publb
        '
        Me.publb.AutoSize = True
        Me.publb.BackColor = System.Drawing.Color.Transparent
        Me.publb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.publb.Location = New System.Drawing.Point(108, 141)
        Me.publb.Name = "publb"
        Me.publb.Size = New System.Drawing.Size(154, 16)
        Me.publb.TabIndex = 7
        Me.publb.Text = "Information not provided."
        '
        'year
        '
        Me.year.AutoSize = True
        Me.year.BackColor = System.Drawing.Color.Transparent
        Me.year.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.year.Location = New System.Drawing.Point(108, 166)
        Me.year.Name = "year"
        Me.year.Size = New System.Drawing.Size(154, 16)
        Me.year.TabIndex = 8
        Me.year.Text = "Information not provided."
        '
        'Website
        '
        Me.Website.AutoSize = True
        Me.Website.BackColor = System.Drawing.Color.Transparent
        Me.Website.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Website.Location = New System.Drawing.Point(12, 254)
        Me.Website.Name = "Website"
        Me.Website.Size = New System.Drawing.Size(61, 16)
        Me.Website.TabIndex = 11
        Me.Website.Text = "Website:"
        '
        'Phone
        '
        Me.Phone.AutoSize = True
        Me.Phone.BackColor = System.Drawing.Color.Transparent
        Me.Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phone.Location = New System.Drawing.Point(12, 201)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(60, 16)
        Me.Phone.TabIndex = 10
        Me.Phone.Text = "Phone #:"
        '
        'Email
        '
        Me.Email.AutoSize = True
        Me.Email.BackColor = System.Drawing.Color.Transparent
        Me.Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email.Location = New System.Drawing.Point(12, 227)
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(45, 16)
        Me.Email.TabIndex = 9
        Me.Email.Text = "Email:"
        '
        'Websiten
        '
        Me.Websiten.AutoSize = True
        Me.Websiten.BackColor = System.Drawing.Color.Transparent
        Me.Websiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Websiten.Location = New System.Drawing.Point(108, 254)
        Me.Websiten.Name = "Websiten"
        Me.Websiten.Size = New System.Drawing.Size(154, 16)
        Me.Websiten.TabIndex = 14
        Me.Websiten.Text = "Information not provided."
        '
        'emailen
        '
        Me.emailen.AutoSize = True
        Me.emailen.BackColor = System.Drawing.Color.Transparent
        Me.emailen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailen.Location = New System.Drawing.Point(108, 227)
        Me.emailen.Name = "emailen"
        Me.emailen.Size = New System.Drawing.Size(154, 16)
        Me.emailen.TabIndex = 13
        Me.emailen.Text = "Information not provided."
        '
        'Phonen
        '
        Me.Phonen.AutoSize = True
        Me.Phonen.BackColor = System.Drawing.Color.Transparent
        Me.Phonen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phonen.Location = New System.Drawing.Point(108, 201)
        Me.Phonen.Name = "Phonen"
        Me.Phonen.Size = New System.Drawing.Size(154, 16)
        Me.Phonen.TabIndex = 12
        Me.Phonen.Text = "Information not provided."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.document2
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(428, 62)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(422, 285)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Websiten)
        Me.Controls.Add(Me.emailen)
        Me.Controls.Add(Me.Phonen)
        Me.Controls.Add(Me.Website)
        Me.Controls.Add(Me.Phone)
        Me.Controls.Add(Me.Email)
        Me.Controls.Add(Me.year)
        Me.Controls.Add(Me.publb)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.author)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "About"
        Me.Text = "About the document"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents author As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents publb As System.Windows.Forms.Label
    Friend WithEvents year As System.Windows.Forms.Label
    Friend WithEvents Website As System.Windows.Forms.Label
    Friend WithEvents Phone As System.Windows.Forms.Label
    Friend WithEvents Email As System.Windows.Forms.Label
    Friend WithEvents Websiten As System.Windows.Forms.Label
    Friend WithEvents emailen As System.Windows.Forms.Label
    Friend WithEvents Phonen As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
