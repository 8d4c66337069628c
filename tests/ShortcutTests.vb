''' <summary>
''' Checks the launcher's shortcut features. MakeGame puts an executable in place and its path goes
''' into a text box. btnShortcut then writes a .lnk named after that executable under the th folder.
''' Later steps read the link back, launch through it, refill boxes from it or prompt to create it.
''' Ran() records each launch as "executable|working folder".
''' </summary>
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

    <Test>
    Public Sub WithFilePathsOnTheNextStartFillsTheBoxesFromTheShortcuts()
        Dim game As String = MakeGame("ufo", "th12.exe")
        Dim form = Launcher.Show()
        form.txtUFO.Text = game
        Press(form.btnShortcut)
        ' The option is ticked before Close so that the settings saved on closing make the next
        ' Show fill the boxes from the links.
        form.chkFilePath.Checked = True
        Launcher.Close()
        Assert.That(Launcher.Show().txtUFO.Text, [Is].EqualTo(game))
    End Sub

    <Test>
    Public Sub AutoCloseEndsTheLauncherAfterALaunch()
        Dim game As String = MakeGame("mof", "th10.exe")
        Dim form = Launcher.Show()
        form.txtMoF.Text = game
        Press(form.btnShortcut)
        ' The auto-close run happens in a second Mono process, given the test assembly and the
        ' launcher folder, each quoted so paths with spaces survive; the launch made there must
        ' still show up in Ran() here.
        Dim run As Process = Process.Start("mono", """" & GetType(AutoCloseRun).Assembly.Location & """ """ & Launcher.Folder & """")
        Assert.That(run.WaitForExit(60000), "the launcher did not end")
        Assert.That(run.ExitCode, [Is].EqualTo(0))
        Assert.That(Ran(), [Is].EqualTo({"th10.exe|" & Path.GetDirectoryName(game)}))
    End Sub

    <Test>
    Public Sub AGameWithoutShortcutAsksBrowsesSavesAndOffersToRun()
        Dim game As String = MakeGame("eosd", "th06.exe")
        Dim form = Launcher.Show()
        ' The queued answers meet the prompts in order: Yes to creating the shortcut, the game
        ' path for the browse, and Yes to running the game.
        Answer("Yes", game, "Yes")
        Press(form.btnEoSD)
        Assert.That(Messages, [Is].EqualTo({"Game not found, create shortcut?", "Browsing for EoSD", "Shortcut created. Run Embodiment of Scarlet Devil?"}))
        Assert.That(form.GetTargetPath(".\th\th06.lnk"), [Is].EqualTo(game))
        Assert.That(Ran(), [Is].EqualTo({"th06.exe|" & Path.GetDirectoryName(game)}))
    End Sub

    <Test>
    Public Sub BrowseFillsTheBoxAndADroppedFileToo()
        Dim game As String = MakeGame("pcb", "th07.exe")
        Dim form = Launcher.Show()
        Answer(game)
        Press(form.btnPCBbrowse)
        Assert.That(form.txtPCB.Text, [Is].EqualTo(game))
        Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {game}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is protected, so it is raised by name with a drop that carries one file path.
        Raise(form.txtIN, "OnDragDrop", drop)
        Assert.That(form.txtIN.Text, [Is].EqualTo(game))
    End Sub

    <Test>
    Public Sub OpenThFolderHandsItToExplorer()
        Dim form = Launcher.Show()
        Press(form.btnFolder)
        Dim log As String = InFolder("explorer.log")
        ' The folder goes to another process, so the test polls until its log appears and then
        ' expects the relative th folder as the argument.
        WaitFor(Function() File.Exists(log))
        Assert.That(File.ReadAllText(log).Trim(), [Is].EqualTo(".\th\"))
    End Sub
End Class
