Imports System.Globalization
Imports System.Threading

''' <summary>The Options tab and the tray, saved and restored through a new form.</summary>
<TestFixture>
Public Class OptionTests
    Private form As play_touhou_vb.main

    <SetUp>
    Public Sub Start()
        ' Clean also turns the update check off, so Show asks nothing at start.
        Helpers.Clean()
        ' The character pictures that ship beside the launcher, in its working folder.
        For Each picture In Directory.GetFiles(Path.Combine(Path.GetDirectoryName(GetType(play_touhou_vb.main).Assembly.Location), "th", "char"))
            Directory.CreateDirectory(InFolder("th", "char"))
            ' The pictures are copied into the working folder, where the form looks for th\char.
            File.Copy(picture, InFolder("th", "char", Path.GetFileName(picture)))
        Next
        form = Launcher.Show()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        Launcher.Close()
        Global.My.MySettings.Default.Reset()
        ' Both cultures go back to invariant, so whatever culture a test set does not carry into
        ' the next test.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Thread.CurrentThread.CurrentUICulture = CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Close, reload the saved settings and show a new form, so a check after Restart sees only
    ''' what was saved.
    ''' </summary>
    Private Function Restart() As play_touhou_vb.main
        Launcher.Close()
        Global.My.MySettings.Default.Reload()
        form = Launcher.Show()
        Return form
    End Function

    ''' <summary>
    ''' The top-left pixel is enough to tell the images apart, e.g. the red corner set below.
    ''' </summary>
    Private Shared Function Pixel(image As Image) As Color
        Return DirectCast(image, Bitmap).GetPixel(0, 0)
    End Function

    <Test>
    Public Sub JapaneseAfterARestartAndBack()
        form.cmbLang.SelectedItem = "日本語"
        ' Setting SelectedItem from code does not raise SelectionChangeCommitted, so it is raised
        ' here as a user's pick would.
        Raise(form.cmbLang, "OnSelectionChangeCommitted", EventArgs.Empty)
        Restart()
        Assert.That(form.btnSet.Text, [Is].EqualTo("説明書"))
        Assert.That(form.cmbImgTxt.SelectedItem, [Is].EqualTo("画像と文字"))
        Assert.That(form.cmbTheme.SelectedItem, [Is].EqualTo("白い"))
        Assert.That(form.btnEoSD.Text, [Is].EqualTo("東方紅魔郷"))
        form.cmbLang.SelectedItem = "English"
        Raise(form.cmbLang, "OnSelectionChangeCommitted", EventArgs.Empty)
        Restart()
        Assert.That(form.btnSet.Text, [Is].EqualTo("Readme"))
        Assert.That(form.cmbImgTxt.SelectedItem, [Is].EqualTo("Images & text"))
        ' The English title is matched with its spaces exactly as they appear.
        Assert.That(form.btnEoSD.Text, [Is].EqualTo("Embodiment of           Scarlet Devil"))
    End Sub

    <Test>
    Public Sub DisplayModesSetPicturesAndTitles()
        form.cmbImgTxt.SelectedItem = "Images only"
        Assert.That(form.btnMoF.Text, [Is].Empty)
        Assert.That(form.btnMoF.BackgroundImage, [Is].Not.Null)
        form.cmbImgTxt.SelectedItem = "Text only"
        Assert.That(form.btnMoF.Text, [Is].EqualTo("Mountain of Faith"))
        Assert.That(form.btnMoF.BackgroundImage, [Is].Null)
    End Sub

    <Test>
    Public Sub ThemesColourTheWindow()
        form.cmbTheme.SelectedItem = "Dark"
        ' Colours are compared through ToArgb, since Color equality also compares names; Dark
        ' gives 66, 66, 66.
        Assert.That(form.TabPage1.BackColor.ToArgb(), [Is].EqualTo(Color.FromArgb(66, 66, 66).ToArgb()))
        form.cmbTheme.SelectedItem = "Light"
        Assert.That(form.TabPage1.BackColor.ToArgb(), [Is].Not.EqualTo(Color.FromArgb(66, 66, 66).ToArgb()))
    End Sub

    <Test>
    Public Sub CharactersSetTheTabBackgroundsAndTheSpacersMap()
        form.cmbChar.SelectedItem = "Marisa Kirisame"
        Assert.That(form.TabControl1.TabPages.Cast(Of TabPage).All(Function(p) p.BackgroundImage IsNot Nothing))
        form.cmbChar.SelectedItem = " "
        ' An ASCII space is mapped to None and clears every tab's background.
        Assert.That(form.cmbChar.SelectedItem, [Is].EqualTo("None"))
        Assert.That(form.TabControl1.TabPages.Cast(Of TabPage).All(Function(p) p.BackgroundImage Is Nothing))
        form.cmbChar.SelectedItem = "　"
        ' A full-width space is mapped to Doremy Sweet, and the restart shows that choice was
        ' saved.
        Assert.That(form.cmbChar.SelectedItem, [Is].EqualTo("Doremy Sweet"))
        Assert.That(Restart().cmbChar.SelectedItem, [Is].EqualTo("Doremy Sweet"))
    End Sub

    <Test>
    Public Sub AThemeIsSavedEvenWithoutTheCharactersPicture()
        form.cmbChar.SelectedItem = "Utsuho Reiuji"
        ' With the chosen character's picture gone, the theme change must still reach the
        ' settings.
        File.Delete(InFolder("th", "char", "thl_utsuho.png"))
        form.cmbTheme.SelectedItem = "Dark"
        Assert.That(Global.My.MySettings.Default.theme, [Is].EqualTo("Dark"))
    End Sub

    <Test>
    Public Sub GreyOutAndCustomImages()
        form.txtSA.Text = MakeGame("sa", "th11.exe")
        Press(form.btnShortcut)
        form.chkGreyOut.Checked = True
        ' MoF has no shortcut and is greyed, while SA, just added, is not, so their corners
        ' differ.
        Assert.That(Pixel(form.btnMoF.BackgroundImage), [Is].Not.EqualTo(Pixel(form.btnSA.BackgroundImage)))
        Dim before As Color = Pixel(form.btnSA.BackgroundImage)
        Using red As New Bitmap(2, 2)
            red.SetPixel(0, 0, Color.Red)
            ' A custom image for MoF, th10.png, with a red top-left pixel in the th folder.
            red.Save(InFolder("th", "th10.png"))
        End Using
        form.chkCstmImg.Checked = True
        Assert.That(Pixel(form.btnMoF.BackgroundImage).ToArgb(), [Is].EqualTo(Color.Red.ToArgb()))
        ' No th11.png: that button keeps its picture.
        Assert.That(Pixel(form.btnSA.BackgroundImage), [Is].EqualTo(before))
    End Sub

    <Test>
    Public Sub MinimiseToTrayAndBack()
        form.chkTray.Checked = True
        form.WindowState = FormWindowState.Minimized
        ' Minimising goes through the window manager, so the test waits for the new state.
        WaitFor(Function() form.WindowState = FormWindowState.Minimized)
        ' The tray check runs on Timer1's tick, raised here instead of waiting for it.
        Raise(form.Timer1, "OnTick", EventArgs.Empty)
        Assert.That(form.NotifyIcon1.Visible)
        Assert.That(form.Visible, [Is].False)
        form.OpenToolStripMenuItem.PerformClick()
        WaitFor(Function() form.WindowState = FormWindowState.Normal)
        Raise(form.Timer1, "OnTick", EventArgs.Empty)
        Assert.That(form.Visible)
        Assert.That(form.NotifyIcon1.Visible, [Is].False)
        ' Always-in-tray keeps the icon shown even when the window is visible.
        form.chkAlwaysTray.Checked = True
        Raise(form.Timer1, "OnTick", EventArgs.Empty)
        Assert.That(form.NotifyIcon1.Visible)
        form.FanGamesToolStripMenuItem.PerformClick()
        ' TabPage2 is the Fan games tab.
        Assert.That(form.TabControl1.SelectedTab, [Is].SameAs(form.TabPage2))
        form.ExitToolStripMenuItem.PerformClick()
        Assert.That(form.IsDisposed)
    End Sub

    <Test>
    Public Sub GameChecksAllAndNoneAreKept()
        Press(form.btnChkNone)
        Assert.That(Global.My.MySettings.Default.mof, [Is].EqualTo(CheckState.Unchecked))
        Assert.That(Restart().chkISC.Checked, [Is].False)
        form.chkMoF.Checked = True
        Assert.That(Restart().chkMoF.Checked)
        Press(form.btnChkAll)
        ' And, not AndAlso, so all three boxes are read on the restarted form.
        Assert.That(Restart().chkHRtP.Checked And form.chkISC.Checked And form.chkSoku.Checked)
    End Sub

    <Test>
    Public Sub AutoCloseUpdatesAndFilePathsAreKept()
        form.chkAutoClose.Checked = True
        ' The setup turned the update check off; ticked again, the next start asks.
        form.chkUpdateCheck.Checked = True
        form.chkFilePath.Checked = False
        ' The restarted form asks about updates because the check was ticked again; No declines,
        ' and OK closes the next box.
        Answer("No", "OK")
        Restart()
        Assert.That(form.chkAutoClose.Checked And form.chkUpdateCheck.Checked And Not form.chkFilePath.Checked)
    End Sub
End Class
