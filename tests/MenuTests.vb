''' <summary>Each game's right-click menu, the PC-98 buttons, Random, the tray's game entries.</summary>
<TestFixture>
Public Class MenuTests
    Private form As play_touhou_vb.main
    ''' <summary>
    ''' Path of the th11.exe script. The other two scripts share its folder, so the menu entries
    ''' find them beside it.
    ''' </summary>
    Private game As String

    <SetUp>
    Public Sub Start()
        Helpers.Clean()
        game = MakeGame("sa", "th11.exe")
        MakeGame("sa", "th11boss.exe")
        MakeGame("sa", "custom.exe")
        form = Launcher.Show()
        form.txtSA.Text = game
        ' Writes the shortcuts from the text boxes, which the menus and the tray entry use.
        Press(form.btnShortcut)
    End Sub

    <TearDown>
    Public Sub CloseForm()
        Launcher.Close()
        ' Reset puts every setting back to its default, so options changed here do not reach the
        ' next test.
        Global.My.MySettings.Default.Reset()
    End Sub

    <Test>
    Public Sub ExeEntriesStartInTheGameFolder()
        form.mnuSAJP.PerformClick()
        form.mnuSABR.PerformClick()
        form.mnuSAcfg.PerformClick()
        Dim folder As String = Path.GetDirectoryName(game)
        ' The three starts log in no fixed order, so lines are sorted before comparing.
        Assert.That(Ran(3).OrderBy(Function(l) l), [Is].EqualTo({"custom.exe|" & folder, "th11.exe|" & folder, "th11boss.exe|" & folder}))
    End Sub

    <Test>
    Public Sub AMissingExeOrReplayFolderSaysNotFound()
        Answer("OK", "OK")
        form.mnuSAEN.PerformClick()
        ' No replay saved yet, so no replay folder.
        form.mnuSArpy.PerformClick()
        Assert.That(Messages, [Is].EqualTo({"th11e.exe not found", "Replay folder not found"}))
        ' With no log file, Ran(0) still waits its full five seconds, giving any wrongly started
        ' game time to write.
        Assert.That(Ran(0), [Is].Empty)
    End Sub

    <Test>
    Public Sub AppLocaleWritesTheBatchFileAndHandsItToTheShell()
        ' A folder name with a non-ASCII letter checks that the batch is written in the OEM code
        ' page the assertion decodes with.
        Dim folder As String = Path.GetDirectoryName(MakeGame("café", "th11.exe"))
        form.txtSA.Text = Path.Combine(folder, "th11.exe")
        Press(form.btnShortcut)
        ' Mono has no Windows shell to run a .bat with, so the hand-over ends in its exception.
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() form.mnuSAJPAL.PerformClick())
        ' The game starts in its own folder; cmd reads the batch in the OEM code page.
        Dim oem As Text.Encoding = Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.OEMCodePage)
        Assert.That(File.ReadAllLines(InFolder("th", "apploc.bat"), oem), [Is].EqualTo({"@echo off", "cd /d """ & folder & """",
            "%windir%\AppPatch\AppLoc.exe """ & folder & "\th11.exe"" /L0411"}))
    End Sub

    <Test>
    Public Sub TrayEntryStartsItsGame()
        form.SubterraneanAnimismToolStripMenuItem.PerformClick()
        Assert.That(Ran(), [Is].EqualTo({"th11.exe|" & Path.GetDirectoryName(game)}))
    End Sub

    <Test>
    Public Sub RandomPicksOnlyAnEnabledGame()
        For Each setting In {"hrtp", "soew", "podd", "lls", "ms", "eosd", "pcb", "_in", "pofv", "mof", "ufo", "td", "ddc", "iamp", "swr", "soku", "hm", "stb", "ds", "gfw", "isc", "ulil", "lolk"}
            Global.My.MySettings.Default(setting) = CheckState.Unchecked
        Next
        Press(form.btnPC98)
        form.RandomGameToolStripMenuItem.PerformClick()
        ' All games but SA are unchecked, so both the button and the random entry can only pick
        ' th11.exe, giving two lines.
        Assert.That(Ran(2), [Is].EqualTo({"th11.exe|" & Path.GetDirectoryName(game), "th11.exe|" & Path.GetDirectoryName(game)}))
        ' With no game left to pick from, Random does nothing.
        Global.My.MySettings.Default.sa = CheckState.Unchecked
        Press(form.btnPC98)
        ' Asking for three lines waits five seconds and still finds two: with SA unchecked too,
        ' nothing started.
        Assert.That(Ran(3), [Is].EqualTo({"th11.exe|" & Path.GetDirectoryName(game), "th11.exe|" & Path.GetDirectoryName(game)}))
    End Sub

    <Test>
    Public Sub PC98ButtonsStartTheirShortcutOrPointToTheReadme()
        form.txtNPII.Text = MakeGame("np2", "np21nt.exe")
        form.txtPC98.Text = MakeGame("np2", "disk.hdi")
        Press(form.btnShortcut)
        For Each n In {"01", "02", "03", "04", "05"}
            ' Each PC-98 title th01 to th05 gets its own copy of the emulator in its folder.
            Assert.That(File.Exists(InFolder("th", "th" & n, "np21nt.exe")), n)
            ' They point into the launcher's own folder, its working folder when users start it.
            Assert.That(form.GetTargetPath(".\th\th" & n & ".lnk"), [Is].EqualTo(Application.StartupPath & "\th\th" & n & "\np21nt.exe"))
        Next
        ' th01.lnk is overwritten with the PC-98 disk shortcut, so HRtP starts disk.hdi in the np2
        ' folder.
        File.Copy(InFolder("th", "pc98.lnk"), InFolder("th", "th01.lnk"), True)
        Press(form.btnHRtP)
        Assert.That(Ran(), [Is].EqualTo({"disk.hdi|" & InFolder("games", "np2")}))
        ' Without th02.lnk, SoEW shows the readme pointer instead of starting.
        File.Delete(InFolder("th", "th02.lnk"))
        Answer("OK")
        Press(form.btnSoEW)
        Assert.That(Messages.Single(), Does.Contain("This is a PC98 game"))
    End Sub
End Class
