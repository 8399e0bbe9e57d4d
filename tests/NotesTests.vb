''' <summary>
''' Each test shows a Form1, opens the notepad from its menu and uses a temp file with a unique
''' name, which Dispose deletes. Answering fills in each file dialog as a person would, by typing
''' into the focused field and pressing the accept or cancel button.
''' </summary>
Public Class NotesTests
    Implements IDisposable

    Private ReadOnly browser As New Form1
    Private ReadOnly notes As Notepad
    Private ReadOnly path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")

    Sub New()
        browser.Show()
        browser.NotepadToolStripMenuItem.PerformClick()
        notes = Open(Of Notepad)()
    End Sub

    <Fact>
    Sub OpenNoteReadsChosenFileAndCancelKeepsNote()
        IO.File.WriteAllText(path, "from the file")
        Answering(Sub() notes.OpenNoteToolStripMenuItem.PerformClick(), Entering(path))
        Assert.Equal("from the file", notes.TextBox1.Text)
        notes.TextBox1.Text = "edited"
        ' A cancelled open dialog must leave the edited text unchanged.
        Answering(Sub() notes.OpenNoteToolStripMenuItem.PerformClick(), Cancelling())
        Assert.Equal("edited", notes.TextBox1.Text)
    End Sub

    <Fact>
    Sub SaveNoteReplacesChosenFile()
        IO.File.WriteAllText(path, "what the file held before")
        notes.TextBox1.Text = "new note"
        ' Exactly two dialogs must show: the first gets the path and the second is just accepted.
        Dim shown = Answering(Sub() notes.SaveNoteToolStripMenuItem.PerformClick(), Entering(path), Entering())
        Assert.Equal(2, shown.Count)
        Assert.Equal("new note", IO.File.ReadAllText(path))
    End Sub

    <Fact>
    Sub QuitNotesClosesWindowAndMenuOpensItAgain()
        notes.QuitNotesToolStripMenuItem.PerformClick()
        ' Quit disposes the window, so the menu has to make a new one.
        Assert.True(notes.IsDisposed)
        browser.NotepadToolStripMenuItem.PerformClick()
        Assert.True(Open(Of Notepad)().Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(path)
        CloseWindows()
    End Sub

End Class
