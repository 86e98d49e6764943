''' <summary>
''' Loads openfiledialog.rtf from curdir into a hidden box and shows a section of it in
''' RichTextBox2, chosen by wahl: the whole text for 0, or fixed character ranges for 1 to 3.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New System.Drawing.Point(1410, 1) ' oben rechts

        Me.Text = "Code"

        RichTextBox1.Visible = False
        RichTextBox1.Text = System.IO.File.ReadAllText(curdir & "\openfiledialog.rtf", System.Text.Encoding.UTF8)

        Select Case wahl

            Case 0
                RichTextBox2.Text = RichTextBox1.Text

            Case 1
                ' Mid is 1-based, and a start past the end of the text yields an empty part
                ' instead of an error.
                RichTextBox2.Text = Mid(RichTextBox1.Text, 1, 403) + Mid(RichTextBox1.Text, 404, 324) + Mid(RichTextBox1.Text, 1378, 700)

            Case 2
                RichTextBox2.Text = Mid(RichTextBox1.Text, 1, 403) + Mid(RichTextBox1.Text, 728, 328) + Mid(RichTextBox1.Text, 1378, 700)

            Case 3
                RichTextBox2.Text = Mid(RichTextBox1.Text, 1268, 209)

        End Select

    End Sub

End Class
