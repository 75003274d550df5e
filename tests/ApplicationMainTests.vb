Public Class ApplicationMainTests

    Private ReadOnly site As TestSite = TestSite.Current

    <Fact>
    Public Sub GetHtmlShowsThePageAndTheCopyButton()
        site.Pages("/page.html") = "<html><body>served</body></html>"
        TestSite.WithMainWindow(
            Sub(window)
                window.pageURL.Text = site.Address & "page.html"
                window.functionGetHTML.PerformClick()
                Assert.Equal("This is the HTML Code of: " & site.Address & "page.html" & Environment.NewLine & Environment.NewLine &
                             "<html><body>served</body></html>", window.Output.Text)
                Assert.True(window.copyToClipboard.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewsCheckShowsTheNewsOnceAndStopsAfterItIsClosed()
        TestSite.WithMainWindow(
            Sub(window)
                TestSite.WaitFor(Function() TestSite.NewsWindow().Visible)
                Assert.Equal("v.9.9.9.9 test", window.versionTitle.Text)
                Assert.Equal("Hello from the test.", TestSite.NewsWindow().newsBox.Text)
                TestSite.NewsWindow().Close()
                TestSite.WaitFor(Function() Not window.checkNewsState.Enabled)
                Assert.False(TestSite.NewsWindow().Visible)
            End Sub)
    End Sub
End Class
