<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ListView = New System.Windows.Forms.ListView()
        Me.ButtonConvertFiles = New System.Windows.Forms.Button()
        Me.ButtonSelectFiles = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "ASCII Dateien|*.asc|Alle Dateien|*.*"
        Me.OpenFileDialog1.Multiselect = True
        '
        'ListView
        '
        Me.ListView.Location = New System.Drawing.Point(13, 64)
        Me.ListView.Name = "ListView"
        Me.ListView.Size = New System.Drawing.Size(450, 180)
        Me.ListView.TabIndex = 2
        Me.ListView.UseCompatibleStateImageBehavior = False
        '
        'ButtonConvertFiles
        '
        Me.ButtonConvertFiles.Image = Global.AsciiToCsvConverter.My.Resources.Resources.Next_24x24
        Me.ButtonConvertFiles.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonConvertFiles.Location = New System.Drawing.Point(12, 254)
        Me.ButtonConvertFiles.Name = "ButtonConvertFiles"
        Me.ButtonConvertFiles.Size = New System.Drawing.Size(144, 39)
        Me.ButtonConvertFiles.TabIndex = 3
        Me.ButtonConvertFiles.Text = "Dateien konvertieren"
        Me.ButtonConvertFiles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonConvertFiles.UseVisualStyleBackColor = True
        '
        'ButtonSelectFiles
        '
        Me.ButtonSelectFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelectFiles.Image = Global.AsciiToCsvConverter.My.Resources.Resources.Open_24x24
        Me.ButtonSelectFiles.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSelectFiles.Location = New System.Drawing.Point(12, 12)
        Me.ButtonSelectFiles.Name = "ButtonSelectFiles"
        Me.ButtonSelectFiles.Size = New System.Drawing.Size(144, 42)
        Me.ButtonSelectFiles.TabIndex = 1
        Me.ButtonSelectFiles.Text = "Dateien auswählen"
        Me.ButtonSelectFiles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonSelectFiles.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.AsciiToCsvConverter.My.Resources.Resources.DalleVia_Logo
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(402, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 42)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(342, 277)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(120, 16)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.DalleVia.de"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 304)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ButtonConvertFiles)
        Me.Controls.Add(Me.ListView)
        Me.Controls.Add(Me.ButtonSelectFiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.Text = "Ascii zu CSV Konverter"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonSelectFiles As System.Windows.Forms.Button
    Friend WithEvents ListView As System.Windows.Forms.ListView
    Friend WithEvents ButtonConvertFiles As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
