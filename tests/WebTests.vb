''' <summary>The About tab, the update prompt and the replay downloads, against the sites' stand-in.</summary>
<TestFixture>
Public Class WebTests
    ''' <summary>
    ''' Each restart replaces this field with the newly shown form.
    ''' </summary>
    Private form As play_touhou_vb.main
    ''' <summary>
    ''' This is the version page the launcher reads, kept beside the test assembly; tests rewrite it
    ''' and restore it.
    ''' </summary>
    Private ReadOnly page As String = Path.Combine(Path.GetDirectoryName(GetType(WebTests).Assembly.Location), "sites", "www.launcher-updates.example", "thver.html")

    <SetUp>
    Public Sub Start()
        Helpers.Clean()
        form = Launcher.Show()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        Launcher.Close()
        ' Tests change stored options such as the update check, so defaults are restored before
        ' the next test.
        Global.My.MySettings.Default.Reset()
    End Sub

    <Test>
    Public Sub AboutShowsTheLatestVersionAndNothingWithoutTheSite()
        ' The launcher reads "1.13" from the version page during start-up.
        Assert.That(form.Label40.Text, [Is].EqualTo("1.13"))
        Launcher.Close()
        Launcher.StopSites()
        Try
            form = Launcher.Show()
            Assert.That(form.Label40.Text, [Is].Empty)
            ' Start-up still makes its folders when the sites are down, and Finally restarts them
            ' for later tests.
            Assert.That(Directory.Exists(InFolder("th", "fan")))
        Finally
            Launcher.StartSites()
        End Try
    End Sub

    ''' <summary>Ticks or unticks Check for updates and starts the launcher again, answering No and OK.</summary>
    Private Sub RestartWithUpdateCheck(check As Boolean)
        ' The checkbox is set before Close so its value is saved. The answers are queued before
        ' Show because the update prompt comes during start-up.
        form.chkUpdateCheck.Checked = check
        Launcher.Close()
        Answer("No", "OK")
        form = Launcher.Show()
    End Sub

    <Test>
    Public Sub StartingAsksToUpdateUnlessTheCheckIsOff()
        RestartWithUpdateCheck(True)
        ' Answering No to the update leads to the second notice, which takes the queued OK.
        Assert.That(Messages, [Is].EqualTo({"Update available! Version 1.13, would you like to update now?",
            "If you don't want these notifications, please turn off check for updates in the settings tab."}))
        RestartWithUpdateCheck(False)
        Assert.That(Messages, [Is].Empty)
    End Sub

    <Test>
    Public Sub APageWithoutTheMarkersGivesNoVersionAndNoPrompt()
        ' The page text is kept and written back in Finally so other tests see the real markers.
        Dim original As String = File.ReadAllText(page)
        File.WriteAllText(page, "<html><body>moved</body></html>")
        Try
            RestartWithUpdateCheck(True)
            Assert.That(form.Label40.Text, [Is].Empty)
            Assert.That(Messages, [Is].Empty)
        Finally
            File.WriteAllText(page, original)
        End Try
    End Sub

    Private Sub Click(url As String)
        ' Navigation on WebBrowser2 is raised through its protected handler with an empty target
        ' frame, as a click on a link would.
        Raise(form.WebBrowser2, "OnNavigating", New WebBrowserNavigatingEventArgs(New Uri(url), ""))
    End Sub

    <Test>
    Public Sub AClickedReplayIsSavedIntoItsGamesReplayFolderOnce()
        Dim game As String = MakeGame("sa", "th11.exe")
        form.txtSA.Text = game
        Press(form.btnShortcut)
        ' An installed game has its replay folder.
        Directory.CreateDirectory(InFolder("games", "sa", "replay"))
        Answer("Yes", "OK", "No")
        Click("http://replays.gensokyo.org/download/th11_02.rpy")
        Dim saved As String = InFolder("games", "sa", "replay", "th11_02.rpy")
        Assert.That(File.ReadAllText(saved), [Is].EqualTo("T11R replay placeholder" & vbLf))
        Answer("Yes", "OK", "No")
        Click("http://replays.gensokyo.org/download/th11_02.rpy")
        ' On the repeat click, the second message shown is the already-downloaded notice instead
        ' of a second save.
        Assert.That(Messages(1), [Is].EqualTo("Replay already downloaded"))
    End Sub

    <Test>
    Public Sub ACopiedReplayLinkIsOpenedAndAFileNameAloneIsPassedOver()
        ' Both a full link and a bare file name pass through clipboard handling; the test passes
        ' if neither WndProc call throws.
        For Each copied In {"http://replays.gensokyo.org/download/th11_02.rpy", "th11_02.rpy"}
            Clipboard.SetText(copied)
            ' The message the clipboard viewer chain sends on each copy (WM_DRAWCLIPBOARD).
            Dim message As Message = Message.Create(form.Handle, &H308, IntPtr.Zero, IntPtr.Zero)
            ' WndProc is protected, so it is found and called through reflection.
            form.GetType().GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {message})
        Next
    End Sub

    <Test>
    Public Sub LaterGamesReplaysGoToAppData()
        Dim replays As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ShanghaiAlice", "th125", "replay")
        ' The later game's replay folder under application data is created first so the download
        ' has a place to land.
        Directory.CreateDirectory(replays)
        Answer("Yes", "OK", "No")
        Click("http://replays.gensokyo.org/download/th125_01.rpy")
        Assert.That(File.Exists(Path.Combine(replays, "th125_01.rpy")))
    End Sub

    <Test>
    Public Sub ReadmeButtonOpensTheReadmeOrSaysItIsGone()
        Answer("OK")
        ' The first press comes with no README present and expects exactly one message.
        Press(form.btnSet)
        Assert.That(Messages.Single(), Does.StartWith("HEY IDIOT, YOU DELETED THE README."))
        File.WriteAllText(InFolder("README.txt"), "readme")
        ' Mono has no Windows shell to open a text file with, so the hand-over ends in its exception.
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() Press(form.btnSet))
        ' The README is removed so the folder is left as the test found it.
        File.Delete(InFolder("README.txt"))
    End Sub
End Class
