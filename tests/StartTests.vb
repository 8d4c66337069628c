''' <summary>
''' Checks start-up and shutdown of the launcher form. Show must create the th folder tree and apply
''' saved settings, and Close must write the current choices back.
''' </summary>
<TestFixture>
Public Class StartTests
    <SetUp>
    Public Sub Start()
        Helpers.Clean()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        Launcher.Close()
    End Sub

    <Test>
    Public Sub StartMakesTheFoldersAndLoadsTheSavedOptions()
        ' The theme is set before Show, so a Dark selection proves it came from the settings.
        Global.My.MySettings.Default.theme = "Dark"
        Dim form = Launcher.Show()
        For Each folder In {"th", "th\fan", "th\th01", "th\th02", "th\th03", "th\th04", "th\th05"}
            ' The folder names use backslashes and are turned into forward slashes for Mono's file
            ' system.
            Assert.That(Directory.Exists(Path.Combine(Launcher.Folder, folder.Replace("\"c, "/"c))), folder)
        Next
        Assert.That(form.cmbTheme.SelectedItem, [Is].EqualTo("Dark"))
    End Sub

    <Test>
    Public Sub ClosingSavesTheOptions()
        Dim form = Launcher.Show()
        form.cmbImgTxt.SelectedItem = "Text only"
        Launcher.Close()
        ' Reload rereads the stored settings, so the assert holds only if Close saved them.
        Global.My.MySettings.Default.Reload()
        Assert.That(Global.My.MySettings.Default.imgtxt, [Is].EqualTo("Text only"))
        Assert.That(Launcher.Show().cmbImgTxt.SelectedItem, [Is].EqualTo("Text only"))
    End Sub
End Class
