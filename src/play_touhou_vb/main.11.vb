' Menu handlers on the main form open folders, start game executables and configuration tools, and
' open settings files for six games, each found through a shortcut file under the relative .\th
' folder. Every menu handler resolves its shortcut with GetTargetPath, takes the directory of the
' result as the game folder, and builds child paths by appending names to that directory. Direct
' launches start the program with the game folder as working directory. The AL variants instead
' write the shared batch file .\th\apploc.bat, start it, and delete it after a pause. Closing the
' form saves four option controls to My.Settings and removes any batch file still left behind.
Imports System.Threading

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region " You have been young... "

    ''' <summary>
    ''' Runs as the form closes and persists the language choice and three check-box states.
    ''' Settings.Save comes before the file delete, so the options are already written even if the
    ''' delete then throws.
    ''' </summary>
    Private Sub main_FormClosing(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                 Handles Me.FormClosing

        ' SelectedItem is converted with CStr, so the saved language is the string held by the
        ' chosen combo box item.
        My.Settings.lang = CStr(cmbLang.SelectedItem)
        ' The CheckState value is assigned for each of these three options, not a Boolean, so all
        ' three states of the check box can be stored.
        My.Settings.autoclose = chkAutoClose.CheckState
        My.Settings.updatecheck = chkUpdateCheck.CheckState
        My.Settings.filepath = chkFilePath.CheckState
        My.Settings.Save()
        ' File.Delete does not throw when the file is absent, so on most closes this does nothing.
        ' It matters only when an AL launch left apploc.bat behind, for instance if its own delete
        ' failed.
        IO.File.Delete(".\th\apploc.bat")
    End Sub

    ''' <summary>
    ''' Opens the game folder itself, not a file in it, by passing the directory to Process.Start.
    ''' Unlike the other th06 handlers, no existence check is made before the call.
    ''' </summary>
    Private Sub mnuEoSDCustom_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles mnuEoSDCustom.Click

        ' Example: if GetTargetPath returns C:\Games\th06\th06.exe, GetDirectoryName gives
        ' C:\Games\th06 and that folder is opened.
        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        Call Process.Start(IO.Path.GetDirectoryName(shortcut))

    End Sub

    Private Sub mnuEoSDrpy_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles mnuEoSDrpy.Click

        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        ' Replays are looked up in a replay subfolder of the game folder. Until the game has saved
        ' a replay there is no such folder, and a message says so.
        If IO.Directory.Exists(IO.Path.GetDirectoryName(shortcut) + "\replay\") Then
            ' The string passed here is the same one tested by Directory.Exists, trailing
            ' backslash included, for example C:\Games\th06\replay\.
            Call Process.Start(IO.Path.GetDirectoryName(shortcut) + "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Starts th06.exe directly. Setting WorkingDirectory makes relative paths opened by the
    ''' started program resolve against the game folder, not against the launcher's current
    ''' directory.
    ''' </summary>
    Private Sub mnuEoSDJP_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuEoSDJP.Click

        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        ' The folder is derived again from the shortcut value for each use instead of being
        ' stored. Each call yields the same string, so the checked path and the started path
        ' match.
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th06.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th06.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            ' No style argument is given, so MsgBox shows an OK-only box with no icon, unlike the
            ' information icon on the replay message.
            MsgBox("th06.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts th06.exe under Japanese locale emulation by writing a three-line batch file and
    ''' running it, then deletes that file. As with the direct launch, the game starts in its own
    ''' folder.
    ''' </summary>
    Private Sub mnuEoSDJPAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuEoSDJPAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th06.exe") Then
            ' The script is built in memory and written in one call. AppendLine ends each line
            ' with Environment.NewLine, which gives CR LF line endings on Windows.
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            ' The batch changes to the game folder, drive included, and calls AppLoc.exe in the
            ' Windows folder by its full path.
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            ' %windir% stays literal in the text, and cmd expands it when the batch runs. With the
            ' game in C:\Games\th06, this line reads %windir%\AppPatch\AppLoc.exe
            ' "C:\Games\th06\th06.exe" /L0411.
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\th06.exe"" /L0411")
            ' The batch goes under .\th relative to the launcher's current directory and is
            ' overwritten on each AL click, so every AL handler shares this one file. The encoding
            ' comes from BatchEncoding and decides the bytes that non-ASCII characters in the
            ' folder path become.
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            ' Both pauses run on the UI thread, so the form does not respond for about two seconds
            ' per AL launch.
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            ' No WorkingDirectory is set, so the batch starts in the launcher's current directory.
            ' That is why the script changes to the game folder itself with cd /d before calling
            ' AppLoc.exe.
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            ' Process.Start returns without waiting for the batch. This second pause gives cmd
            ' time to open and read the script before the next line deletes it.
            Threading.Thread.Sleep(1000)
            ' The handler blocks the UI thread from start to finish, so another AL click is
            ' handled only after this delete. Because of that, two launches do not write
            ' apploc.bat at the same time.
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th06.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the direct th06 launch, but for th06e.exe. Only the file that is checked,
    ''' started and named in the message differs.
    ''' </summary>
    Private Sub mnuEoSDEN_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuEoSDEN.Click

        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th06e.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th06e.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th06e.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts custom.exe from the th06 folder, with that folder as working directory. Every game's
    ''' cfg handler checks the same file name, so the folder taken from the shortcut is what tells
    ''' them apart.
    ''' </summary>
    Private Sub mnuEoSDcfg_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuEoSDcfg.Click

        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\custom.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Follows the same write, pause, start, pause and delete sequence as the th06 AL launch, but
    ''' hands custom.exe to AppLoc.exe. It uses the same .\th\apploc.bat file.
    ''' </summary>
    Private Sub mnuEoSDcfgAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuEoSDcfgAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            ' The quotes around the folder and the program path keep folders whose names contain
            ' spaces as one argument for cd and for AppLoc.exe.
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\custom.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Passes the .ini path itself to Process.Start rather than a program, so what opens it depends
    ''' on how Windows handles that file type. Nothing in the file is read or changed here.
    ''' </summary>
    Private Sub mnuEoSDvpatch_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuEoSDvpatch.Click

        Dim shortcut As String = GetTargetPath(".\th\th06.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini") Then
            Process.Start( _
                        IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If

    End Sub

    ''' <summary>
    ''' The th07 handlers repeat the th06 set. Each one reads .\th\th07.lnk again on every click, so
    ''' a moved shortcut takes effect without restarting the launcher.
    ''' </summary>
    Private Sub mnuPCBCustom_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles mnuPCBCustom.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        Call Process.Start(IO.Path.GetDirectoryName(shortcut))

    End Sub

    ''' <summary>
    ''' As for th06, a missing replay folder shows an information message and nothing is opened.
    ''' </summary>
    Private Sub mnuPCBrpy_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles mnuPCBrpy.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        If IO.Directory.Exists(IO.Path.GetDirectoryName(shortcut) + "\replay\") Then
            Call Process.Start(IO.Path.GetDirectoryName(shortcut) + "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Starts th07.exe in its own folder. The existence check and the start both use the same
    ''' joined path.
    ''' </summary>
    Private Sub mnuPCBJP_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPCBJP.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th07.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th07.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th07.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' AppLoc.exe receives th07.exe by full path, and cd /d also changes the drive. A th07 install
    ''' on another drive than the launcher therefore still starts in its own folder.
    ''' </summary>
    Private Sub mnuPCBJPAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPCBJPAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th07.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\th07.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th07.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts th07e.exe the same way as th07.exe, with the th07 folder as working directory.
    ''' </summary>
    Private Sub mnuPCBEN_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPCBEN.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th07e.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th07e.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th07e.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th07 folder's custom.exe directly, with that folder as working directory.
    ''' </summary>
    Private Sub mnuPCBcfg_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPCBcfg.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\custom.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th07 folder's custom.exe through AppLoc.exe. It rewrites the same shared
    ''' .\th\apploc.bat that the other AL handlers use.
    ''' </summary>
    Private Sub mnuPCBcfgAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPCBcfgAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\custom.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Opens the th07 folder's vpatch.ini. If the file is missing, a message is shown and nothing
    ''' is started.
    ''' </summary>
    Private Sub mnuPCBvpatch_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPCBvpatch.Click

        Dim shortcut As String = GetTargetPath(".\th\th07.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini") Then
            Process.Start( _
                        IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If

    End Sub

    ''' <summary>
    ''' The th08 handlers follow the same pattern, with .\th\th08.lnk as the source of the game
    ''' folder.
    ''' </summary>
    Private Sub mnuINCustom_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles mnuINCustom.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        Call Process.Start(IO.Path.GetDirectoryName(shortcut))

    End Sub

    ''' <summary>
    ''' If th08 has no replay subfolder yet, the information message is shown instead of opening
    ''' anything.
    ''' </summary>
    Private Sub mnuINrpy_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles mnuINrpy.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        If IO.Directory.Exists(IO.Path.GetDirectoryName(shortcut) + "\replay\") Then
            Call Process.Start(IO.Path.GetDirectoryName(shortcut) + "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Starts th08.exe directly in the th08 folder.
    ''' </summary>
    Private Sub mnuINJP_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuINJP.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th08.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th08.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th08.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' This AL launch names th08.exe in the AppLoc.exe line. Aside from the program path, the
    ''' generated batch is the same for every game.
    ''' </summary>
    Private Sub mnuINJPAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuINJPAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th08.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\th08.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th08.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts th08e.exe in the th08 folder once its existence check passes.
    ''' </summary>
    Private Sub mnuINEN_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuINEN.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th08e.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th08e.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th08e.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th08 folder's custom.exe directly.
    ''' </summary>
    Private Sub mnuINcfg_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuINcfg.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\custom.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th08 folder's custom.exe through the shared batch file, with the same two
    ''' one-second pauses.
    ''' </summary>
    Private Sub mnuINcfgAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuINcfgAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\custom.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Opens the th08 folder's vpatch.ini when it exists.
    ''' </summary>
    Private Sub mnuINvpatch_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuINvpatch.Click

        Dim shortcut As String = GetTargetPath(".\th\th08.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini") Then
            Process.Start( _
                        IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If

    End Sub

    ''' <summary>
    ''' The th09 handlers take their folder from .\th\th09.lnk and otherwise match the th06 set step
    ''' for step.
    ''' </summary>
    Private Sub mnuPoFVCustom_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles mnuPoFVCustom.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        Call Process.Start(IO.Path.GetDirectoryName(shortcut))

    End Sub

    ''' <summary>
    ''' Opens the th09 replay subfolder, or shows the information message when it does not exist.
    ''' </summary>
    Private Sub mnuPoFVrpy_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles mnuPoFVrpy.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        If IO.Directory.Exists(IO.Path.GetDirectoryName(shortcut) + "\replay\") Then
            Call Process.Start(IO.Path.GetDirectoryName(shortcut) + "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Starts th09.exe directly in the th09 folder.
    ''' </summary>
    Private Sub mnuPoFVJP_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPoFVJP.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th09.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th09.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th09.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts th09.exe through AppLoc.exe by way of the shared batch file.
    ''' </summary>
    Private Sub mnuPoFVJPAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPoFVJPAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th09.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\th09.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th09.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts th09e.exe in the th09 folder.
    ''' </summary>
    Private Sub mnuPoFVEN_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPoFVEN.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th09e.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th09e.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th09e.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th09 folder's custom.exe directly.
    ''' </summary>
    Private Sub mnuPoFVcfg_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPoFVcfg.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\custom.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th09 folder's custom.exe through the shared batch file.
    ''' </summary>
    Private Sub mnuPoFVcfgAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPoFVcfgAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\custom.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Opens the th09 folder's vpatch.ini when it exists.
    ''' </summary>
    Private Sub mnuPoFVvpatch_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuPoFVvpatch.Click

        Dim shortcut As String = GetTargetPath(".\th\th09.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini") Then
            Process.Start( _
                        IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If

    End Sub

    ''' <summary>
    ''' The th10 handlers take their folder from .\th\th10.lnk and otherwise repeat the same
    ''' sequence.
    ''' </summary>
    Private Sub mnuMoFCustom_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles mnuMoFCustom.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        Call Process.Start(IO.Path.GetDirectoryName(shortcut))

    End Sub

    ''' <summary>
    ''' Opens the th10 replay subfolder, or shows the information message when it does not exist.
    ''' </summary>
    Private Sub mnuMoFrpy_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles mnuMoFrpy.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        If IO.Directory.Exists(IO.Path.GetDirectoryName(shortcut) + "\replay\") Then
            Call Process.Start(IO.Path.GetDirectoryName(shortcut) + "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Starts th10.exe directly in the th10 folder.
    ''' </summary>
    Private Sub mnuMoFJP_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuMoFJP.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th10.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th10.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th10.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts th10.exe through AppLoc.exe by way of the shared batch file.
    ''' </summary>
    Private Sub mnuMoFJPAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuMoFJPAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th10.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\th10.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th10.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts th10e.exe in the th10 folder.
    ''' </summary>
    Private Sub mnuMoFEN_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuMoFEN.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\th10e.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\th10e.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("th10e.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th10 folder's custom.exe directly.
    ''' </summary>
    Private Sub mnuMoFcfg_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuMoFcfg.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim prc As New Process
            With prc
                .StartInfo.FileName = _
                    IO.Path.GetDirectoryName(shortcut) + "\custom.exe"
                .StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(shortcut)
                .Start()
            End With
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Starts the th10 folder's custom.exe through the shared batch file.
    ''' </summary>
    Private Sub mnuMoFcfgAL_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuMoFcfgAL.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\custom.exe") Then
            Dim sb As New Text.StringBuilder
            sb.AppendLine("@echo off")
            sb.AppendLine("cd /d """ + IO.Path.GetDirectoryName(shortcut) + """")
            sb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + _
                IO.Path.GetDirectoryName(shortcut) + "\custom.exe"" /L0411")
            IO.File.WriteAllText(".\th\apploc.bat", sb.ToString, BatchEncoding())
            Threading.Thread.Sleep(1000)
            Dim prc As New Process
            prc.StartInfo.FileName = ".\th\apploc.bat"
            prc.Start()
            Threading.Thread.Sleep(1000)
            IO.File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If

    End Sub

    ''' <summary>
    ''' Opens the th10 folder's vpatch.ini when it exists.
    ''' </summary>
    Private Sub mnuMoFvpatch_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs _
        ) Handles mnuMoFvpatch.Click

        Dim shortcut As String = GetTargetPath(".\th\th10.lnk")
        If IO.File.Exists(IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini") Then
            Process.Start( _
                        IO.Path.GetDirectoryName(shortcut) + "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If

    End Sub

    ''' <summary>
    ''' Opens the th11 folder found through .\th\th11.lnk. As with the other folder handlers, there
    ''' is no existence check, so the directory name goes straight to Process.Start.
    ''' </summary>
    Private Sub mnuSACustom_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles mnuSACustom.Click

        Dim shortcut As String = GetTargetPath(".\th\th11.lnk")
        Call Process.Start(IO.Path.GetDirectoryName(shortcut))

    End Sub


#End Region

End Class
End Namespace
