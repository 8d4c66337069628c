' Menu click handlers on the main form start several installed games, their settings programs,
' their folders and a settings file, with each title grouped in its own region. Every handler
' except the DS replay and AppData ones asks GetTargetPath for the path tied to that title's
' shortcut under .\th, converts it to a string and keeps only its directory, so the game folder is
' worked out again on every click. Direct launches start the program with that folder as working
' directory. The AL variants instead write .\th\apploc.bat, run it so AppLoc starts the program,
' and then delete the batch. Most handlers first test that the file or folder exists and show a
' message box naming it when it is absent.
Option Strict On

Imports System.Environment
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace play_touhou_vb
Partial Public Class main
    Inherits Form

#Region "LoLK"
    ''' <summary>
    ''' Only the directory of the string from GetTargetPath is used. If it returns D:\g\x\game.exe,
    ''' the test is on D:\g\x\th15e.exe. WorkingDirectory is set to D:\g\x so relative paths the
    ''' started program opens resolve there, not in the launcher's current folder.
    ''' </summary>
    Private Sub mnuLoLKEN_Click(sender As Object, e As EventArgs) Handles mnuLoLKEN.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th15.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th15e.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th15e.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th15e.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Uses the same folder lookup as the EN launch but targets custom.exe, and starts it directly
    ''' with no AppLoc step in between.
    ''' </summary>
    Private Sub mnuLoLKcfg_Click(sender As Object, e As EventArgs) Handles mnuLoLKcfg.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th15.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\custom.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\custom.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Runs custom.exe through AppLoc by way of a temporary batch file. Because the File.Exists
    ''' test comes first, nothing is written to .\th when custom.exe is missing.
    ''' </summary>
    Private Sub mnuLoLKcfgAL_Click(sender As Object, e As EventArgs) Handles mnuLoLKcfgAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th15.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\custom.exe") Then
            Dim p As Process
            Dim ac_cfg As New StringBuilder()
            ' For a game folder D:\g\x the batch reads @echo off, then cd /d "D:\g\x", then
            ' %windir%\AppPatch\AppLoc.exe "D:\g\x\custom.exe" /L0411. The quotes keep paths with
            ' spaces as single arguments.
            ac_cfg.AppendLine("@echo off")
            ' AppLoc is only looked for in the Windows folder and its presence is never checked. If
            ' it is absent, the batch fails and the launcher shows no message.
            ac_cfg.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ' %windir% is expanded by cmd when the batch runs, not by this code, and the /L0411
            ' switch is handed to AppLoc unchanged.
            ac_cfg.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\custom.exe"" /L0411")
            ' The fixed name .\th\apploc.bat is shared by every AL handler here and is overwritten
            ' on each use. It is relative, so it resolves against the launcher's current
            ' directory. BatchEncoding decides the bytes written for any non-ASCII characters in
            ' the folder path.
            File.WriteAllText(".\th\apploc.bat", ac_cfg.ToString(), BatchEncoding())
            ' Both sleeps run on the UI thread, so the form stops responding for about two seconds
            ' on each AppLoc launch.
            Thread.Sleep(1000)
            p = New Process
            ' No WorkingDirectory is set for the batch itself. The cd /d line inside it moves to
            ' the game folder, and it changes drive as well when that differs.
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            ' Process.Start returns without waiting for the batch to finish. This pause gives cmd
            ' time to open the file before the Delete below removes it. Deleting at once could
            ' leave cmd with no file to read.
            Thread.Sleep(1000)
            ' Only the batch file is removed. AppLoc and the program it started keep running.
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Opens vpatch.ini with whatever program the shell associates with .ini files. Nothing is
    ''' launched from the game folder itself.
    ''' </summary>
    Private Sub mnuLoLKvpatch_Click(sender As Object, e As EventArgs) Handles mnuLoLKvpatch.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th15.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\vpatch.ini") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If
    End Sub
#End Region

#Region "IaMP"
    ''' <summary>
    ''' Opens the game folder in the shell. Unlike the replay handler below, there is no existence
    ''' check first, so a missing folder gives whatever outcome Process.Start has for it.
    ''' </summary>
    Private Sub mnuIaMPCustom_Click(sender As Object, e As EventArgs) Handles mnuIaMPCustom.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th075.lnk"))
        Process.Start(Path.GetDirectoryName(lnk))
    End Sub

    ''' <summary>
    ''' As with the launch handlers, the replay folder is checked for, and a missing one is reported
    ''' with a message.
    ''' </summary>
    Private Sub mnuIaMPrpy_Click(sender As Object, e As EventArgs) Handles mnuIaMPrpy.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th075.lnk"))
        ' Directory.Exists accepts the trailing backslash. For a game folder D:\g\x, both the test
        ' and the opened path are D:\g\x\replay\.
        If Directory.Exists(Path.GetDirectoryName(lnk) & "\replay\") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Starts th075.exe directly. The AL item below checks the same file name, so the two menu
    ''' items differ only in whether AppLoc starts the program.
    ''' </summary>
    Private Sub mnuIaMPJP_Click(sender As Object, e As EventArgs) Handles mnuIaMPJP.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th075.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th075.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th075.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th075.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same write, wait, run, wait, delete order as the LoLK AL handler, targeting
    ''' th075.exe and rewriting the shared .\th\apploc.bat from scratch.
    ''' </summary>
    Private Sub mnuIaMPJPAL_Click(sender As Object, e As EventArgs) Handles mnuIaMPJPAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th075.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th075.exe") Then
            Dim p As Process
            Dim ac_run As New StringBuilder()
            ac_run.AppendLine("@echo off")
            ac_run.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_run.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\th075.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_run.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            ' The wait before the delete is needed here as in every AL handler, because the batch
            ' start does not block.
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th075.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' The EN build is a separate file, th075e.exe, checked on its own. A folder holding only
    ''' th075.exe reaches this message.
    ''' </summary>
    Private Sub mnuIaMPEN_Click(sender As Object, e As EventArgs) Handles mnuIaMPEN.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th075.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th075e.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th075e.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th075e.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' For this title the settings program is config.exe, not the custom.exe that the LoLK and StB
    ''' handlers start.
    ''' </summary>
    Private Sub mnuIaMPcfg_Click(sender As Object, e As EventArgs) Handles mnuIaMPcfg.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th075.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\config.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\config.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("config.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' AppLoc counterpart of the config launch. For folder D:\g\x the last batch line is
    ''' %windir%\AppPatch\AppLoc.exe "D:\g\x\config.exe" /L0411.
    ''' </summary>
    Private Sub mnuIaMPcfgAL_Click(sender As Object, e As EventArgs) Handles mnuIaMPcfgAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th075.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\config.exe") Then
            Dim p As Process
            Dim ac_cfg As New StringBuilder()
            ac_cfg.AppendLine("@echo off")
            ac_cfg.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_cfg.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\config.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_cfg.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("config.exe not found")
        End If
    End Sub
#End Region

#Region "SWR"
    ''' <summary>
    ''' Opens the folder derived from th105.lnk without first checking that it exists.
    ''' </summary>
    Private Sub mnuSWRCustom_Click(sender As Object, e As EventArgs) Handles mnuSWRCustom.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th105.lnk"))
        Process.Start(Path.GetDirectoryName(lnk))
    End Sub

    ''' <summary>
    ''' A missing replay folder is reported with an Information icon. The not-found boxes of the
    ''' launch handlers use the default style.
    ''' </summary>
    Private Sub mnuSWRrpy_Click(sender As Object, e As EventArgs) Handles mnuSWRrpy.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th105.lnk"))
        If Directory.Exists(Path.GetDirectoryName(lnk) & "\replay\") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Direct launch of th105.exe. GetDirectoryName runs three times on the same string, so the
    ''' checked path and the started path always agree.
    ''' </summary>
    Private Sub mnuSWRJP_Click(sender As Object, e As EventArgs) Handles mnuSWRJP.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th105.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th105.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th105.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th105.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Because each handler fully rewrites the batch before starting it, content from an earlier
    ''' click never carries over, even when a previous Delete did not remove the file.
    ''' </summary>
    Private Sub mnuSWRJPAL_Click(sender As Object, e As EventArgs) Handles mnuSWRJPAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th105.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th105.exe") Then
            Dim p As Process
            Dim ac_run As New StringBuilder()
            ac_run.AppendLine("@echo off")
            ac_run.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_run.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\th105.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_run.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th105.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Checks for and starts th105e.exe independently of th105.exe.
    ''' </summary>
    Private Sub mnuSWREN_Click(sender As Object, e As EventArgs) Handles mnuSWREN.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th105.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th105e.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th105e.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th105e.exe not found")
        End If
    End Sub
#End Region

#Region "UNL"
    ''' <summary>
    ''' Opens the folder holding the path returned for th123.lnk, with no existence check.
    ''' </summary>
    Private Sub mnuUNLCustom_Click(sender As Object, e As EventArgs) Handles mnuUNLCustom.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th123.lnk"))
        Process.Start(Path.GetDirectoryName(lnk))
    End Sub

    ''' <summary>
    ''' Same replay lookup as the other titles, under the th123 game folder.
    ''' </summary>
    Private Sub mnuUNLrpy_Click(sender As Object, e As EventArgs) Handles mnuUNLrpy.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th123.lnk"))
        If Directory.Exists(Path.GetDirectoryName(lnk) & "\replay\") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Starts th123.exe with its own folder as working directory.
    ''' </summary>
    Private Sub mnuUNLJP_Click(sender As Object, e As EventArgs) Handles mnuUNLJP.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th123.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th123.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th123.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th123.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Batch run for th123.exe. Its quoted cd /d and AppLoc lines follow the same pattern as the
    ''' earlier AL handlers.
    ''' </summary>
    Private Sub mnuUNLJPAL_Click(sender As Object, e As EventArgs) Handles mnuUNLJPAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th123.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th123.exe") Then
            Dim p As Process
            Dim ac_run As New StringBuilder()
            ac_run.AppendLine("@echo off")
            ac_run.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_run.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\th123.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_run.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th123.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Checks for and starts th123e.exe on its own.
    ''' </summary>
    Private Sub mnuUNLEN_Click(sender As Object, e As EventArgs) Handles mnuUNLEN.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th123.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th123e.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th123e.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th123e.exe not found")
        End If
    End Sub
#End Region

#Region "HM"
    ''' <summary>
    ''' Opens the folder derived from th135.lnk without checking it.
    ''' </summary>
    Private Sub mnuHMCustom_Click(sender As Object, e As EventArgs) Handles mnuHMCustom.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th135.lnk"))
        Process.Start(Path.GetDirectoryName(lnk))
    End Sub

    ''' <summary>
    ''' Looks for the replay subfolder beside the path returned for th135.lnk.
    ''' </summary>
    Private Sub mnuHMrpy_Click(sender As Object, e As EventArgs) Handles mnuHMrpy.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th135.lnk"))
        If Directory.Exists(Path.GetDirectoryName(lnk) & "\replay\") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Starts th135.exe from its own folder.
    ''' </summary>
    Private Sub mnuHMJP_Click(sender As Object, e As EventArgs) Handles mnuHMJP.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th135.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th135.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th135.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th135.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Writes and runs the shared batch for th135.exe, then waits before deleting it.
    ''' </summary>
    Private Sub mnuHMJPAL_Click(sender As Object, e As EventArgs) Handles mnuHMJPAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th135.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th135.exe") Then
            Dim p As Process
            Dim ac_run As New StringBuilder()
            ac_run.AppendLine("@echo off")
            ac_run.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_run.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\th135.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_run.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th135.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Checks for and starts th135e.exe on its own.
    ''' </summary>
    Private Sub mnuHMEN_Click(sender As Object, e As EventArgs) Handles mnuHMEN.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th135.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th135e.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th135e.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th135e.exe not found")
        End If
    End Sub
#End Region

#Region "ULIL"
    ''' <summary>
    ''' The Handles clause spells the control mnuULILcustom. VB identifiers are case-insensitive, so
    ''' this binds to the same control whatever the case used elsewhere.
    ''' </summary>
    Private Sub mnuULILCustom_Click(sender As Object, e As EventArgs) Handles mnuULILcustom.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th145.lnk"))
        Process.Start(Path.GetDirectoryName(lnk))
    End Sub

    ''' <summary>
    ''' Replay lookup beside the path returned for th145.lnk.
    ''' </summary>
    Private Sub mnuULILrpy_Click(sender As Object, e As EventArgs) Handles mnuULILrpy.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th145.lnk"))
        If Directory.Exists(Path.GetDirectoryName(lnk) & "\replay\") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Starts th145.exe from its own folder.
    ''' </summary>
    Private Sub mnuULILJP_Click(sender As Object, e As EventArgs) Handles mnuULILJP.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th145.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th145.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th145.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th145.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Batch run for th145.exe. Like every AL handler, it blocks the UI for the two one-second
    ''' sleeps.
    ''' </summary>
    Private Sub mnuULILJPAL_Click(sender As Object, e As EventArgs) Handles mnuULILJPAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th145.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th145.exe") Then
            Dim p As Process
            Dim ac_run As New StringBuilder()
            ac_run.AppendLine("@echo off")
            ac_run.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_run.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\th145.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_run.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th145.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Checks for and starts th145e.exe on its own.
    ''' </summary>
    Private Sub mnuULILEN_Click(sender As Object, e As EventArgs) Handles mnuULILEN.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th145.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th145e.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th145e.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th145e.exe not found")
        End If
    End Sub
#End Region

#Region "StB"
    ''' <summary>
    ''' Opens the folder derived from th095.lnk without checking it.
    ''' </summary>
    Private Sub mnuStBCustom_Click(sender As Object, e As EventArgs) Handles mnuStBCustom.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        Process.Start(Path.GetDirectoryName(lnk))
    End Sub

    ''' <summary>
    ''' Replay lookup beside the path returned for th095.lnk.
    ''' </summary>
    Private Sub mnuStBrpy_Click(sender As Object, e As EventArgs) Handles mnuStBrpy.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        If Directory.Exists(Path.GetDirectoryName(lnk) & "\replay\") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Starts th095.exe from its own folder.
    ''' </summary>
    Private Sub mnuStBJP_Click(sender As Object, e As EventArgs) Handles mnuStBJP.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th095.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th095.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th095.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Batch run for th095.exe through the shared .\th\apploc.bat.
    ''' </summary>
    Private Sub mnuStBJPAL_Click(sender As Object, e As EventArgs) Handles mnuStBJPAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th095.exe") Then
            Dim p As Process
            Dim ac_run As New StringBuilder()
            ac_run.AppendLine("@echo off")
            ac_run.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_run.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\th095.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_run.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th095.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Checks for and starts th095e.exe on its own.
    ''' </summary>
    Private Sub mnuStBEN_Click(sender As Object, e As EventArgs) Handles mnuStBEN.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th095e.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th095e.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th095e.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Like LoLK, this title's settings program is custom.exe, started directly here.
    ''' </summary>
    Private Sub mnuStBcfg_Click(sender As Object, e As EventArgs) Handles mnuStBcfg.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\custom.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\custom.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' AppLoc counterpart of the custom.exe launch. Its batch differs from the LoLK one only in the
    ''' folder path it contains.
    ''' </summary>
    Private Sub mnuStBcfgAL_Click(sender As Object, e As EventArgs) Handles mnuStBcfgAL.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\custom.exe") Then
            Dim p As Process
            Dim ac_cfg As New StringBuilder()
            ac_cfg.AppendLine("@echo off")
            ac_cfg.AppendLine("cd /d """ & Path.GetDirectoryName(lnk) & """")
            ac_cfg.AppendLine("%windir%\AppPatch\AppLoc.exe """ & Path.GetDirectoryName(lnk) & "\custom.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", ac_cfg.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            p = New Process
            p.StartInfo.FileName = ".\th\apploc.bat"
            p.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Opens this title's vpatch.ini with the shell's association for .ini files.
    ''' </summary>
    Private Sub mnuStBvpatch_Click(sender As Object, e As EventArgs) Handles mnuStBvpatch.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th095.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\vpatch.ini") Then
            Process.Start(Path.GetDirectoryName(lnk) & "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If
    End Sub
#End Region

#Region "DS"
    ''' <summary>
    ''' Opens the folder derived from th125.lnk without checking it.
    ''' </summary>
    Private Sub mnuDSCustom_Click(sender As Object, e As EventArgs) Handles mnuDSCustom.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th125.lnk"))
        Process.Start(Path.GetDirectoryName(lnk))
    End Sub

    ''' <summary>
    ''' The path is built from the roaming ApplicationData folder, not from th125.lnk, so this
    ''' handler never calls GetTargetPath. Its not-found text matches the AppData handler's, so the
    ''' message does not say which level is missing.
    ''' </summary>
    Private Sub mnuDSrpy_Click(sender As Object, e As EventArgs) Handles mnuDSrpy.Click
        ' The replay subfolder is checked, as it appears only with the first saved replay.
        If Directory.Exists(Environment.GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th125\replay") Then
            Process.Start(Environment.GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th125\replay")
        Else
            MsgBox("AppData folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub mnuDSAppData_Click(sender As Object, e As EventArgs) Handles mnuDSAppData.Click
        If Directory.Exists(Environment.GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th125") Then
            Process.Start(Environment.GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th125")
        Else
            MsgBox("AppData folder not found", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Starts th125.exe from the folder of the path returned for th125.lnk, with that folder as
    ''' working directory.
    ''' </summary>
    Private Sub mnuDSJP_Click(sender As Object, e As EventArgs) Handles mnuDSJP.Click
        Dim lnk As String = CStr(GetTargetPath(".\th\th125.lnk"))
        If File.Exists(Path.GetDirectoryName(lnk) & "\th125.exe") Then
            Dim p As New Process
            p.StartInfo.FileName = Path.GetDirectoryName(lnk) & "\th125.exe"
            p.StartInfo.WorkingDirectory = Path.GetDirectoryName(lnk)
            p.Start()
        Else
            MsgBox("th125.exe not found")
        End If
    End Sub
#End Region

End Class
End Namespace
