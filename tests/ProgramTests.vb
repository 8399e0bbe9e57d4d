''' <summary>
''' RunProgram starts the program through its entry point, which blocks in the message loop until
''' the program ends, while a timer hands the shown main window to the test's code. The other tests
''' show a Form1 directly, and Dispose closes any windows they left open.
''' </summary>
Public Class ProgramTests
    Implements IDisposable

    <Fact>
    Sub StartOpensBlankMainWindow()
        Dim caption As String = Nothing
        RunProgram(Sub(browser)
                       ' The caption is read before Close, because the window is gone once
                       ' RunProgram returns.
                       caption = browser.Text
                       browser.Close()
                   End Sub)
        Assert.Equal("Speed Browser - Blank", caption)
    End Sub

    <Fact>
    Sub QuitClosesMainWindowAndEndsProgramWithNotesOpen()
        Dim closed As Form1 = Nothing
        RunProgram(Sub(browser)
                       closed = browser
                       browser.NotepadToolStripMenuItem.PerformClick()
                       ' The test only finishes if RunProgram returns, so Quit must end the
                       ' program even while the notepad is open.
                       browser.QuitSpeedBrowserToolStripMenuItem.PerformClick()
                   End Sub)
        Assert.True(closed.IsDisposed)
    End Sub

    <Fact>
    Sub MenuNotepadOpensNotesWindow()
        Using browser As New Form1
            browser.Show()
            browser.NotepadToolStripMenuItem.PerformClick()
            Assert.True(Open(Of Notepad)().Visible)
        End Using
    End Sub

    <Fact>
    Sub HelpItemsShowTheirMessages()
        Using browser As New Form1
            browser.Show()
            ' Entering() presses the message box's accept button, and Message reads the box's text
            ' through its msgbox_text field.
            Dim shown = Answering(Sub() browser.UsingSpeedBrowserToolStripMenuItem.PerformClick(), Entering())
            Assert.Contains("To visit a webpage, enter the URL and click GO.", Message(shown.Single()))
            browser.NotepadToolStripMenuItem.PerformClick()
            shown = Answering(Sub() Open(Of Notepad)().UsingNotesToolStripMenuItem.PerformClick(), Entering())
            Assert.Contains("This is a simple notepad.", Message(shown.Single()))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Using disposes only the Form1, so a notepad it opened is closed here.
        CloseWindows()
    End Sub

End Class
