' Creates Windows shortcut files under a th folder, resolved against the process's current
' directory, for game executables whose paths the user typed into text boxes, and manages a list
' from which one extra shortcut at a time can be made. The shortcut button writes one fixed-name
' shortcut per non-empty text box, then copies one chosen folder into five numbered subfolders and
' points a shortcut into each copy, and finally calls cmbImgTxt_SelectedIndexChanged. Each file
' added through the add button goes into the list as three consecutive items: a bare name, the
' full path and a blank line. The fan shortcut button acts only when the selected item is a full
' path. Switching tabs loads pages into embedded browsers only when the matching pair of tabs is
' showing.
Imports System.IO

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every block below follows the same rule: an empty text box skips its shortcut, and a
    ''' non-empty one creates or overwrites one fixed-name .lnk under .\th. Nothing here creates
    ''' .\th, so that folder must already exist. No block catches errors, so an exception in one
    ''' block stops every block after it.
    ''' </summary>
    Public Sub btnShortcut_Click(sender As Object, e As EventArgs) Handles btnShortcut.Click

        '=============== Creating touhou game shortcuts ======================

        If txtEoSD.Text <> "" Then

            ' CreateShortcut on the Windows Script Host shell object opens an existing .lnk or
            ' starts a new one in memory; nothing reaches disk until Save is called.
            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th06.lnk")
            With shortcut
                .TargetPath = txtEoSD.Text
                ' GetDirectoryName turns "C:\Games\a\game.exe" into "C:\Games\a", so the game
                ' starts with its own folder as its current directory.
                .WorkingDirectory = IO.Path.GetDirectoryName(txtEoSD.Text)
            End With
            shortcut.Save()
            ' Setting these to Nothing only drops the variable references; the runtime releases
            ' the underlying COM objects later.
            shortcut = Nothing
            shell = Nothing

        End If

        ' Each text box maps to its own fixed shortcut name, so moving a block changes only the
        ' order in which files are saved.
        If txtPCB.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th07.lnk")
            With shortcut
                .TargetPath = txtPCB.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtPCB.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtIN.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th08.lnk")
            With shortcut
                .TargetPath = txtIN.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtIN.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtPoFV.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th09.lnk")
            With shortcut
                .TargetPath = txtPoFV.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtPoFV.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        ' A shortcut stays in .\th after its text box is cleared, because a blank box skips the
        ' block instead of deleting anything.
        If txtMoF.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th10.lnk")
            With shortcut
                .TargetPath = txtMoF.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtMoF.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtSA.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th11.lnk")
            With shortcut
                .TargetPath = txtSA.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtSA.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtUFO.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th12.lnk")
            With shortcut
                .TargetPath = txtUFO.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtUFO.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtTD.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th13.lnk")
            With shortcut
                .TargetPath = txtTD.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtTD.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtDDC.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th14.lnk")
            With shortcut
                .TargetPath = txtDDC.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtDDC.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtLoLK.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th15.lnk")
            With shortcut
                .TargetPath = txtLoLK.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtLoLK.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        ' The shortcut names are not numbered in block order. This block and the ones after it
        ' write names that sort among the earlier ones, so sorting the folder does not match the
        ' order of the blocks.
        If txtIaMP.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th075.lnk")
            With shortcut
                .TargetPath = txtIaMP.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtIaMP.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtSWR.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th105.lnk")
            With shortcut
                .TargetPath = txtSWR.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtSWR.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtUNL.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th123.lnk")
            With shortcut
                .TargetPath = txtUNL.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtUNL.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtHM.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th135.lnk")
            With shortcut
                .TargetPath = txtHM.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtHM.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtStB.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th095.lnk")
            With shortcut
                .TargetPath = txtStB.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtStB.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtDS.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th125.lnk")
            With shortcut
                .TargetPath = txtDS.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtDS.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtGFW.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th128.lnk")
            With shortcut
                .TargetPath = txtGFW.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtGFW.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtISC.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th143.lnk")
            With shortcut
                .TargetPath = txtISC.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtISC.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If


        If txtULIL.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th145.lnk")
            With shortcut
                .TargetPath = txtULIL.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtULIL.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If

        '=============== PC-98 Touhou game shortcuts =========================

        If txtPC98.Text <> "" Then

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            ' This block targets the typed path directly, unlike the five blocks below it, which
            ' point into copied folders.
            shortcut = shell.CreateShortcut(".\th\pc98.lnk")
            With shortcut
                .TargetPath = txtPC98.Text
                .WorkingDirectory = IO.Path.GetDirectoryName(txtPC98.Text)
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If

        If txtNPII.Text <> "" Then

            ' The whole folder that holds the chosen file is copied, not just the file, and True
            ' overwrites same-named files already in the copy. The shortcut below names a fixed
            ' executable, so that file must exist in the source folder, whatever file the user
            ' picked.
            My.Computer.FileSystem.CopyDirectory(Path.GetDirectoryName(txtNPII.Text), ".\th\th01\", True)

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th01.lnk")
            With shortcut
                ' The copy above goes to a relative path, while the target here is built from
                ' Application.StartupPath. The two refer to the same folder only when the current
                ' directory is the startup folder.
                .TargetPath = Application.StartupPath & "\th\th01\np21nt.exe"
                .WorkingDirectory = Application.StartupPath & "\th\th01\"
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If

        ' All five blocks test the same text box and copy the same folder again. A 20 MB source
        ' folder therefore takes about 100 MB under .\th.
        If txtNPII.Text <> "" Then

            My.Computer.FileSystem.CopyDirectory(Path.GetDirectoryName(txtNPII.Text), ".\th\th02\", True)

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th02.lnk")
            With shortcut
                .TargetPath = Application.StartupPath & "\th\th02\np21nt.exe"
                .WorkingDirectory = Application.StartupPath & "\th\th02\"
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If

        If txtNPII.Text <> "" Then

            My.Computer.FileSystem.CopyDirectory(Path.GetDirectoryName(txtNPII.Text), ".\th\th03\", True)

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th03.lnk")
            With shortcut
                .TargetPath = Application.StartupPath & "\th\th03\np21nt.exe"
                .WorkingDirectory = Application.StartupPath & "\th\th03\"
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If

        If txtNPII.Text <> "" Then

            My.Computer.FileSystem.CopyDirectory(Path.GetDirectoryName(txtNPII.Text), ".\th\th04\", True)

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th04.lnk")
            With shortcut
                .TargetPath = Application.StartupPath & "\th\th04\np21nt.exe"
                .WorkingDirectory = Application.StartupPath & "\th\th04\"
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If

        If txtNPII.Text <> "" Then

            My.Computer.FileSystem.CopyDirectory(Path.GetDirectoryName(txtNPII.Text), ".\th\th05\", True)

            Dim shell As New IWshRuntimeLibrary.WshShell
            Dim shortcut As IWshRuntimeLibrary.WshShortcut
            shortcut = shell.CreateShortcut(".\th\th05.lnk")
            With shortcut
                .TargetPath = Application.StartupPath & "\th\th05\np21nt.exe"
                .WorkingDirectory = Application.StartupPath & "\th\th05\"
            End With
            shortcut.Save()
            shortcut = Nothing
            shell = Nothing

        End If

        ' This call is made directly with Nothing for both arguments, and it runs only after every
        ' shortcut above has been saved.
        cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Each file that is found is stored as a group of three list items. For example, picking
    ''' C:\Games\x\game.exe adds "game", then "C:\Games\x\game.exe", then "".
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        Dim objOpenFileDialog As New OpenFileDialog()
        With objOpenFileDialog
            .InitialDirectory = ""
            .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
            ' FilterIndex counts from 1, so 2 makes the executable filter the default instead of
            ' All Files.
            .FilterIndex = 2
            .RestoreDirectory = True
            .Title = "Browsing for fan games"

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then


                ' Dir returns the file's name when the path exists and an empty string when it
                ' does not. That result is the only thing that decides between adding the three
                ' items and showing the error.
                If Dir(.FileName) <> "" Then
                    MsgBox("File Exists: " & .FileName, vbInformation)
                    lstFan.Items.Add(IO.Path.GetFileNameWithoutExtension(.FileName))
                    lstFan.Items.Add(.FileName)
                    lstFan.Items.Add("")
                Else
                    MsgBox("File Not Found", vbCritical)
                End If

            End If

        End With

    End Sub

    ''' <summary>
    ''' Only the selected item is removed, so the other two items of its three-item group stay in
    ''' the list.
    ''' </summary>
    Private Sub btnRemove_Click(sender As Object, e As EventArgs)
        lstFan.Items.Remove(lstFan.SelectedItem)
    End Sub

    Public Sub btnFanShortcuts_Click(sender As Object, e As EventArgs) Handles btnFanShortcuts.Click

        'CommandButton (Fan games shortcuts)
        If IO.Directory.Exists(".\th\fan\") = False Then IO.Directory.CreateDirectory(".\th\fan\") 'Creating fan games Directory
        ' The checks go from outer to inner: an empty list, then no selection or the blank
        ' separator, then a selection that is not a path. Each case has its own message.
        If lstFan.Items.Count > 0 Then    'Checks to see if lstFan has item(s)

            ' With no selection SelectedItem is Nothing, which VB treats as an empty string in
            ' this late-bound comparison, so no selection and the blank separator both reach the
            ' second message.
            If lstFan.SelectedItem <> "" Then

                ' ":\" matches drive paths such as "C:\Games\game.exe", and the two yen characters
                ' match paths where a Japanese code page shows the backslash as a yen sign. A
                ' bare-name item such as "game" fails all three tests. Or evaluates every test,
                ' but none of them has side effects.
                If lstFan.SelectedItem.Contains(":\") Or lstFan.SelectedItem.contains("￥") Or lstFan.SelectedItem.contains("¥") Then 'Checks to see if the selected path is a full path

                    Dim shell As New IWshRuntimeLibrary.WshShell
                    Dim shortcut As IWshRuntimeLibrary.WshShortcut
                    ' In a single-selection list lstFan.Text equals the selected item's text. The
                    ' shortcut takes its name from the file name without its extension, so
                    ' C:\A\game.exe and D:\B\game.exe both write .\th\fan\game.lnk, and the second
                    ' overwrites the first.
                    shortcut = shell.CreateShortcut(".\th\fan\" & IO.Path.GetFileNameWithoutExtension(lstFan.Text) & ".lnk")
                    With shortcut
                        .TargetPath = lstFan.Text
                        .WorkingDirectory = IO.Path.GetDirectoryName(lstFan.Text)
                    End With
                    shortcut.Save()
                    shortcut = Nothing
                    shell = Nothing

                Else

                    ' Reached when the selected item is the bare name of a group rather than its
                    ' path.
                    MsgBox("Please select the full path.", vbInformation) 'Message if not full path

                End If

            Else

                MsgBox("Please select the full path.") 'Message if not full path

            End If

        Else

            MsgBox("Please add games to this list.") 'Message if list is empty

        End If

    End Sub

    ''' <summary>
    ''' One handler serves both tab controls, so changing either one re-runs every check below
    ''' against the current tabs of both.
    ''' </summary>
    Private Sub MyTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged, TabControl2.SelectedIndexChanged

        If TabControl1.SelectedTab Is TabPage7 And TabControl2.SelectedTab Is TabPage8 Then
            ' Focus comes before the navigation check, so the browser is focused even when no page
            ' is loaded.
            WebBrowser2.Focus()
            ' The page is loaded only when the current address is off that site, so pages opened
            ' within the site survive switching tabs. A browser that holds no Url yet reads as an
            ' empty address.
            If Convert.ToString(WebBrowser2.Url).Contains("gensokyo.org") = False Then WebBrowser2.Navigate("http://replays.gensokyo.org")
        End If

        If TabControl1.SelectedTab Is TabPage7 And TabControl2.SelectedTab Is TabPage9 Then
            WebBrowser3.Focus()
            ' The same rule as the block above applies, with a different site text. Contains is
            ' case-sensitive, so an address holding that text in different letter case counts as
            ' off-site and reloads.
            If Convert.ToString(WebBrowser3.Url).Contains("royalflare.net") = False Then WebBrowser3.Navigate("http://replay.royalflare.net/")
        End If

        If TabControl1.SelectedTab Is TabPage7 And TabControl2.SelectedTab Is TabPage10 Then
            WebBrowser4.Focus()
            ' Only the pair made of the outer page 7 and one inner page leads to each browser, so
            ' selecting an inner page while another outer tab is showing loads nothing.
            If Convert.ToString(WebBrowser4.Url).Contains("appspot.com") = False Then WebBrowser4.Navigate("http://threplays.appspot.com/replays")
        End If

        ' Unlike the three blocks above, this one navigates without checking the current address.
        ' The page reloads each time either tab control changes while TabPage5 is selected.
        If TabControl1.SelectedTab Is TabPage5 Then WebBrowser7.Navigate("http://www.gamecount.example/thcount.html")

    End Sub

End Class
End Namespace
