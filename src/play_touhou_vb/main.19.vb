' Event handlers for the main form keep its check boxes, tray icon and menus in step with
' My.Settings. Each option check box writes its CheckState into My.Settings and saves at once. Two
' buttons set or clear every check box in four group boxes. A timer reads the tray and alwaystray
' settings to decide when the NotifyIcon shows and when the form hides. Tray menu items reuse the
' form's button click handlers by calling them with Nothing arguments, the custom image box swaps
' button backgrounds for PNG files under .\th\, and the last handler offers a random file from
' .\th\fan\ to start.
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.Environment
Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saving on every change, not only at close, keeps the stored value current even if the
    ''' process later ends abruptly. The same store-then-save pattern repeats in the handlers below.
    ''' CheckedChanged also fires when Checked is set from code, such as from btnChkAll or
    ''' btnChkNone, so those paths save too.
    ''' </summary>
    Private Sub chkHM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHM.CheckedChanged
        My.Settings.hm = chkHM.CheckState
        My.Settings.Save()

    End Sub

    Private Sub chkULIL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkULIL.CheckedChanged
        My.Settings.ulil = chkULIL.CheckState
        My.Settings.Save()
    End Sub

    Private Sub chkStB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStB.CheckedChanged
        My.Settings.stb = chkStB.CheckState
        My.Settings.Save()
    End Sub

    Private Sub chkDS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDS.CheckedChanged
        My.Settings.ds = chkDS.CheckState
        My.Settings.Save()
    End Sub

    Private Sub chkGFW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGFW.CheckedChanged
        My.Settings.gfw = chkGFW.CheckState
        My.Settings.Save()
    End Sub

    Private Sub chkISC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkISC.CheckedChanged
        My.Settings.isc = chkISC.CheckState
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Only direct children of GroupBox10 to GroupBox13 are visited, so a check box placed inside a
    ''' nested panel within one of these groups would be skipped.
    ''' </summary>
    Private Sub btnChkAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChkAll.Click
        Dim objControl As CheckBox = Nothing
        ' different loops
        For Each c As Object In GroupBox10.Controls
            ' The TypeOf test filters out labels and other controls, and the assignment on the
            ' next line relies on an implicit narrowing conversion from Object to CheckBox.
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                ' Setting Checked on a box that is currently unchecked raises its CheckedChanged
                ' event. A box wired to one of the handlers in this class therefore saves its
                ' setting once for each box that actually changes. Boxes already checked raise
                ' nothing.
                objControl.Checked = True
            End If
        Next

        For Each c As Object In GroupBox11.Controls
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                objControl.Checked = True
            End If
        Next

        For Each c As Object In GroupBox12.Controls
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                objControl.Checked = True
            End If
        Next

        For Each c As Object In GroupBox13.Controls
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                objControl.Checked = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Mirrors btnChkAll_Click over the same four group boxes, clearing instead of setting. Each
    ''' box that goes from checked to unchecked fires its own CheckedChanged handler.
    ''' </summary>
    Private Sub btnChkNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChkNone.Click
        Dim objControl As CheckBox = Nothing
        ' this loop uncheck all my checkboxes
        For Each c As Object In GroupBox10.Controls
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                objControl.Checked = False
            End If
        Next

        For Each c As Object In GroupBox11.Controls
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                objControl.Checked = False
            End If
        Next

        For Each c As Object In GroupBox12.Controls
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                objControl.Checked = False
            End If
        Next

        For Each c As Object In GroupBox13.Controls
            If TypeOf c Is CheckBox Then
                objControl = c ' or do whatever
                objControl.Checked = False
            End If
        Next
    End Sub

    Private Sub chkGreyOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGreyOut.CheckedChanged
        My.Settings.grey = chkGreyOut.CheckState
        My.Settings.Save()
        ' The image-text handler is called directly with Nothing for sender and e, so it must not
        ' read either argument. It runs after the save, so the grey setting is already stored when
        ' it refreshes.
        cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub chkCstmImg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCstmImg.CheckedChanged
        ' Only the checked state loads images. Unchecking leaves whatever backgrounds are already
        ' on the buttons, because nothing in this handler restores them.
        If chkCstmImg.CheckState = CheckState.Checked Then
            ' Each file is tested on its own, so a missing PNG leaves that one button's current
            ' background unchanged while the others still update. For example, if only th06.png
            ' exists, only btnEoSD changes.
            If File.Exists(".\th\rand.png") Then
                ' DownloadData turns the relative path into a file URI and returns the whole file
                ' as a byte array. The Bitmap is then decoded from a MemoryStream over those
                ' bytes. The stream is never closed, which keeps it available for as long as the
                ' Bitmap may need it.
                btnPC98.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\rand.png")))
            End If
            If File.Exists(".\th\th01.png") Then
                btnHRtP.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th01.png")))
            End If
            If File.Exists(".\th\th02.png") Then
                btnSoEW.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th02.png")))
            End If
            If File.Exists(".\th\th03.png") Then
                btnPoDD.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th03.png")))
            End If
            If File.Exists(".\th\th04.png") Then
                btnLLS.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th04.png")))
            End If
            If File.Exists(".\th\th05.png") Then
                btnMS.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th05.png")))
            End If
            If File.Exists(".\th\th06.png") Then
                btnEoSD.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th06.png")))
            End If
            If File.Exists(".\th\th07.png") Then
                btnPCB.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th07.png")))
            End If
            If File.Exists(".\th\th075.png") Then
                btnIaMP.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th075.png")))
            End If
            If File.Exists(".\th\th08.png") Then
                btnIN.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th08.png")))
            End If
            If File.Exists(".\th\th09.png") Then
                btnPoFV.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th09.png")))
            End If
            If File.Exists(".\th\th095.png") Then
                btnStB.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th095.png")))
            End If
            If File.Exists(".\th\th10.png") Then
                btnMoF.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th10.png")))
            End If
            If File.Exists(".\th\th105.png") Then
                btnSWR.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th105.png")))
            End If
            If File.Exists(".\th\th11.png") Then
                btnSA.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th11.png")))
            End If
            If File.Exists(".\th\th12.png") Then
                btnUFO.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th12.png")))
            End If
            If File.Exists(".\th\th123.png") Then
                btnUNL.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th123.png")))
            End If
            If File.Exists(".\th\th125.png") Then
                btnDS.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th125.png")))
            End If
            If File.Exists(".\th\th128.png") Then
                btnGFW.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th128.png")))
            End If
            If File.Exists(".\th\th13.png") Then
                btnTD.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th13.png")))
            End If
            If File.Exists(".\th\th135.png") Then
                btnHM.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th135.png")))
            End If
            If File.Exists(".\th\th14.png") Then
                btnDDC.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th14.png")))
            End If
            If File.Exists(".\th\th143.png") Then
                btnISC.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th143.png")))
            End If
            If File.Exists(".\th\th145.png") Then
                btnULIL.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th145.png")))
            End If
            If File.Exists(".\th\th15.png") Then
                ' This is the last of the per-file checks. Adding a button means adding another
                ' File.Exists block with its own PNG name above the closing End If.
                btnLoLK.BackgroundImage = New Bitmap(New MemoryStream(New WebClient().DownloadData(".\th\th15.png")))
            End If

        End If
        ' Saved after the image block, which reads the box itself.
        My.Settings.cstmimg = chkCstmImg.CheckState
        My.Settings.Save()
    End Sub

    Private Sub chkTray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTray.CheckedChanged
        My.Settings.tray = chkTray.CheckState
        My.Settings.Save()

    End Sub

    Private Sub chkAlwaysTray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlwaysTray.CheckedChanged
        My.Settings.alwaystray = chkAlwaysTray.CheckState
        My.Settings.Save()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Trace for tray checked and alwaystray unchecked: a minimized form gets the icon shown
        ' and the window hidden, and any other window state hides the icon. The second If block
        ' below then matches neither branch, so this result stands.
        If My.Settings.tray = CheckState.Checked And My.Settings.alwaystray = CheckState.Unchecked Then
            If WindowState = FormWindowState.Minimized Then
                NotifyIcon1.Visible = True
                Visible = False
            Else
                NotifyIcon1.Visible = False
            End If
        End If
        ' When alwaystray is checked, the icon stays visible whatever the window state. The form
        ' is hidden only if tray is also checked and the window is minimized. With alwaystray
        ' checked and tray unchecked, a minimized form stays on the taskbar.
        If My.Settings.alwaystray = CheckState.Checked Then
            NotifyIcon1.Visible = True
            If My.Settings.tray = CheckState.Checked And WindowState = FormWindowState.Minimized Then
                Visible = False
            End If
        ElseIf My.Settings.tray = CheckState.Unchecked Then
            ' With both settings unchecked, the icon is hidden on every tick. The form is never
            ' hidden, so the user can always reach it from the taskbar.
            NotifyIcon1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hiding leaves WindowState at Minimized. Setting it back to Normal is what stops the next
    ''' Timer1 tick from hiding the form again right after it reappears.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Visible = True
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    ''' <summary>
    ''' This is the same restore sequence as the icon double-click, so the form comes back in Normal
    ''' state and the timer leaves it visible.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Visible = True
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    Private Sub FanGamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FanGamesToolStripMenuItem.Click
        ' The tab is selected before the form is shown, so the window appears already on TabPage2
        ' instead of briefly showing the previous tab.
        TabControl1.SelectedTab = TabPage2
        Visible = True
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close runs the form's normal closing path, so any FormClosing or FormClosed handling on
        ' this form still runs when the app exits from the tray menu.
        Close()
    End Sub

    Private Sub HighlyResponsiveToPrayersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighlyResponsiveToPrayersToolStripMenuItem.Click
        ' Each tray menu item forwards to the matching button's click handler with Nothing
        ' arguments. The menu and the button therefore share one launch path, and that handler
        ' must not use sender or e.
        btnHRtP_Click(Nothing, Nothing)
    End Sub

    Private Sub StoryOfEasternWonderlandToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoryOfEasternWonderlandToolStripMenuItem.Click
        btnSoEW_Click(Nothing, Nothing)
    End Sub

    Private Sub PhantasmagoriaOdDimDreamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhantasmagoriaOdDimDreamToolStripMenuItem.Click
        btnPoDD_Click(Nothing, Nothing)
    End Sub

    Private Sub LotusLandStoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LotusLandStoryToolStripMenuItem.Click
        btnLLS_Click(Nothing, Nothing)
    End Sub

    Private Sub MysticSquareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MysticSquareToolStripMenuItem.Click
        btnMS_Click(Nothing, Nothing)
    End Sub

    Private Sub EmbodimentOfScarletDevilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmbodimentOfScarletDevilToolStripMenuItem.Click
        btnEoSD_Click(Nothing, Nothing)
    End Sub

    Private Sub PerfectCherryBlossomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerfectCherryBlossomToolStripMenuItem.Click
        btnPCB_Click(Nothing, Nothing)
    End Sub

    Private Sub ImperishableNightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImperishableNightToolStripMenuItem.Click
        btnIN_Click(Nothing, Nothing)
    End Sub

    Private Sub PhantasmagoriaOfFlowerViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhantasmagoriaOfFlowerViewToolStripMenuItem.Click
        btnPoFV_Click(Nothing, Nothing)
    End Sub

    Private Sub MountainOfFaithToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MountainOfFaithToolStripMenuItem.Click
        btnMoF_Click(Nothing, Nothing)
    End Sub

    Private Sub SubterraneanAnimismToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubterraneanAnimismToolStripMenuItem.Click
        btnSA_Click(Nothing, Nothing)
    End Sub

    Private Sub UndefinedFantasticObjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndefinedFantasticObjectToolStripMenuItem.Click
        btnUFO_Click(Nothing, Nothing)
    End Sub

    Private Sub TenDesiresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TenDesiresToolStripMenuItem.Click
        btnTD_Click(Nothing, Nothing)
    End Sub

    Private Sub DoubleDealingCharacterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleDealingCharacterToolStripMenuItem.Click
        btnDDC_Click(Nothing, Nothing)
    End Sub

    Private Sub LegacyofLunaticKingdomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LegacyOfLunaticKingdomToolStripMenuItem.Click
        btnLoLK_Click(Nothing, Nothing)
    End Sub

    Private Sub ImmaterialAndMissingPowerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImmaterialAndMissingPowerToolStripMenuItem.Click
        btnIaMP_Click(Nothing, Nothing)
    End Sub

    Private Sub ScarletWeatherRhapsodyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScarletWeatherRhapsodyToolStripMenuItem.Click
        btnSWR_Click(Nothing, Nothing)
    End Sub

    Private Sub HisoutensokuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HisoutensokuToolStripMenuItem.Click
        btnUNL_Click(Nothing, Nothing)
    End Sub

    Private Sub HopelessMasqueradeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HopelessMasqueradeToolStripMenuItem.Click
        btnHM_Click(Nothing, Nothing)
    End Sub

    Private Sub UrbanLegendInLimboToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrbanLegendInLimboToolStripMenuItem.Click
        btnULIL_Click(Nothing, Nothing)
    End Sub

    Private Sub ShootTheBulletToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShootTheBulletToolStripMenuItem.Click
        btnStB_Click(Nothing, Nothing)
    End Sub

    Private Sub DoubleSpoilerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleSpoilerToolStripMenuItem.Click
        btnDS_Click(Nothing, Nothing)
    End Sub

    Private Sub GreatFairyWarsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreatFairyWarsToolStripMenuItem.Click
        btnGFW_Click(Nothing, Nothing)
    End Sub

    Private Sub ImpossibleSpellCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpossibleSpellCardToolStripMenuItem.Click
        btnISC_Click(Nothing, Nothing)
    End Sub



    Private Sub RandomGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomGameToolStripMenuItem.Click
        ' This menu item forwards to btnPC98_Click, the same handler as the btnPC98 button, whose
        ' background the custom image block sets from rand.png.
        btnPC98_Click(Nothing, Nothing)
    End Sub

    Private Sub RandomGameToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomGameToolStripMenuItem1.Click
        ' GetRandomEnumeratedFile returns Nothing when it finds no file, and the check on the next
        ' line handles that case before any property of FileRandom is read.
        Dim FileRandom As FileInfo = GetRandomEnumeratedFile(".\th\fan\")
        ' AndAlso short-circuits, so no prompt appears when no file was found. The title comes
        ' from FileInfo.ToString, which is the path as constructed. For example,
        ' .\th\fan\Sample.exe is shown as Sample.
        If FileRandom IsNot Nothing AndAlso MsgBox("Play " & Path.GetFileNameWithoutExtension(FileRandom.ToString) & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' FullName gives an absolute path, so the start does not depend on the working
            ' directory. Process.Start then opens the file with whatever the shell associates with
            ' its extension.
            Process.Start(FileRandom.FullName)
        End If
    End Sub

End Class
End Namespace
