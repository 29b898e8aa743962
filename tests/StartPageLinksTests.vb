''' <summary>
''' Checks the start page's links. The update check reads versions.xml from a local UpdateServer
''' process, which the program reaches through http_proxy. The guide and support buttons hand their
''' URLs to a browser command placed first on PATH, and the test expects each URL as a line in the
''' BROWSER_LOG file. Both tests poll, because the server and the browser run as separate processes.
''' </summary>
Public Class StartPageLinksTests
    <Fact>
    Sub CheckForUpdates_ComparesTheServersVersionWithTheCaption()
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim versions As String = IO.Path.Combine(folder, "versions.xml")
        IO.File.WriteAllText(versions, "<versions><CTC>1.0</CTC></versions>")
        ' Port 0 lets the system pick a free port; the listener releases it at once and the port
        ' is handed to the server.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        Dim server As Process = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer.exe") & """ """ & folder & """ " & port)
        Try
            ' Retries for up to about five seconds until the server answers, so the first check
            ' does not fail while the server is still starting.
            For attempt As Integer = 1 To 50
                Try
                    Call New Net.WebClient().DownloadString("http://127.0.0.1:" & port & "/versions.xml")
                    Exit For
                Catch ex As Net.WebException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            OnUiThread(
                Sub()
                    Dim startPage As CTC_for_WeatherStudio.CTC_for_GRX = MyProject.Forms.CTC_for_GRX
                    startPage.Show()
                    Assert.Equal("Version is up to date.", MessageOf(startPage.CheckforUpdates))
                    ' The server reads the file on each request, so rewriting it to 1.1, newer
                    ' than the caption's v1.0, changes the answer at once.
                    IO.File.WriteAllText(versions, "<versions><CTC>1.1</CTC></versions>")
                    Assert.StartsWith("CTC for GRX - v1.1 is now available", MessageOf(startPage.CheckforUpdates))
                    server.Kill()
                    server.WaitForExit()
                    ' With the server gone the request fails and the program shows its error
                    ' message.
                    Assert.Equal("ERROR: Unable to check for updates.", MessageOf(startPage.CheckforUpdates))
                End Sub)
        Finally
            ' Stops the server when a failed assertion skipped the kill above.
            If Not server.HasExited Then server.Kill()
        End Try
    End Sub

    <Fact>
    Sub UserGuideAndGetSupport_HandTheirUrlsToTheBrowser()
        Dim log As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/browser")) & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        OnUiThread(
            Sub()
                MyProject.Forms.CTC_for_GRX.Show()
                MyProject.Forms.CTC_for_GRX.UserGuide.PerformClick()
                MyProject.Forms.CTC_for_GRX.GetSupport.PerformClick()
            End Sub)
        ' Polls for up to ten seconds until both URLs are logged.
        For attempt As Integer = 1 To 100
            If IO.File.ReadAllLines(log).Length = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim opened As String() = IO.File.ReadAllLines(log)
        ' Sorted because the two launches may log in either order.
        Array.Sort(opened)
        Assert.Equal({"http://www.palette-tools.example/support.html", "http://www.palette-tools.example/user-guide.html"}, opened)
    End Sub
End Class
