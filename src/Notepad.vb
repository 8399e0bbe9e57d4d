''' <summary>
''' Lets the user load a text file into TextBox1, save TextBox1's text to a chosen file, close the
''' form, or read a short usage message, each action triggered by a menu item click.
''' </summary>
Public Class Notepad

    Private Sub OpenNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNoteToolStripMenuItem.Click

        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            ' The file's contents replace everything in the box; if the dialog is cancelled, the
            ' current text is left untouched.
            TextBox1.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
        End If

    End Sub

    Private Sub SaveNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveNoteToolStripMenuItem.Click

        If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            ' Passing False for append means an existing file at the chosen path is overwritten,
            ' not extended.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text, False)
        End If

    End Sub

    Private Sub QuitNotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitNotesToolStripMenuItem.Click

        Me.Close()

    End Sub

    Private Sub UsingNotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsingNotesToolStripMenuItem.Click

        MsgBox("This is a simple notepad.  You can save and open notes in the file menu.  Notes are save as *.txt files.")

    End Sub
End Class
