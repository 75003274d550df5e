''' <summary>
''' These tests drive the program's main window through TestSite.WithMainWindow, clicking its
''' controls with PerformClick and checking the Output text, the clipboard, colours, the news window
''' and a downloaded file. Every test shares the one TestSite.Current server, so each test adds the
''' pages it needs to site.Pages first. WithMainWindow points the newsApiAddress setting at the
''' server's api.xml before each run, and some tests change that setting afterwards.
''' </summary>
Public Class ApplicationMainTests

    ''' <summary>
    ''' Keys in Pages are request paths with a leading slash, and pages stay there for later tests;
    ''' a path with no entry gets a 404 with an empty body.
    ''' </summary>
    Private ReadOnly site As TestSite = TestSite.Current

    <Fact>
    Public Sub GetHtmlShowsThePageAndTheCopyButton()
        site.Pages("/page.html") = "<html><body>served</body></html>"
        TestSite.WithMainWindow(
            Sub(window)
                window.pageURL.Text = site.Address & "page.html"
                window.functionGetHTML.PerformClick()
                ' The expected text is a header naming the address, two line breaks, then the page
                ' body exactly as served.
                Assert.Equal("This is the HTML Code of: " & site.Address & "page.html" & Environment.NewLine & Environment.NewLine &
                             "<html><body>served</body></html>", window.Output.Text)
                Assert.True(window.copyToClipboard.Visible)
                window.pageURL.Text = site.Address & "missing.html"
                window.functionGetHTML.PerformClick()
                ' missing.html has no entry and is answered with 404, so only the start of the
                ' error text is fixed.
                Assert.StartsWith("Error: Could not get the HTML Code of: " & site.Address & "missing.html", window.Output.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewsCheckShowsTheNewsOnceAndStopsAfterItIsClosed()
        TestSite.WithMainWindow(
            Sub(window)
                GetPageHTML.My.MySettings.Default("newsApiAddress") = site.Address & "missing.xml"
                ' This fetch hits a missing path and gets a 404; the test then restores api.xml
                ' and waits up to ten seconds for the news window, pumping messages while it
                ' waits.
                window.apiGetNews()
                GetPageHTML.My.MySettings.Default("newsApiAddress") = site.Address & "api.xml"
                TestSite.WaitFor(Function() TestSite.NewsWindow().Visible)
                ' Both expected strings come from the api.xml that the TestSite constructor
                ' builds.
                Assert.Equal("v.9.9.9.9 test", window.versionTitle.Text)
                Assert.Equal("Hello from the test.", TestSite.NewsWindow().newsBox.Text)
                ' Close sets CloseReason.UserClosing, so NewsForm cancels it and hides the form
                ' instead; that is why the test checks Visible rather than IsDisposed.
                TestSite.NewsWindow().Close()
                TestSite.WaitFor(Function() Not window.checkNewsState.Enabled)
                Assert.False(TestSite.NewsWindow().Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TypingAndClearingSetTheStatus()
        TestSite.WithMainWindow(
            Sub(window)
                window.pageURL.Text = "example"
                ' The typing status has a space before the colon and the waiting status does not;
                ' both are compared exactly.
                Assert.Equal("Status : Preparing to download HTML of: example", window.Output.Text)
                window.pageURL.Text = ""
                Assert.Equal("Status: Waiting for user Input.", window.Output.Text)
                window.pageURL.Text = "example"
                window.ClearOutputToolStripMenuItem.PerformClick()
                Assert.Equal("Status: Waiting for user Input.", window.Output.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub GetHtmlWithoutALinkWarnsAndFetchesNothing()
        TestSite.WithMainWindow(
            Sub(window)
                window.pageURL.Text = "example.html"
                ' The call returns True only if a modal box appeared and the timer closed it;
                ' "example.html" has no scheme.
                Assert.True(TestSite.ClickThroughMessageBox(AddressOf window.functionGetHTML.PerformClick))
                Assert.Equal("Status : Preparing to download HTML of: example.html", window.Output.Text)
                Assert.False(window.copyToClipboard.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub InfoShowsItsMessage()
        TestSite.WithMainWindow(
            Sub(window) Assert.True(TestSite.ClickThroughMessageBox(AddressOf window.InfoToolStripMenuItem.PerformClick)))
    End Sub

    <Fact>
    Public Sub CopyButtonAndMenuPutTheOutputOnTheClipboard()
        site.Pages("/copy.html") = "<p>copy me</p>"
        TestSite.WithMainWindow(
            Sub(window)
                window.pageURL.Text = site.Address & "copy.html"
                window.functionGetHTML.PerformClick()
                window.copyToClipboard.PerformClick()
                ' Clipboard calls need an STA thread, which WithMainWindow provides.
                Assert.Equal(window.Output.Text, Clipboard.GetText())
                window.ClearOutputToolStripMenuItem.PerformClick()
                window.CopyOutputToClipboardToolStripMenuItem.PerformClick()
                Assert.Equal("Status: Waiting for user Input.", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub ColourItemsRecolourOutputWindowAndGroups()
        TestSite.WithMainWindow(
            Sub(window)
                Dim output = Function() window.Output.ForeColor
                Dim outputBack = Function() window.Output.BackColor
                Dim back = Function() window.BackColor
                Dim webPage = Function() window.webPageGroup.ForeColor
                Dim console = Function() window.consoleView.ForeColor
                ' Each case holds a menu item, a getter that is read after the click, and the
                ' expected colour; the items WhiteToolStripMenuItem3 and BlackToolStripMenuItem2
                ' appear twice so that each can check two controls.
                Dim cases As (item As ToolStripMenuItem, actual As Func(Of Color), expected As Color)() = {
                    (window.GreenToolStripMenuItem, output, Color.Lime), (window.BlueToolStripMenuItem, output, Color.DodgerBlue),
                    (window.RedToolStripMenuItem, output, Color.Red), (window.WhiteToolStripMenuItem, output, Color.White),
                    (window.WhiteToolStripMenuItem1, outputBack, Color.White), (window.DarkToolStripMenuItem, outputBack, Color.FromArgb(40, 40, 40)),
                    (window.BlackToolStripMenuItem, outputBack, Color.Black), (window.RedToolStripMenuItem1, outputBack, Color.Red),
                    (window.DarkToolStripMenuItem1, back, Color.FromArgb(30, 30, 30)), (window.BlackToolStripMenuItem1, back, Color.Black),
                    (window.RedToolStripMenuItem2, back, Color.Red), (window.WhiteToolStripMenuItem2, back, Control.DefaultBackColor),
                    (window.WhiteToolStripMenuItem3, webPage, Color.White), (window.WhiteToolStripMenuItem3, console, Color.White),
                    (window.BlackToolStripMenuItem2, webPage, Color.Black), (window.BlackToolStripMenuItem2, console, Color.Black)}
                For Each c In cases
                    c.item.PerformClick()
                    ' ToArgb is compared because Color equality also compares names, so Color.Lime
                    ' would not equal an unnamed colour with the same ARGB; the item name makes a
                    ' failure show which case broke.
                    Assert.Equal(c.item.Name & " " & c.expected.ToArgb(), c.item.Name & " " & c.actual().ToArgb())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub FastGetShowsEachSitesPage()
        TestSite.WithMainWindow(
            Sub(window)
                Dim sites = {(window.YouTubeToolStripMenuItem, "YouTube", "youtube.com"), (window.GoogleToolStripMenuItem, "Google", "google.com"),
                             (window.InstagramToolStripMenuItem, "Instagram", "instagram.com"), (window.AmazonToolStripMenuItem, "Amazon", "amazon.com")}
                For Each s In sites
                    WebRequest.RegisterPrefix("https://" & s.Item3, site)
                    site.Pages("/" & s.Item3 & "/") = "<title>" & s.Item2 & "</title>"
                    s.Item1.PerformClick()
                    Assert.Equal("This is the HTML Code of: " & s.Item2 & Environment.NewLine & Environment.NewLine & "<title>" & s.Item2 & "</title>", window.Output.Text)
                Next
                ' The prefix stays registered, so the Amazon request still reaches the local
                ' server, which now answers 404.
                site.Pages.TryRemove("/amazon.com/", Nothing)
                window.AmazonToolStripMenuItem.PerformClick()
                Assert.StartsWith("Error: Could not get the HTML Code of: Amazon", window.Output.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewestVersionDownloadsTheFileThatTheNewsNames()
        site.Pages("/download.exe") = "newest build"
        Dim target = Path.Combine(FileIO.SpecialDirectories.MyDocuments, "getPageHTML.exe")
        ' Deleting the file first means the final read can only pass if this run wrote it.
        File.Delete(target)
        TestSite.WithMainWindow(
            Sub(window)
                Assert.True(TestSite.ClickThroughMessageBox(AddressOf window.NewestGetPageHTMLVersionToolStripMenuItem.PerformClick))
                ' After the news is read, its newestdownload element points at /download.exe on
                ' the local server.
                window.apiGetNews()
                Assert.True(TestSite.ClickThroughMessageBox(AddressOf window.NewestGetPageHTMLVersionToolStripMenuItem.PerformClick))
            End Sub)
        ' The file is read only after WithMainWindow has joined the UI thread.
        Assert.Equal("newest build", File.ReadAllText(target))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndEndsTheProgram()
        Dim window As GetPageHTML.ApplicationMain = Nothing
        Dim program As New Thread(
            Sub()
                GetPageHTML.My.MySettings.Default("newsApiAddress") = site.Address & "api.xml"
                ' A Forms timer ticks on the thread that runs its message loop, so the Exit click
                ' runs on the UI thread once Application.Run is pumping.
                Dim clickExit As New Windows.Forms.Timer With {.Interval = 500}
                AddHandler clickExit.Tick,
                    Sub()
                        clickExit.Stop()
                        window = GetPageHTML.My.MyProject.Forms.ApplicationMain
                        window.ExitToolStripMenuItem.PerformClick()
                    End Sub
                clickExit.Start()
                ' Run goes through MyApplication's full startup; with
                ' ShutdownMode.AfterMainFormCloses it returns once ApplicationMain closes.
                GetPageHTML.My.MyProject.Application.Run(New String() {})
            End Sub)
        program.IsBackground = True
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        ' Join returns False if Run has not returned within 20 seconds; the thread is a background
        ' thread, so a hung loop cannot keep the test process alive.
        Assert.True(program.Join(20000))
        ' The window is set on the program thread and read here only after Join; a disposed window
        ' shows it was closed and not just hidden.
        Assert.True(window.IsDisposed)
    End Sub
End Class
