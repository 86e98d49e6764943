''' <summary>
''' Tests a WinForms form in three ways: by showing it and pressing its buttons in-process, by
''' answering its file dialogs, and by running the built program as a separate process. Choose
''' checks a radio button while a timer finds the dialog that opens, records its files-of-type text
''' and answers it. ShowCode presses the Code button and reads the listing from the window that
''' appears. Run starts a command-line tool and returns its output. The process test uses Run to
''' find and click the program's Abbruch window with xdotool.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Text13 is expected to show this text after the dialog is cancelled.
    ''' </summary>
    Const NichtGewaehlt = "   ******* Nicht gewählt ****"
    ''' <summary>
    ''' Files-of-type text for option1 to option3, in that order, indexed by choice.
    ''' </summary>
    Shared ReadOnly Filters As String() = {"Bilder (*.jpg;*.bmp)", "Programme (*.exe; *.com)", "Text (*.txt;*.rtf)"}
    Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub Abbruch_ends_the_started_program()
        ' The executable path is quoted so that a base directory containing spaces stays one
        ' argument to mono.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(Folder, "WindowsApplication1.exe") & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Application.DoEvents() ' destroys the windows of forms that other tests closed: only the program's Abbruch is left
        Using program = Process.Start(start)
            Try
                ' timeout caps the --sync wait at 30 seconds, and the first output line is the id
                ' of the window titled exactly Abbruch.
                Dim button = Run("timeout", "30 xdotool search --sync --name ^Abbruch$").Split(ControlChars.Lf)(0)
                Run("xdotool", "mousemove --window " & button & " 10 10 mousedown 1")
                ' Press and release are sent by separate xdotool runs 200 ms apart.
                Threading.Thread.Sleep(200)
                Run("xdotool", "mouseup 1")
                Assert.True(program.WaitForExit(20000))
                Assert.Equal(0, program.ExitCode)
            Finally
                ' Kills the program if the click or an assertion failed, so that no window
                ' outlives the test.
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Code_before_any_choice_shows_the_whole_listing()
        Using main As New WindowsApplication1.Form1
            main.Show()
            Assert.Equal(File.ReadAllText(Path.Combine(Folder, "openfiledialog.rtf")), ShowCode(main))
        End Using
    End Sub

    <Fact>
    Public Sub Each_choice_opens_one_dialog_with_its_filter_and_Code_shows_its_piece()
        Dim picked = Path.Combine(Path.GetTempPath(), "gewaehlt.jpg")
        File.WriteAllText(picked, "")
        Using main As New WindowsApplication1.Form1
            main.Show()
            For choice = 0 To 2
                ' Choices 0 and 1 open the temp file and choice 2 cancels, so choice 2 expects
                ' NichtGewaehlt and a listing without ShowDialog.
                Dim answer = If(choice < 2, picked, Nothing)
                Assert.Equal({Filters(choice)}, Choose(main, "option" & (choice + 1), answer))
                Assert.Equal(If(answer, NichtGewaehlt), main.Controls("Text13").Text)
                Dim code = ShowCode(main)
                For other = 0 To 2
                    ' Only the chosen filter may appear in the listing; for choice 1, only
                    ' "Programme (*.exe; *.com)".
                    Assert.Equal(other = choice, code.Contains(Filters(other)))
                Next
                Assert.Equal(choice < 2, code.Contains("dialog.ShowDialog()"))
            Next
        End Using
    End Sub

    ' Checks the choice and answers each file dialog it opens: Open with path, or Cancel when
    ' path is Nothing. Returns the files-of-type text of each dialog.
    Private Shared Function Choose(main As Form, choice As String, path As String) As List(Of String)
        Dim seen As New List(Of String)
        ' Tick runs on the UI thread while the dialog pumps messages, so it can act on the open
        ' dialog.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "Browser wählen")
                    If dialog Is Nothing Then Return
                    ' Mono's dialog: file name box at tab 1, files-of-type box at tab 2.
                    Dim boxes = dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox))
                    seen.Add(boxes.Single(Function(c) c.TabIndex = 2).Text)
                    If path IsNot Nothing Then boxes.Single(Function(c) c.TabIndex = 1).Text = path
                    dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = If(path Is Nothing, "Cancel", "Open")).PerformClick()
                End Sub
            timer.Start()
            ' The timer answers the dialog while this assignment runs, so seen is filled before
            ' the timer is disposed.
            CType(main.Controls(choice), RadioButton).Checked = True
        End Using
        Return seen
    End Function

    ' Presses Code and returns the text that the window "Code" shows, then closes it.
    Private Shared Function ShowCode(main As Form) As String
        CType(main.Controls("CodeErscheinung"), Button).PerformClick()
        ' Disposing closes the Code window, so the next ShowCode finds exactly one.
        Using code = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Code")
            Return code.Controls("RichTextBox2").Text
        End Using
    End Function

    Private Shared Function Run(tool As String, arguments As String) As String
        ' The output is read to its end before WaitForExit, so a full pipe cannot block the tool.
        Using process = Diagnostics.Process.Start(New ProcessStartInfo(tool, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            Return output
        End Using
    End Function

End Class
