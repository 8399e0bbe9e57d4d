''' <summary>
''' Drives a web browser form: toolbar buttons send the address in the combo box to the WebBrowser
''' control and call its back, forward, refresh and stop actions. When a page finishes loading, the
''' form title and combo box text are set from that document, and its address joins the combo box
''' list so it can be picked again. Menu items close the form, open the Notepad form and fill its
''' TextBox1 with the page's HTML or title and type, navigate to a fixed address, or show a help
''' message.
''' </summary>
Public Class Form1

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' The combo box text is used exactly as it stands, whether typed by hand or picked from
        ' the list of visited addresses.
        WebBrowser1.Navigate(ToolStripComboBox1.Text)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Back and forward walk the control's own history, not the combo box list.
        WebBrowser1.GoBack()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        WebBrowser1.Refresh()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        WebBrowser1.Stop()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' A page titled "Home" gives the window title "Speed Browser - Home".
        Me.Text = "Speed Browser - " & WebBrowser1.DocumentTitle
        ' Overwrites what was typed with the address actually loaded, so a redirected address is
        ' what the box shows.
        ToolStripComboBox1.Text = WebBrowser1.Url.ToString
        ' DocumentCompleted can fire more than once per visit, once for each frame, so an
        ' address already listed is not added again.
        If Not ToolStripComboBox1.Items.Contains(WebBrowser1.Url.ToString) Then ToolStripComboBox1.Items.Add(WebBrowser1.Url.ToString)
    End Sub

    Private Sub QuitSpeedBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitSpeedBrowserToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ViewPageHTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewPageHTMLToolStripMenuItem.Click
        ' The form is shown first, then its text is replaced; earlier text in TextBox1 is lost.
        Notepad.Show()
        Notepad.TextBox1.Text = (WebBrowser1.DocumentText)
    End Sub

    Private Sub ViewPageInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewPageInformationToolStripMenuItem.Click
        Notepad.Show()
        ' Title and document type are joined with " --- " into one line.
        Notepad.TextBox1.Text = (WebBrowser1.DocumentTitle & " --- " & WebBrowser1.DocumentType)
    End Sub

    Private Sub VisitGalroviocomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitGalroviocomToolStripMenuItem.Click
        WebBrowser1.Navigate("www.browserhelp.example")
    End Sub

    Private Sub NotepadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click
        ' Opens Notepad without touching its current text.
        Notepad.Show()
    End Sub

    Private Sub UsingSpeedBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsingSpeedBrowserToolStripMenuItem.Click
        MsgBox("Thank you for using Speed Browser!  To visit a webpage, enter the URL and click GO.  Use the arrows to navigate forward and back through your webpages.  If a page is not loading correctly, click Stop and then click Refresh.  Contact support@browserhelp.example for technical assistance.")
    End Sub

    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
