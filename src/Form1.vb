''' <summary>
''' Lets the user choose one of three file kinds with option buttons. Each choice sets a filter
''' string in dateiauswahl, opens a file dialog through ofd and shows the picked path in Text13,
''' then stores the choice number in the shared wahl. Load saves the program directory in curdir and
''' resets wahl to 0, and Form2 later reads both.
''' </summary>
Public Class Form1
    Dim dateiauswahl As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(0, 0) ' oben links

        curdir = My.Application.Info.DirectoryPath

        wahl = 0

    End Sub

    Private Sub option1_CheckedChanged(sender As Object, e As EventArgs) Handles option1.CheckedChanged
        ' CheckedChanged also fires for the option that loses its check, so only the newly checked
        ' one continues.
        If Not option1.Checked Then Exit Sub
        dateiauswahl = "Bilder (*.jpg;*.bmp)|*.jpg;*.bmp| Alle Dateien (*.*)|*.*"
        ofd()
        ' This runs after the dialog closes, so the choice is recorded even when the dialog was
        ' cancelled.
        wahl = 1
    End Sub

    Private Sub option2_CheckedChanged(sender As Object, e As EventArgs) Handles option2.CheckedChanged
        If Not option2.Checked Then Exit Sub
        dateiauswahl = "Programme (*.exe; *.com)|*.exe;*.com| Alle Dateien (*.*)|*.*"
        ofd()
        wahl=2
    End Sub

    Private Sub option3_CheckedChanged(sender As Object, e As EventArgs) Handles option3.CheckedChanged
        If Not option3.Checked Then Exit Sub
        dateiauswahl = "Text (*.txt;*.rtf)|*.txt;*.rtf| Alle Dateien (*.*)|*.*"
        ofd()
        wahl = 3
    End Sub

    Private Sub ofd()

        Dim dialog As New System.Windows.Forms.OpenFileDialog()

        dialog.InitialDirectory = "W:\Videothek\Bilder"

        dialog.Filter = dateiauswahl

        dialog.Title = "Browser wählen"

        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Text13.Text = dialog.FileName

        Else

            Text13.Text = "   ******* Nicht gewählt ****"

        End If

    End Sub

    Private Sub CodeErscheinung_Click(sender As Object, e As EventArgs) Handles CodeErscheinung.Click
        Form2.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub
End Class
