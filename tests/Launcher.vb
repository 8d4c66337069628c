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
