''' <summary>
''' Tests the updater end to end against a local HttpListener that answers one request at the host
''' and port of the configured UpdateUrl. One test runs updater.exe as its own process, then checks
''' that Egore X.exe now holds the served bytes and that the started program wrote started.log. The
''' other runs Form1 in this process against a 404 and records the caption of the first other form
''' that opens.
''' </summary>
Public Class UpdaterTests
    Private ReadOnly dir As String = AppDomain.CurrentDomain.BaseDirectory

    ' Answers the first request to the test config's UpdateUrl with the given status and body.
    Private Function Serve(status As Integer, body As Byte()) As HttpListener
        Dim listener As New HttpListener
        ' Only scheme, host and port are kept, so a request to any path on that host is answered;
        ' HttpListener prefixes must end in a slash.
        listener.Prefixes.Add(New Uri(ConfigurationManager.AppSettings("UpdateUrl")).GetLeftPart(UriPartial.Authority) & "/")
        listener.Start()
        Task.Run(Sub()
                     ' GetContext is called once, so only the first request gets a response.
                     Dim context = listener.GetContext()
                     context.Response.StatusCode = status
                     context.Response.OutputStream.Write(body, 0, body.Length)
                     context.Response.Close()
                 End Sub)
        Return listener
    End Function

    <Fact>
    Sub ReplacesAndStartsEgore()
        Dim exe As String = Path.Combine(dir, "Egore X.exe")
        Dim log As String = Path.Combine(dir, "started.log")
        Dim served As Byte() = File.ReadAllBytes(exe)
        ' Overwriting the exe with "old" means the equality check below passes only if the updater
        ' really replaced the file.
        File.WriteAllText(exe, "old")
        File.Delete(log)
        ' Gives updater.exe the same UpdateUrl that the listener serves.
        File.Copy(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile, Path.Combine(dir, "updater.exe.config"), True)
        Using listener = Serve(200, served)
            Process.Start(Path.Combine(dir, "updater.exe")).WaitForExit(60000)
        End Using
        Assert.Equal(served, File.ReadAllBytes(exe))
        Dim deadline As Date = Date.Now.AddSeconds(30)
        ' The started program may write its log after the updater has exited, so this polls for up
        ' to 30 seconds.
        While Not File.Exists(log) AndAlso Date.Now < deadline
            Threading.Thread.Sleep(100)
        End While
        Assert.True(File.Exists(log))
    End Sub

    <Fact>
    Sub FailedDownloadSaysCannotDownload()
        Dim form As New Form1
        Dim caption As String = Nothing
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       ' Any form other than Form1 is taken as the message;
                                       ' closing it lets the run go on.
                                       If open IsNot form Then caption = open.Text : open.Close() : Exit For
                                   Next
                                   ' If no message appears in time, closing Form1 ends
                                   ' Application.Run and caption stays Nothing.
                                   If Date.Now > deadline Then form.Close()
                               End Sub
        Using listener = Serve(404, New Byte() {})
            timer.Start()
            Application.Run(form)
            timer.Dispose()
        End Using
        Assert.Equal("Error", caption)
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Egore X.exe")))
    End Sub
End Class
