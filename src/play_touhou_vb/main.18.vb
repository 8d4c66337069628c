' Handles the launcher form's embedded browsers, its launch buttons and its settings checkboxes.
' When any of the four browsers is about to follow a link ending in ".rpy", navigation is
' cancelled and the user is asked whether to save the replay. The game prefix in the file name
' picks the replay folder, and afterwards the matching launch button's handler can be called
' directly. Launch buttons share one extra Click handler that can end the process once the
' auto-close setting is saved. Every checkbox handler copies its CheckState into My.Settings and
' saves at once, so each change persists without a separate save step.
Imports Microsoft.Win32
Imports System.IO

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Web browser"
    'Functions related to the web browser


    ' When navigating, check whether the link is for a replay,
    '  and if so, prompt the user whether to download it
    Private Sub WebBrowser2_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser2.Navigating, WebBrowser3.Navigating, WebBrowser4.Navigating, WebBrowser5.Navigating
        ' Both tests look at the full URL text, not just the file name. EndsWith is
        ' case-sensitive, so a link ending in ".RPY" is left to navigate normally.
        If e.Url.ToString.EndsWith(".rpy") And e.Url.ToString.Contains("th") Then
            ' This takes the text after the last "/" or "\" as the file name, so the replay stays in
            ' its folder. If there is neither, LastIndexOfAny gives -1, so the start is 0 and the
            ' whole URL is used.
            Dim chkLine As String = e.Url.ToString.Substring(e.Url.ToString.LastIndexOfAny("/\".ToCharArray) + 1)
            ' Cancelling before the prompt means the browser stays on the current page whether the
            ' user answers Yes or No. The file is only fetched by the DownloadFile calls below.
            e.Cancel = True
            ' MsgBox returns a MsgBoxResult whose Yes value equals DialogResult.Yes numerically,
            ' which is what lets the comparisons in this handler work against DialogResult.
            Dim chkBox As DialogResult = MsgBox("About to download:" + vbCr + chkLine + vbCr + "Download file?", MsgBoxStyle.YesNo)
            ' The prefix checks below are separate If blocks rather than ElseIf, so each one is
            ' tested in turn against chkLine. The trailing underscore keeps prefixes apart:
            ' "th125_01.rpy" matches "th125_" but not "th12_", because a digit follows "th12". If
            ' no prefix matches, the user has answered Yes but nothing is saved and no further
            ' prompt appears.
            If chkBox = DialogResult.Yes Then
                ' EoSD to (maybe) PoFV
                If chkLine.Contains("th6_") Then
                    ' The folder is the directory part of what GetTargetPath returns for the
                    ' game's shortcut in .\th, plus "\replay\". For example, a result of
                    ' C:\Games\X\game.exe gives C:\Games\X\replay\th6_01.rpy. The existence check
                    ' comes first because DownloadFile without an overwrite argument throws when
                    ' the target file already exists.
                    If Not File.Exists(Path.GetDirectoryName(GetTargetPath(".\th\th06.lnk")) + "\replay\" + chkLine) Then
                        ' The message is shown before the synchronous DownloadFile call, so the
                        ' user must dismiss it before the transfer starts. The UI then waits until
                        ' the transfer finishes.
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th06.lnk")) + "\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th06.lnk")) + "\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    ' The run prompt appears whether the replay was just saved or was already
                    ' present.
                    Dim chkBox2 As DialogResult = MsgBox("Run Embodiment of Scarlet Devil?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        ' Calling the handler as a method does not raise the button's Click event.
                        ' As a result, AutoClose, which is wired to that event, does not run on
                        ' this path.
                        btnEoSD_Click(Nothing, Nothing)
                    End If
                End If
                ' Same steps as the th6_ block, with the folder taken from the th07 shortcut and a
                ' different launch handler.
                If chkLine.Contains("th7_") Then
                    If Not File.Exists(Path.GetDirectoryName(GetTargetPath(".\th\th07.lnk")) + "\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th07.lnk")) + "\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th07.lnk")) + "\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Perfect Cherry Blossom?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnPCB_Click(Nothing, Nothing)
                    End If
                End If
                If chkLine.Contains("th8_") Then
                    If Not File.Exists(Path.GetDirectoryName(GetTargetPath(".\th\th08.lnk")) + "\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th08.lnk")) + "\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th08.lnk")) + "\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Imperishable Night?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnIN_Click(Nothing, Nothing)
                    End If
                End If
                If chkLine.Contains("th9_") Then
                    If Not File.Exists(Path.GetDirectoryName(GetTargetPath(".\th\th09.lnk")) + "\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th09.lnk")) + "\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th09.lnk")) + "\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Phantasmagoria of Flower View?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnPoFV_Click(Nothing, Nothing)
                    End If
                End If
                ' The prefix has two digits after "th", and the folder comes from the th095
                ' shortcut; otherwise this block matches the th6_ block.
                If chkLine.Contains("th95_") Then
                    If Not File.Exists(Path.GetDirectoryName(GetTargetPath(".\th\th095.lnk")) + "\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th095.lnk")) + "\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th095.lnk")) + "\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Shoot the Bullet?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnStB_Click(Nothing, Nothing)
                    End If
                End If
                ' Here the web file name is discarded. The download is stored under the first free
                ' slot from th10_01.rpy to th10_25.rpy, and the message below tells the user that
                ' user replay names are not supported.
                If chkLine.Contains("th10_") Then
                    ' replayFolder already ends in a backslash, so slot names are appended
                    ' directly.
                    Dim replayFolder As String = Path.GetDirectoryName(GetTargetPath(".\th\th10.lnk")) + "\replay\"
                    Dim replaySpace As Boolean = True
                    ' Slots are probed in ascending order and the first missing one wins. With 01
                    ' and 02 present and 03 absent, chkLine becomes "th10_03.rpy", whatever the
                    ' state of slots 04 to 25.
                    If Not File.Exists(replayFolder + "th10_01.rpy") Then
                        chkLine = "th10_01.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_02.rpy") Then
                        chkLine = "th10_02.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_03.rpy") Then
                        chkLine = "th10_03.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_04.rpy") Then
                        chkLine = "th10_04.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_05.rpy") Then
                        chkLine = "th10_05.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_06.rpy") Then
                        chkLine = "th10_06.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_07.rpy") Then
                        chkLine = "th10_07.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_08.rpy") Then
                        chkLine = "th10_08.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_09.rpy") Then
                        chkLine = "th10_09.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_10.rpy") Then
                        chkLine = "th10_10.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_11.rpy") Then
                        chkLine = "th10_11.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_12.rpy") Then
                        chkLine = "th10_12.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_13.rpy") Then
                        chkLine = "th10_13.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_14.rpy") Then
                        chkLine = "th10_14.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_15.rpy") Then
                        chkLine = "th10_15.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_16.rpy") Then
                        chkLine = "th10_16.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_17.rpy") Then
                        chkLine = "th10_17.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_18.rpy") Then
                        chkLine = "th10_18.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_19.rpy") Then
                        chkLine = "th10_19.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_20.rpy") Then
                        chkLine = "th10_20.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_21.rpy") Then
                        chkLine = "th10_21.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_22.rpy") Then
                        chkLine = "th10_22.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_23.rpy") Then
                        chkLine = "th10_23.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_24.rpy") Then
                        chkLine = "th10_24.rpy"
                    ElseIf Not File.Exists(replayFolder + "th10_25.rpy") Then
                        chkLine = "th10_25.rpy"
                    Else
                        ' All 25 slots exist. Setting replaySpace to False skips the download and
                        ' the run prompt below, so nothing is written.
                        replaySpace = False
                        Dim res As DialogResult = MsgBox("Mountain of Faith does not support user replays and your replay folder is full. Please manage it. Open replay folder?", MsgBoxStyle.YesNo)
                        If res = MsgBoxResult.Yes Then
                            ' Process.Start on a folder path lets the shell open that folder.
                            Process.Start(replayFolder)
                        End If
                    End If
                    ' From here on, chkLine holds the slot name, such as "th10_03.rpy", so the
                    ' later prefix checks in this handler test that name. It contains none of the
                    ' later prefixes.
                    If replaySpace Then
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th10.lnk")) + "\replay\" + chkLine)
                        ' The chosen slot was missing when it was probed, so this overwrite-free
                        ' DownloadFile call targets a name that the probe found free.
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th10.lnk")) + "\replay\" + chkLine)
                        Dim chkBox2 As DialogResult = MsgBox("Run Mountain of Faith?", MsgBoxStyle.YesNo)
                        If chkBox2 = DialogResult.Yes Then
                            btnMoF_Click(Nothing, Nothing)
                        End If
                    End If
                End If
                ' Same steps as the th6_ block, with the folder taken from the th11 shortcut.
                If chkLine.Contains("th11_") Then
                    If Not File.Exists(Path.GetDirectoryName(GetTargetPath(".\th\th11.lnk")) + "\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th11.lnk")) + "\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th11.lnk")) + "\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Subterranean Animism?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnSA_Click(Nothing, Nothing)
                    End If
                End If
                If chkLine.Contains("th12_") Then
                    If Not File.Exists(Path.GetDirectoryName(GetTargetPath(".\th\th12.lnk")) + "\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Path.GetDirectoryName(GetTargetPath(".\th\th12.lnk")) + "\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Path.GetDirectoryName(GetTargetPath(".\th\th12.lnk")) + "\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Undefined Fantastic Object?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnUFO_Click(Nothing, Nothing)
                    End If
                End If
                ' From th125_ on, the replay folder is not derived from a shortcut. It is built
                ' from the current user's roaming application-data folder plus a per-game
                ' subfolder, so these blocks do not call GetTargetPath.
                If chkLine.Contains("th125_") Then
                    If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th125\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th125\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th125\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Double Spoiler?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnDS_Click(Nothing, Nothing)
                    End If
                End If
                If chkLine.Contains("th128_") Then
                    If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th128\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th128\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th128\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Great Fairy Wars?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnGFW_Click(Nothing, Nothing)
                    End If
                End If
                If chkLine.Contains("th13_") Then
                    If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th13\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th13\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th13\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Ten Desires?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnTD_Click(Nothing, Nothing)
                    End If
                End If
                If chkLine.Contains("th14_") Then
                    If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th14\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th14\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th14\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Double Dealing Character?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnDDC_Click(Nothing, Nothing)
                    End If
                End If
                ' A name such as "th143_01.rpy" is handled only here, because "th14_" needs an
                ' underscore right after "th14", and this name has a digit there.
                If chkLine.Contains("th143_") Then
                    If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th143\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th143\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th143\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Impossible Spell Card?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnISC_Click(Nothing, Nothing)
                    End If
                End If
                ' Last prefix block; like the earlier shortcut-free blocks, it checks for an
                ' existing file before DownloadFile and then offers to launch.
                If chkLine.Contains("th15_") Then
                    If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15\replay\" + chkLine) Then
                        MsgBox("Downloaded to: " + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15\replay\" + chkLine)
                        My.Computer.Network.DownloadFile(e.Url.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15\replay\" + chkLine)
                    Else
                        MsgBox("Replay already downloaded")
                    End If
                    Dim chkBox2 As DialogResult = MsgBox("Run Legacy of Lunatic Kingdom?", MsgBoxStyle.YesNo)
                    If chkBox2 = DialogResult.Yes Then
                        btnLoLK_Click(Nothing, Nothing)
                    End If
                End If
            End If
        End If
    End Sub


#End Region

#Region "Launch from GUI"
    ' Launch games from GUI

    ' If the autoclose checkbox is checked, save the setting and then close
    Private Sub AutoClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIaMP.Click, btnTD.Click, btnUFO.Click, btnSA.Click, btnSWR.Click, btnMoF.Click, btnLoLK.Click, btnISC.Click, btnIN.Click, btnHM.Click, btnGFW.Click, btnEoSD.Click, btnDS.Click, btnDDC.Click, btnUNL.Click, btnPoFV.Click, btnPCB.Click, btnStB.Click, btnULIL.Click
        ' Only the Checked state ends the program. Unchecked or Indeterminate leaves the form open
        ' after the click.
        If chkAutoClose.CheckState = CheckState.Checked Then
            ' The value is saved before End because End stops the process at once, without raising
            ' the form's closing events. The explicit Save makes sure the setting is written
            ' first.
            My.Settings.autoclose = chkAutoClose.CheckState
            My.Settings.Save()
            End
        End If
    End Sub

    'Links on Options tab
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Each link label passes its address to Process.Start, which hands it to the system's
        ' default handler for web addresses.
        System.Diagnostics.Process.Start("http://www.th-launcher-home.example")
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.th-launcher-home.example/thchange.html")
    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://www.th-launcher-home.example/thmap.html")
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("http://www.th-launcher-home.example/irc/touhou-launcher.htm")
    End Sub
    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        ' Application.Restart closes this instance and starts a new one. The new instance reads
        ' the settings that the checkbox handlers have already saved.
        Application.Restart()
    End Sub

#End Region

#Region "Options tab"
    ' Checkboxes on the options tab
    Private Sub chkAutoClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoClose.CheckedChanged
        ' CheckState is stored rather than just Checked. CheckedChanged fires when Checked
        ' changes, including changes made by code, but not on a move between Checked and
        ' Indeterminate, since Checked is True for both.
        My.Settings.autoclose = chkAutoClose.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkUpdateCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdateCheck.CheckedChanged
        ' Same immediate-save pattern, for the update-check setting.
        My.Settings.updatecheck = chkUpdateCheck.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkFilePath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilePath.CheckedChanged
        ' Same immediate-save pattern, for the filepath setting.
        My.Settings.filepath = chkFilePath.CheckState
        My.Settings.Save()
    End Sub

#End Region

#Region "Help tab"
    ' Checkboxes on the options tab
    Private Sub chkHRtP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHRtP.CheckedChanged
        ' Each Help-tab box has its own settings key, and each handler writes only that key.
        ' Adding a box therefore needs a new setting and a handler shaped like these.
        My.Settings.hrtp = chkHRtP.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkSoEW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoEW.CheckedChanged
        My.Settings.soew = chkSoEW.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkPoDD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPoDD.CheckedChanged
        My.Settings.podd = chkPoDD.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkLLS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLLS.CheckedChanged
        My.Settings.lls = chkLLS.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMS.CheckedChanged
        My.Settings.ms = chkMS.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkEoSD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEoSD.CheckedChanged
        My.Settings.eosd = chkEoSD.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkPCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPCB.CheckedChanged
        My.Settings.pcb = chkPCB.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkIN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIN.CheckedChanged
        ' The settings key here is named _in, and the handler must use that exact name.
        My.Settings._in = chkIN.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkPoFV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPoFV.CheckedChanged
        My.Settings.pofv = chkPoFV.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkMoF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMoF.CheckedChanged
        My.Settings.mof = chkMoF.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkSA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSA.CheckedChanged
        My.Settings.sa = chkSA.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkUFO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUFO.CheckedChanged
        My.Settings.ufo = chkUFO.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkTD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTD.CheckedChanged
        My.Settings.td = chkTD.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkDDC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDDC.CheckedChanged
        My.Settings.ddc = chkDDC.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkLoLK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoLK.CheckedChanged
        My.Settings.lolk = chkLoLK.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkIaMP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIaMP.CheckedChanged
        My.Settings.iamp = chkIaMP.CheckState
        My.Settings.Save()

    End Sub
    Private Sub chkSWR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSWR.CheckedChanged
        My.Settings.swr = chkSWR.CheckState
        My.Settings.Save()
    End Sub
    Private Sub chkSoku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoku.CheckedChanged
        ' Last of these handlers. Like the others, it saves on every change, so toggling several
        ' boxes writes the settings once per toggle.
        My.Settings.soku = chkSoku.CheckState
        My.Settings.Save()
    End Sub


#End Region
End Class
End Namespace
