'' Test helpers: a web server on 127.0.0.1 that answers the tests' pages, the news API and the "fast get" sites,
'' and the program's window driven on a thread of its own, as the program creates it.
Public Class TestSite
    Implements IWebRequestCreate

    Public Shared ReadOnly Current As New TestSite()
    Public ReadOnly Pages As New Concurrent.ConcurrentDictionary(Of String, String)
    Public ReadOnly Address As String
    Private ReadOnly listener As New HttpListener()

    Private Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        listener.Prefixes.Add(Address)
        listener.Start()
        Dim server As New Thread(AddressOf Serve) With {.IsBackground = True}
        server.Start()
        Pages("/api.xml") = "<api><query><status>enabled</status><news>Hello from the test.</news><version>v.9.9.9.9 test</version>" &
            "<newestdownload>" & Address & "download.exe</newestdownload></query></api>"
    End Sub

    Private Sub Serve()
        Do
            Dim context = listener.GetContext()
            Dim page As String = Nothing
            If Not Pages.TryGetValue(context.Request.Url.AbsolutePath, page) Then context.Response.StatusCode = 404 : page = ""
            Dim body = Text.Encoding.UTF8.GetBytes(page)
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    '' Answers a site's own address, such as https://youtube.com, with the page at /youtube.com/ here.
    Public Function Create(uri As Uri) As WebRequest Implements IWebRequestCreate.Create
        Return WebRequest.CreateDefault(New Uri(Address & uri.Host & uri.AbsolutePath))
    End Function

    '' Runs a test on a new UI thread against the window that the program shows, with its own default NewsForm.
    Public Shared Sub WithMainWindow(test As Action(Of GetPageHTML.ApplicationMain))
        Dim failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                Dim window As GetPageHTML.ApplicationMain = Nothing
                Try
                    GetPageHTML.My.MySettings.Default("newsApiAddress") = Current.Address & "api.xml"
                    window = GetPageHTML.My.MyProject.Forms.ApplicationMain
                    window.Show()
                    test(window)
                Catch ex As Exception
                    failure = ex
                Finally
                    If window IsNot Nothing Then window.Dispose()
                End Try
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Shared Function NewsWindow() As GetPageHTML.NewsForm
        Return GetPageHTML.My.MyProject.Forms.NewsForm
    End Function

    '' Pumps the UI thread's messages until the condition holds, for ten seconds at most.
    Public Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(10)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    '' Clicks and closes the modal message boxes that the click shows; returns whether one was shown.
    Public Shared Function ClickThroughMessageBox(click As Action) As Boolean
        Dim shown = False
        Dim closer As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler closer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.Modal Then shown = True : open.Close() : Exit For
                Next
            End Sub
        closer.Start()
        click()
        closer.Dispose()
        Return shown
    End Function
End Class
