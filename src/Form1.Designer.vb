<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Text13 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.option1 = New System.Windows.Forms.RadioButton()
        Me.option2 = New System.Windows.Forms.RadioButton()
        Me.option3 = New System.Windows.Forms.RadioButton()
        Me.CodeErscheinung = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Text13
        '
        Me.Text13.Location = New System.Drawing.Point(1129, 12)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(258, 20)
        Me.Text13.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1274, 581)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 27)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Abbruch"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(976, 724)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'option1
        '
        Me.option1.AutoSize = True
        Me.option1.Location = New System.Drawing.Point(1129, 95)
        Me.option1.Name = "option1"
        Me.option1.Size = New System.Drawing.Size(51, 17)
        Me.option1.TabIndex = 49
        Me.option1.TabStop = True
        Me.option1.Text = "Bilder"
        Me.option1.UseVisualStyleBackColor = True
        '
        'option2
        '
        Me.option2.AutoSize = True
        Me.option2.Location = New System.Drawing.Point(1129, 118)
        Me.option2.Name = "option2"
        Me.option2.Size = New System.Drawing.Size(121, 17)
        Me.option2.TabIndex = 50
        Me.option2.TabStop = True
        Me.option2.Text = "ausführbare Dateien"
        Me.option2.UseVisualStyleBackColor = True
        '
        'option3
        '
        Me.option3.AutoSize = True
        Me.option3.Location = New System.Drawing.Point(1129, 141)
        Me.option3.Name = "option3"
        Me.option3.Size = New System.Drawing.Size(81, 17)
        Me.option3.TabIndex = 51
        Me.option3.TabStop = True
        Me.option3.Text = "Textdateien"
        Me.option3.UseVisualStyleBackColor = True
        '
        'CodeErscheinung
        '
        Me.CodeErscheinung.Location = New System.Drawing.Point(1342, 547)
        Me.CodeErscheinung.Name = "CodeErscheinung"
        Me.CodeErscheinung.Size = New System.Drawing.Size(45, 28)
        Me.CodeErscheinung.TabIndex = 52
        Me.CodeErscheinung.Text = "Code"
        Me.CodeErscheinung.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(1399, 748)
        Me.Controls.Add(Me.CodeErscheinung)
        Me.Controls.Add(Me.option3)
        Me.Controls.Add(Me.option2)
        Me.Controls.Add(Me.option1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Text13)
        Me.Name = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Text As System.Windows.Forms.TextBox
    Friend WithEvents Text13 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents option1 As System.Windows.Forms.RadioButton
    Friend WithEvents option2 As System.Windows.Forms.RadioButton
    Friend WithEvents option3 As System.Windows.Forms.RadioButton
    Friend WithEvents CodeErscheinung As System.Windows.Forms.Button

End Class
