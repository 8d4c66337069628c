''' <summary>
''' Starts the launcher's own main form once, in a working folder of its own, as My.Application does.
''' </summary>
<SetUpFixture>
Public Class Launcher
    Public Shared Folder As String

    <OneTimeSetUp>
    Public Sub MakeFolder()
        Folder = Path.Combine(Path.GetTempPath(), "launcher-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        ' main keeps .\th\fan as a DirectoryInfo from its first use, so the folder is set once.
        Environment.CurrentDirectory = Folder
        ' The web sites' stand-in, reached as the HTTP proxy, set before the first request.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Port = DirectCast(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Port & "/")
        StartSites()
    End Sub

    Public Shared Port As Integer
    Private Shared sites As Process

    Public Shared Sub StartSites()
        sites = Process.Start("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(Launcher).Assembly.Location), "WebStub.exe") & """ " & Port)
        Threading.Thread.Sleep(1000)
    End Sub

    <OneTimeTearDown>
    Public Shared Sub StopSites()
        If Not sites.HasExited Then sites.Kill()
    End Sub

    ''' <summary>The default instance of main, shown and loaded.</summary>
    Public Shared Function Show() As play_touhou_vb.main
        Dim form As play_touhou_vb.main = Global.My.MyProject.Forms.main
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Closes the default instance, so that the next Show starts a new one.</summary>
    Public Shared Sub Close()
        Global.My.MyProject.Forms.main.Close()
        Global.My.MyProject.Forms.main = Nothing
    End Sub
End Class
