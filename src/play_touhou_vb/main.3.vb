' Launches games from click handlers on the main form, each through a Windows shortcut file kept
' in a th folder under the current directory, and creates that shortcut the first time a game is
' missing. Each handler checks for its .lnk file and starts it if found. If not, it asks the user,
' lets them pick an executable with an OpenFileDialog, writes a Windows Script Host shortcut to
' it, refreshes the form through cmbImgTxt_SelectedIndexChanged, and offers to launch by calling
' itself again. The handlers share no fields, only the th folder and the process's current
' directory. All fourteen differ only in shortcut name, dialog title and prompt text, so a change
' to the flow must be repeated in each.
Imports System.IO

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Touhou Games"
    ''' <summary>
    ''' Handles btnMoF.Click wires this to the button. The name th10.lnk appears in the existence
    ''' check, the launch and CreateShortcut, so all three must change together.
    ''' </summary>
    Private Sub btnMoF_Click(sender As Object, e As EventArgs) Handles btnMoF.Click
        ' The path is relative, so it resolves against the current directory, not the launcher's
        ' own folder. If the current directory moves, an existing shortcut looks missing and the
        ' user is asked to create it again.
        If System.IO.File.Exists(".\th\th10.lnk") Then
            ' Only the .lnk is started, never the executable directly. The shell opens the
            ' shortcut and applies the target and working directory stored in it.
            System.Diagnostics.Process.Start("th\th10.lnk")
        Else
            ' Only Yes is handled. No falls through the Select Case and the handler returns with
            ' nothing changed, so the next click asks again.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get MoF path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        ' The filter is pairs of description and pattern separated by bars, and
                        ' the second pattern joins three extensions with semicolons.
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        ' FilterIndex is one-based, so 2 preselects the executable entry rather
                        ' than All Files.
                        .FilterIndex = 2
                        ' Restoring the directory after the dialog closes keeps the current
                        ' directory where it was. The relative .\th paths below depend on this;
                        ' without it, browsing to a game folder could make the shortcut get
                        ' written under that folder instead.
                        .RestoreDirectory = True
                        .Title = "Browsing for MoF"
                    End With
                    ' The OK branch is empty on purpose. Any other result leaves through Exit Sub
                    ' before the shell object is made, so cancelling writes nothing.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' CreateShortcut returns a plain object, so DirectCast is needed to reach the
                    ' WshShortcut members. Nothing reaches disk until Save.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th10.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        ' The working directory is the folder of the chosen file. Picking
                        ' D:\Games\th10\th10.exe gives D:\Games\th10, so the game starts from its
                        ' own folder rather than the launcher's.
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    ' Save writes the file that the File.Exists check above looks for on later
                    ' clicks. It runs before the refresh below, so the refresh sees the new
                    ' shortcut.
                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Mountain of Faith?", MsgBoxStyle.YesNo)
                        ' After a successful Save, calling the handler again takes the launch
                        ' branch and starts the game without another prompt. The handler never
                        ' reads sender or e, so passing Nothing is harmless.
                        Case MsgBoxResult.Yes
                            btnMoF_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same flow as btnMoF_Click, keyed to th11.lnk in all three places the name appears.
    ''' </summary>
    Private Sub btnSA_Click(sender As Object, e As EventArgs) Handles btnSA.Click
        If System.IO.File.Exists(".\th\th11.lnk") Then
            System.Diagnostics.Process.Start("th\th11.lnk")
        Else
            ' Declining leaves no file behind, so the same question comes back on the next click.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get SA path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for SA"
                    End With
                    ' Only DialogResult.OK continues; Cancel or closing the dialog returns early.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th11.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        ' Path.GetDirectoryName strips the file name. A target of E:\th11\th11.exe
                        ' gets E:\th11 as its start folder.
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Subterranean Animism?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Re-entry goes one level deep: the second call finds the saved
                            ' shortcut and launches it directly.
                            btnSA_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th12.lnk, following the same check, create and launch steps.
    ''' </summary>
    Private Sub btnUFO_Click(sender As Object, e As EventArgs) Handles btnUFO.Click
        If System.IO.File.Exists(".\th\th12.lnk") Then
            ' .\th\th12.lnk in the check and th\th12.lnk here name the same relative file; both
            ' resolve against the current directory.
            System.Diagnostics.Process.Start("th\th12.lnk")
        Else
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get UFO path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        ' Until the user switches to All Files, only .exe, .bat and .lnk files are
                        ' listed. A file picked under All Files still becomes the target
                        ' unchanged.
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for UFO"
                    End With
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th12.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        ' TargetPath takes the dialog's full path as is, so a chosen .bat or .lnk
                        ' becomes the target just as an .exe would.
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Undefined Fantastic Object?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Offering to run only after Save and the refresh means the launch
                            ' uses the file just written.
                            btnUFO_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th13.lnk; only the shortcut name, dialog title and prompt text differ from the
    ''' others.
    ''' </summary>
    Private Sub btnTD_Click(sender As Object, e As EventArgs) Handles btnTD.Click
        If System.IO.File.Exists(".\th\th13.lnk") Then
            System.Diagnostics.Process.Start("th\th13.lnk")
        Else
            ' The prompt text is the same in every handler, so the dialog title set below is the
            ' only place the user sees which game is being located.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get TD path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for TD"
                    End With
                    ' Exit Sub here also skips the refresh, so the form stays as it was when the
                    ' user cancels.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' Creating the shortcut object at an existing path opens that file. Here the
                    ' path is known to be missing, so a new one is built.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th13.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Ten Desires?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Yes re-enters this handler, which now takes the Process.Start branch
                            ' for th13.lnk.
                            btnTD_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th14.lnk, using the same shortcut-or-create flow.
    ''' </summary>
    Private Sub btnDDC_Click(sender As Object, e As EventArgs) Handles btnDDC.Click
        If System.IO.File.Exists(".\th\th14.lnk") Then
            ' A shortcut whose target was moved still exists as a file, so this branch is taken
            ' and the shell deals with the broken target; no new prompt appears.
            System.Diagnostics.Process.Start("th\th14.lnk")
        Else
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get DDC path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        ' The title names the game being browsed for, since the filter and prompt
                        ' are shared by every handler.
                        .Title = "Browsing for DDC"
                    End With
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th14.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        ' The working directory comes from the same FileName as the target, so the
                        ' two always point at one folder.
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Double Dealing Character?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Re-running through the click handler keeps launching in one place
                            ' instead of duplicating Process.Start.
                            btnDDC_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th15.lnk with the same steps as the other game buttons.
    ''' </summary>
    Private Sub btnLoLK_Click(sender As Object, e As EventArgs) Handles btnLoLK.Click
        If System.IO.File.Exists(".\th\th15.lnk") Then
            System.Diagnostics.Process.Start("th\th15.lnk")
        Else
            ' Only a Yes answer creates anything; any other answer leaves the th folder untouched.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get LoLK path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for LoLK"
                    End With
                    ' ShowDialog blocks until the user closes the dialog, so the shortcut steps
                    ' below always run with a chosen file.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' Like every handler, it writes into .\th relative to the current directory
                    ' that RestoreDirectory kept in place.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th15.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Legacy of Lunatic Kingdom?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' The recursive call finds th15.lnk and starts it.
                            btnLoLK_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th075.lnk. Shortcut names here are three-digit as well as two-digit and are used
    ''' as plain file names.
    ''' </summary>
    Private Sub btnIaMP_Click(sender As Object, e As EventArgs) Handles btnIaMP.Click
        If System.IO.File.Exists(".\th\th075.lnk") Then
            ' The launch string must match the checked name exactly; a mismatch would open a
            ' missing file while the check passed.
            System.Diagnostics.Process.Start("th\th075.lnk")
        Else
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get IaMP path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for IaMP"
                    End With
                    ' Returning on anything but OK means no shell object is created when the user
                    ' cancels.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' The same th075.lnk string as the check and the launch.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th075.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Immaterial and Missing Power?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' The second pass starts th075.lnk because the file now exists.
                            btnIaMP_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th105.lnk, following the same flow.
    ''' </summary>
    Private Sub btnSWR_Click(sender As Object, e As EventArgs) Handles btnSWR.Click
        If System.IO.File.Exists(".\th\th105.lnk") Then
            System.Diagnostics.Process.Start("th\th105.lnk")
        Else
            ' No branch handles an existing but broken shortcut; the question is asked only when
            ' the .lnk file is absent.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get SWR path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for SWR"
                    End With
                    ' Only an OK result reaches the shortcut code below.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th105.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        ' A target picked from a network or other drive still gets its own folder
                        ' as the working directory.
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Scarlet Weather Rhapsody?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Yes re-enters this handler to launch th105.lnk.
                            btnSWR_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th123.lnk. Its dialog title and prompt use wording that differs from the
    ''' button's abbreviation.
    ''' </summary>
    Private Sub btnUNL_Click(sender As Object, e As EventArgs) Handles btnUNL.Click
        If System.IO.File.Exists(".\th\th123.lnk") Then
            System.Diagnostics.Process.Start("th\th123.lnk")
        Else
            ' As elsewhere, No ends the handler with no side effects.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get UNL path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        ' This title is the only text that tells the user which game to locate for
                        ' th123.lnk.
                        .Title = "Browsing for Hisoutensoku"
                    End With
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' The shortcut path matches the one checked and launched in this handler.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th123.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Hisoutensoku?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' The re-entered call starts th123.lnk without asking again.
                            btnUNL_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th135.lnk with the same check, create and launch sequence.
    ''' </summary>
    Private Sub btnHM_Click(sender As Object, e As EventArgs) Handles btnHM.Click
        If System.IO.File.Exists(".\th\th135.lnk") Then
            ' The shell resolves the shortcut's stored target, so moving the game later only
            ' requires replacing this .lnk.
            System.Diagnostics.Process.Start("th\th135.lnk")
        Else
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get HM path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for Hopeless Masquerade"
                    End With
                    ' Cancelling returns before the shortcut is built, keeping the existence check
                    ' false for the next attempt.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th135.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        ' The game's folder becomes its working directory, so files it opens by
                        ' relative path resolve there.
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Hopeless Masquerade?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Reuses this handler's launch branch for th135.lnk.
                            btnHM_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th095.lnk, following the shared pattern.
    ''' </summary>
    Private Sub btnStB_Click(sender As Object, e As EventArgs) Handles btnStB.Click
        If System.IO.File.Exists(".\th\th095.lnk") Then
            System.Diagnostics.Process.Start("th\th095.lnk")
        Else
            ' The prompt is shown only when th095.lnk is missing from the th folder.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get StB path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for StB"
                    End With
                    ' Only the OK result proceeds to building the shortcut.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' The name th095.lnk matches the check and launch lines of this handler.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th095.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Shoot the Bullet?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Calls back into this handler so th095.lnk launches through the
                            ' normal branch.
                            btnStB_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th125.lnk with the same steps.
    ''' </summary>
    Private Sub btnDS_Click(sender As Object, e As EventArgs) Handles btnDS.Click
        If System.IO.File.Exists(".\th\th125.lnk") Then
            System.Diagnostics.Process.Start("th\th125.lnk")
        Else
            ' Answering No leaves the missing shortcut missing, so this prompt repeats on each
            ' click.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get DS path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for DS"
                    End With
                    ' A non-OK result exits here, skipping both the save and the refresh.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th125.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        ' The directory is taken from the chosen file, not from the .lnk location
                        ' under th.
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Double Spoiler?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' The second call launches th125.lnk now that Save has written it.
                            btnDS_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th128.lnk, following the same flow.
    ''' </summary>
    Private Sub btnGFW_Click(sender As Object, e As EventArgs) Handles btnGFW.Click
        If System.IO.File.Exists(".\th\th128.lnk") Then
            ' Started through the shell, so the game runs as a separate process and this handler
            ' returns at once.
            System.Diagnostics.Process.Start("th\th128.lnk")
        Else
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get GFW path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for GFW"
                    End With
                    ' Only OK continues to the shortcut code.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' The th128.lnk path here must match the check and launch strings in this
                    ' handler.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th128.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Great Fairy Wars?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Re-entry launches th128.lnk without another prompt.
                            btnGFW_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handler for th143.lnk, the last of the same pattern.
    ''' </summary>
    Private Sub btnISC_Click(sender As Object, e As EventArgs) Handles btnISC.Click
        If System.IO.File.Exists(".\th\th143.lnk") Then
            System.Diagnostics.Process.Start("th\th143.lnk")
        Else
            ' The question appears only when th143.lnk is absent; an existing shortcut is launched
            ' as is.
            Select Case MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    '' Get ISC path
                    Dim browseDialog As New OpenFileDialog
                    With browseDialog
                        .InitialDirectory = ""
                        .Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                        .FilterIndex = 2
                        .RestoreDirectory = True
                        .Title = "Browsing for ISC"
                    End With
                    ' Cancelling exits before anything is written, so no partial shortcut can
                    ' exist.
                    If browseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                    '' Create shortcut
                    Dim WsShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell()
                    Dim Shortcut As IWshRuntimeLibrary.WshShortcut

                    ' The shortcut is saved to the same relative path this handler checks and
                    ' launches.
                    Shortcut = DirectCast(WsShell.CreateShortcut(".\th\th143.lnk"), IWshRuntimeLibrary.WshShortcut)
                    With Shortcut
                        .TargetPath = browseDialog.FileName
                        .WorkingDirectory = Path.GetDirectoryName(browseDialog.FileName)
                    End With

                    Shortcut.Save()

                    '' Refresh view
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)

                    '' Ask for instant run
                    Select Case MsgBox("Shortcut created. Run Impossible Spell Card?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.Yes
                            ' Yes runs this handler again, which finds th143.lnk and starts it.
                            btnISC_Click(Nothing, Nothing)
                    End Select
            End Select
        End If
    End Sub
#End Region
End Class
End Namespace
