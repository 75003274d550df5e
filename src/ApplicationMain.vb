Imports System.Xml
Imports System.IO
Imports System.Net

Public Class ApplicationMain

    ''' <summary>
    ''' Holds the download address for the newest build, copied from the news feed by apiGetNews.
    ''' Until a feed load succeeds it stays Nothing, and the download menu item passes it as is.
    ''' </summary>
    Dim downloadNewest As String
    Dim internetStatus As String

    '' NEWS STATUS!!!
    Dim newsStatus As String
    Dim newsMSG As String
    Dim newsOpenStatus As String

    ''' <summary>
    ''' Runs on every checkNewsState tick. It loads the XML feed from the address in the settings,
    ''' copies the values out of each "query" element into the fields and the version label, and
    ''' then decides whether to show NewsForm or stop the timer.
    ''' </summary>
    Public Sub apiGetNews()
        Dim apiNEWS As New XmlDocument()
        '' If the news can't be loaded, the next tick tries again.
        Try
            ' Load fetches and parses the whole document in one call. A network or parse failure
            ' leaves the fields as they were from the last good load.
            apiNEWS.Load(My.Settings.newsApiAddress)
        Catch
            Exit Sub
        End Try

        Dim listNews As XmlNodeList = apiNEWS.GetElementsByTagName("query")

        Dim apiNewsQuery As XmlNode
        ' With several "query" elements, each pass overwrites the same fields, so the values from
        ' the last element win. With none, the fields keep their old values and only the checks
        ' below run.
        For Each apiNewsQuery In listNews

            ' Item returns the first child element with that name. A feed lacking one of these
            ' four children would make InnerText fail here, and only the Load call above is
            ' guarded.
            newsStatus = apiNewsQuery.Item("status").InnerText
            newsMSG = apiNewsQuery.Item("news").InnerText
            versionTitle.Text = apiNewsQuery.Item("version").InnerText
            downloadNewest = apiNewsQuery.Item("newestdownload").InnerText

        Next

        ' The form opens only when the feed says "enabled" and NewsForm's statusWindow label reads
        ' "closed". For example, status "enabled" with window "closed" shows it and fills the box,
        ' while status "disabled" with seenState "seen" turns the timer off.
        If newsStatus = "enabled" And NewsForm.statusWindow.Text = "closed" Then
            NewsForm.Show()
            NewsForm.newsBox.Text = newsMSG

        ElseIf NewsForm.seenState.Text = "seen" Then
            ' Turning the timer off is the only thing that stops the polling. It is reached only
            ' when the first condition is false.
            checkNewsState.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Fetches pageURL synchronously on the UI thread and puts the raw response body into Output.
    ''' Any failure in creating, sending or reading the request, including an error HTTP status,
    ''' ends up as the error text instead.
    ''' </summary>
    Sub functionGetHTMLCLIENTPAGE()

        Dim lineBreak As String = System.Environment.NewLine
        Try
            Dim webpageRequest As System.Net.WebRequest = System.Net.WebRequest.Create(pageURL.Text)
            ' The Using blocks close the response and its stream even when ReadToEnd throws.
            ' Without them, repeated fetches could hold connections open.
            Using webpage As System.Net.WebResponse = webpageRequest.GetResponse()
                Using read As New System.IO.StreamReader(webpage.GetResponseStream())
                    Dim pageHTML = read.ReadToEnd()
                    Output.Text = "This is the HTML Code of: " + pageURL.Text + lineBreak + lineBreak + pageHTML
                End Using
            End Using
        Catch ex As Exception
            Output.Text = "Error: Could not get the HTML Code of: " + pageURL.Text + lineBreak + lineBreak + ex.Message
        End Try

    End Sub


    Private Sub ApplicationMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '' Call the Function, if the user is connected to the Internet...

        IsConnectedToInternet()

    End Sub

    '' textbox may be unused, but still needed! will not be used and deleted!
    Private Sub Output_TextChanged(sender As Object, e As EventArgs) Handles Output.TextChanged

    End Sub

    ''' <summary>
    ''' Runs the fetch in stages: status text, pause, status text, pause, then the request. The copy
    ''' button is revealed afterwards even when the fetch only produced an error message.
    ''' </summary>
    Private Sub functionGetHTML_Click(sender As Object, e As EventArgs) Handles functionGetHTML.Click
        '' the function to get HTML Code...

        If pageURL.Text.Contains("http") Then

            ' Sleep blocks the UI thread for one second each time, three seconds in all before the
            ' request starts.
            System.Threading.Thread.Sleep(1000)
            Output.Text = "Getting HTML Code of: " + pageURL.Text
            ' Refresh forces the new text to paint now. Otherwise the blocked UI thread would only
            ' show the final result.
            Output.Refresh()

            System.Threading.Thread.Sleep(1000)
            Output.Text = "Got HTML, downloading..."
            Output.Refresh()
            System.Threading.Thread.Sleep(1000)
            '' Execute function to start client
            functionGetHTMLCLIENTPAGE()
            '' Show hidden button
            copyToClipboard.Visible = True

        Else

            MsgBox("Warning: " + vbNewLine + "Textbox has to be a link/URL (https/http)")

        End If


    End Sub

    ''' <summary>
    ''' Fires on every keystroke, so editing the URL replaces any HTML already in Output with a
    ''' status line.
    ''' </summary>
    Private Sub pageURL_TextChanged(sender As Object, e As EventArgs) Handles pageURL.TextChanged
        If pageURL.Text = "" Then
            Output.Text = "Status: Waiting for user Input."
        Else
            Output.Text = "Status : Preparing to download HTML of: " + pageURL.Text
        End If

    End Sub

    Private Sub copyToClipboard_Click(sender As Object, e As EventArgs) Handles copyToClipboard.Click
        ' Copies everything in Output, including the "This is the HTML Code of:" header and blank
        ' lines, not only the page source.
        Clipboard.SetText(Output.Text)
    End Sub

    Private Sub checkNewsState_Tick(sender As Object, e As EventArgs) Handles checkNewsState.Tick
        apiGetNews()
    End Sub

    Private Sub CopyOutputToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyOutputToClipboardToolStripMenuItem.Click
        Clipboard.SetText(Output.Text)
    End Sub

    Private Sub ClearOutputToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearOutputToolStripMenuItem.Click
        Output.Text = "Status: Waiting for user Input."
    End Sub

    Private Sub GreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GreenToolStripMenuItem.Click
        Output.ForeColor = Color.Lime
    End Sub

    Private Sub BlueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlueToolStripMenuItem.Click
        Output.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub RedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedToolStripMenuItem.Click
        Output.ForeColor = Color.Red
    End Sub

    Private Sub WhiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WhiteToolStripMenuItem.Click
        Output.ForeColor = Color.White
    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        MsgBox("This is the Output where the HTML Code will be displayed.")
    End Sub

    Private Sub WhiteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles WhiteToolStripMenuItem1.Click
        Output.BackColor = Color.White
    End Sub

    Private Sub DarkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DarkToolStripMenuItem.Click
        ' An opaque dark grey with equal red, green and blue of 40.
        Output.BackColor = Color.FromArgb(40, 40, 40)
    End Sub

    Private Sub BlackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlackToolStripMenuItem.Click
        Output.BackColor = Color.Black
    End Sub

    Private Sub RedToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RedToolStripMenuItem1.Click
        Output.BackColor = Color.Red
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub ZenlerioAPIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZenlerioAPIToolStripMenuItem.Click
        ' Opens the feed address with the shell's default handler for that address.
        Process.Start(My.Settings.newsApiAddress)
    End Sub

    ''' <summary>
    ''' Works the same way as the pageURL fetch but with a fixed address, so the request, error
    ''' handling and output format match.
    ''' </summary>
    Private Sub YouTubeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YouTubeToolStripMenuItem.Click
        Dim lineBreak As String = System.Environment.NewLine
        Try
            Dim webpageRequest As System.Net.WebRequest = System.Net.WebRequest.Create("https://youtube.com")
            Using webpage As System.Net.WebResponse = webpageRequest.GetResponse()
                Using read As New System.IO.StreamReader(webpage.GetResponseStream())
                    Dim pageHTML = read.ReadToEnd()
                    Output.Text = "This is the HTML Code of: YouTube" + lineBreak + lineBreak + pageHTML
                End Using
            End Using
        Catch ex As Exception
            Output.Text = "Error: Could not get the HTML Code of: YouTube" + lineBreak + lineBreak + ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Fixed-address fetch with the same flow and output format as the one above.
    ''' </summary>
    Private Sub GoogleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoogleToolStripMenuItem.Click
        Dim lineBreak As String = System.Environment.NewLine
        Try
            Dim webpageRequest As System.Net.WebRequest = System.Net.WebRequest.Create("https://google.com")
            Using webpage As System.Net.WebResponse = webpageRequest.GetResponse()
                Using read As New System.IO.StreamReader(webpage.GetResponseStream())
                    Dim pageHTML = read.ReadToEnd()
                    Output.Text = "This is the HTML Code of: Google" + lineBreak + lineBreak + pageHTML
                End Using
            End Using
        Catch ex As Exception
            Output.Text = "Error: Could not get the HTML Code of: Google" + lineBreak + lineBreak + ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Fixed-address fetch with the same flow and output format as the one above.
    ''' </summary>
    Private Sub InstagramToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstagramToolStripMenuItem.Click
        Dim lineBreak As String = System.Environment.NewLine
        Try
            Dim webpageRequest As System.Net.WebRequest = System.Net.WebRequest.Create("https://instagram.com")
            Using webpage As System.Net.WebResponse = webpageRequest.GetResponse()
                Using read As New System.IO.StreamReader(webpage.GetResponseStream())
                    Dim pageHTML = read.ReadToEnd()
                    Output.Text = "This is the HTML Code of: Instagram" + lineBreak + lineBreak + pageHTML
                End Using
            End Using
        Catch ex As Exception
            Output.Text = "Error: Could not get the HTML Code of: Instagram" + lineBreak + lineBreak + ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Fixed-address fetch with the same flow and output format as the one above.
    ''' </summary>
    Private Sub AmazonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmazonToolStripMenuItem.Click
        Dim lineBreak As String = System.Environment.NewLine
        Try
            Dim webpageRequest As System.Net.WebRequest = System.Net.WebRequest.Create("https://amazon.com")
            Using webpage As System.Net.WebResponse = webpageRequest.GetResponse()
                Using read As New System.IO.StreamReader(webpage.GetResponseStream())
                    Dim pageHTML = read.ReadToEnd()
                    Output.Text = "This is the HTML Code of: Amazon" + lineBreak + lineBreak + pageHTML
                End Using
            End Using
        Catch ex As Exception
            Output.Text = "Error: Could not get the HTML Code of: Amazon" + lineBreak + lineBreak + ex.Message
        End Try
    End Sub

    Private Sub DarkToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DarkToolStripMenuItem1.Click
        ' A slightly darker grey than Output's dark background, at 30 per channel.
        Me.BackColor = Color.FromArgb(30, 30, 30)
    End Sub

    Private Sub BlackToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BlackToolStripMenuItem1.Click
        Me.BackColor = Color.Black
    End Sub

    Private Sub WhiteToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles WhiteToolStripMenuItem2.Click
        ' Color.Empty makes the form fall back to its default back color rather than a fixed
        ' white.
        Me.BackColor = Color.Empty
    End Sub

    Private Sub RedToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles RedToolStripMenuItem2.Click
        Me.BackColor = Color.Red
    End Sub

    Private Sub WhiteToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles WhiteToolStripMenuItem3.Click
        ' Sets the same color on both containers so their captions stay alike.
        webPageGroup.ForeColor = Color.White
        consoleView.ForeColor = Color.White
    End Sub

    Private Sub BlackToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles BlackToolStripMenuItem2.Click
        webPageGroup.ForeColor = Color.Black
        consoleView.ForeColor = Color.Black
    End Sub

    Private Sub webPageZenlerioContext_Click(sender As Object, e As EventArgs) Handles webPageZenlerioContext.Click
        Process.Start("https://homepage.example")
    End Sub

    Private Sub NewestGetPageHTMLVersionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewestGetPageHTMLVersionToolStripMenuItem.Click
        ' The download starts as soon as this box is closed, and DownloadFile blocks the UI until
        ' it finishes.
        MsgBox("Warning be sure to drag the newest Version to your Desktop, so the program can download the newest version to your Documents! Download Starting in 5 Seconds.")
        Try
            ' Saves to getPageHTML.exe in the user's Documents folder. With the default overwrite
            ' setting, an existing file of that name makes the call throw, which the catch
            ' reports.
            My.Computer.Network.DownloadFile(downloadNewest, My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\getPageHTML.exe")
        Catch ex As Exception
            MsgBox("Warning: " + vbNewLine + "Download failed: " + ex.Message)
        End Try
    End Sub

    '' Check if the User is connected to the Internet


    Function IsConnectedToInternet() As Boolean


        ' IsAvailable only reports whether a network connection exists. A successful name lookup
        ' is then needed before True is returned.
        If My.Computer.Network.IsAvailable Then
            Try
                ' Any exception from the lookup, such as an unresolvable name or no DNS server, is
                ' treated as being offline.
                Dns.GetHostEntry("www.google.com")
                Return True

            Catch
                Return False

            End Try
        Else
            Return False
        End If

    End Function
End Class
