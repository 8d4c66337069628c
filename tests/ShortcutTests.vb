<TestFixture>
Public Class ShortcutTests
    <SetUp>
    Public Sub Start()
        Helpers.Clean()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        Launcher.Close()
    End Sub

    <Test>
    Public Sub CreateShortcutsWritesALinkThatStartsTheGameInItsFolder()
        Dim game As String = MakeGame("mof", "th10.exe")
        Dim form = Launcher.Show()
        form.txtMoF.Text = game
        Press(form.btnShortcut)
        Assert.That(File.Exists(InFolder("th", "th10.lnk")))
        Assert.That(form.GetTargetPath(".\th\th10.lnk"), [Is].EqualTo(game))
        Press(form.btnMoF)
        Assert.That(Ran(), [Is].EqualTo({"th10.exe|" & Path.GetDirectoryName(game)}))
    End Sub
End Class
