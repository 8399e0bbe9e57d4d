''' <summary>
''' Each test gets its own PageServer on a free loopback port and its own shown Form1, and Dispose
''' stops the server and disposes every open window. The tests click the toolbar and menu items,
''' then use WaitFor to pump the message loop until the caption changes, because the engine loads
''' pages asynchronously. The server titles each page "Page " plus its request target, so a caption
''' such as "Speed Browser - Page /one" shows which page was loaded.
''' </summary>
Public Class BrowserTests
    Implements IDisposable

    Private ReadOnly server As New PageServer
    Private ReadOnly browser As New Form1

    Sub New()
        browser.Show()
    End Sub

    ''' <summary>Types address in the URL box, clicks Go and waits for the caption of the page.</summary>
    Private Sub Visit(address As String, Optional caption As String = Nothing)
        browser.ToolStripComboBox1.Text = address
        browser.ToolStripButton1.PerformClick()
        ' The default caption comes from the path after the server's address: for an address of
        ' server.Address & "one" it expects "Speed Browser - Page /one". Any other address must
        ' pass its caption, and browser.Text is shown if the wait fails.
        Assert.True(WaitFor(Function() browser.Text = If(caption, "Speed Browser - Page /" & address.Substring(server.Address.Length))), browser.Text)
    End Sub

    <Fact>
    Sub GoLoadsTypedAddress()
        Visit(server.Address & "one")
        Assert.Equal(server.Address & "one", browser.ToolStripComboBox1.Text)
        ' The box keeps the loaded address, and the address is also added to the box's drop-down
        ' items.
        Assert.Contains(server.Address & "one", browser.ToolStripComboBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub BackAndForwardFollowHistoryAndGoDropsForwardPages()
        Visit(server.Address & "one")
        Visit(server.Address & "two")
        browser.ToolStripButton2.PerformClick()
        Assert.True(WaitFor(Function() browser.Text = "Speed Browser - Page /one"), browser.Text)
        browser.ToolStripButton3.PerformClick()
        Assert.True(WaitFor(Function() browser.Text = "Speed Browser - Page /two"), browser.Text)
        ' Going back to /one and then visiting /three cuts /two from the history, so no forward
        ' page remains.
        browser.ToolStripButton2.PerformClick()
        Visit(server.Address & "three")
        Assert.False(browser.WebBrowser1.CanGoForward)
    End Sub

    <Fact>
    Sub RefreshLoadsPageAgain()
        Visit(server.Address & "one")
        Dim loaded = False
        ' The handler is added after the first visit, so it sees only the load that Refresh
        ' starts.
        AddHandler browser.WebBrowser1.DocumentCompleted, Sub() loaded = True
        browser.ToolStripButton4.PerformClick()
        Assert.True(WaitFor(Function() loaded))
        ' Two recorded requests show that Refresh fetched the page again.
        Assert.Equal({"/one", "/one"}, server.Requests)
    End Sub

    <Fact>
    Sub StopCancelsLoadAndRefreshLoadsIt()
        Visit(server.Address & "one")
        browser.ToolStripComboBox1.Text = server.Address & "slow"
        browser.ToolStripButton1.PerformClick()
        ' Stop is clicked while the server still holds /slow for two seconds. Over three seconds
        ' the caption must stay at /one, so the cancelled load's late answer is never shown.
        browser.ToolStripButton5.PerformClick()
        Assert.False(WaitFor(Function() browser.Text <> "Speed Browser - Page /one", 3))
        ' Go had already put /slow in the history, so Refresh loads it again.
        browser.ToolStripButton4.PerformClick()
        Assert.True(WaitFor(Function() browser.Text = "Speed Browser - Page /slow"), browser.Text)
    End Sub

    <Fact>
    Sub ViewPageHtmlShowsPageInNotes()
        Visit(server.Address & "one")
        browser.ViewPageHTMLToolStripMenuItem.PerformClick()
        Assert.Equal(PageServer.Page("/one"), Open(Of Notepad)().TextBox1.Text)
    End Sub

    <Fact>
    Sub ViewPageInfoShowsTitleAndDoctypeInNotes()
        Visit(server.Address & "one")
        browser.ViewPageInformationToolStripMenuItem.PerformClick()
        ' The expected text is the page's title, " --- ", then the doctype name that follows
        ' <!DOCTYPE.
        Assert.Equal("Page /one --- html", Open(Of Notepad)().TextBox1.Text)
    End Sub

    <Fact>
    Sub VisitGalroVioLoadsItsSiteThroughProxy()
        Dim direct = Net.WebRequest.DefaultWebProxy
        ' With the page server as the proxy, the engine's request goes to it with the full address
        ' as its target, so Requests records the whole URL.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(server.Address)
        Try
            browser.VisitGalroviocomToolStripMenuItem.PerformClick()
            Assert.True(WaitFor(Function() browser.Text = "Speed Browser - Page http://www.browserhelp.example/"), browser.Text)
            Assert.Equal({"http://www.browserhelp.example/"}, server.Requests)
        Finally
            ' The default proxy is process-wide, so it is restored even if the test fails.
            Net.WebRequest.DefaultWebProxy = direct
        End Try
    End Sub

    <Fact>
    Sub GoWithEmptyAddressLoadsBlankPage()
        ' about:blank has no title, so the caption ends after the dash.
        Visit("", "Speed Browser - ")
        Assert.Equal("about:blank", browser.ToolStripComboBox1.Text)
    End Sub

    <Fact>
    Sub FailedLoadLeavesWindowUsable()
        Dim closed As New PageServer
        ' A server disposed at once leaves an address that nothing listens on, so the load fails.
        closed.Dispose()
        browser.ToolStripComboBox1.Text = closed.Address & "gone"
        browser.ToolStripButton1.PerformClick()
        ' The caption stays "Speed Browser - Blank", and the next visit must still work.
        Assert.False(WaitFor(Function() browser.Text <> "Speed Browser - Blank", 2))
        Visit(server.Address & "one")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Dispose()
        CloseWindows()
    End Sub

End Class
