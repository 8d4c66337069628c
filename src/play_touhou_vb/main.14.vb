' Menu and button handlers on the main form launch three games and their companion tools, open
' their folders, pick a random game, and fill a file list from a tree selection. Each game handler
' takes the directory of the path GetTargetPath returns for a shortcut under .\th as the game
' folder, checks that the needed file exists there, and otherwise shows a message box. The
' AppLocale variants write a temporary .\th\apploc.bat that runs AppLoc.exe on an executable,
' start it, and delete it after a one-second pause. The random picker draws a number, calls the
' matching button handler, and draws again through recursion when that game is unchecked in
' settings. The tree handler lists the files of the DirectoryInfo held by the clicked node, adding
' each file's icon to two image lists under its full path.
Imports System.IO
Imports System.Text
Imports System.IO.Path
Imports System.Environment
Imports System.Threading

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "th125 specific"
#Region "AppLocale"
    ''' <summary>
    ''' Starts th125.exe through AppLoc.exe with the /L0411 switch by way of a generated batch file.
    ''' </summary>
    Private Sub mnuDSJPAL_Click(sender As System.Object, e As System.EventArgs) Handles mnuDSJPAL.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th125.lnk")
        ' The executable is checked before anything is written, so a missing game gives a message
        ' and leaves no batch file behind.
        If File.Exists(GetDirectoryName(strFilePath) & "\th125.exe") Then
            Dim batString As New StringBuilder
            batString.AppendLine("@echo off")
            ' The game starts in its own folder, on its own drive, and AppLoc.exe is run from the
            ' Windows folder.
            batString.AppendLine("cd /d """ & System.IO.Path.GetDirectoryName(strFilePath).Replace("%", "%%") & """")
            ' Percent signs in the folder are doubled, on this line and the cd line, because cmd
            ' would otherwise expand text between them as variables. For example, a folder
            ' "C:\50%off" is written as "C:\50%%off", and cmd reads it back as "C:\50%off".
            batString.AppendLine("%windir%\AppPatch\AppLoc.exe """ & System.IO.Path.GetDirectoryName(strFilePath).Replace("%", "%%") & "\th125.exe"" /L0411")
            ' The script is written with BatchEncoding() rather than the default encoding. Its
            ' path is relative to the current working directory, not to the game folder.
            File.WriteAllText(".\th\apploc.bat", batString.ToString(), BatchEncoding())
            System.Threading.Thread.Sleep(1000)
            Dim procAppLoc As New Process()
            procAppLoc.StartInfo.FileName = ".\th\apploc.bat"
            procAppLoc.Start()
            ' Process.Start returns once the process exists, not after cmd has read the script.
            ' This pause gives cmd time to open apploc.bat before it is deleted, since deleting it
            ' sooner could leave cmd with no file to run.
            System.Threading.Thread.Sleep(1000)
            ' Only the script is removed; the AppLoc and game processes it started go on by
            ' themselves.
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th125.exe not found")
        End If
    End Sub
#End Region

#Region "English"
    ''' <summary>
    ''' Runs th125e.exe directly with the game folder as the working directory, so files the game
    ''' opens by relative path resolve inside that folder.
    ''' </summary>
    Private Sub mnuDSEN_Click(sender As System.Object, e As System.EventArgs) Handles mnuDSEN.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th125.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\th125e.exe") Then
            Dim procDS As New Process()
            procDS.StartInfo.FileName = GetDirectoryName(strFilePath) & "\th125e.exe"
            procDS.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procDS.Start()
        Else
            MsgBox("th125e.exe not found")
        End If
    End Sub
#End Region

#Region "vpatch config"
    ''' <summary>
    ''' Runs custom.exe from the th125 folder without the AppLoc wrapper, again with that folder as
    ''' the working directory.
    ''' </summary>
    Private Sub mnuDScfg_Click(sender As System.Object, e As System.EventArgs) Handles mnuDScfg.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th125.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\custom.exe") Then
            Dim procDS As New Process()
            procDS.StartInfo.FileName = GetDirectoryName(strFilePath) & "\custom.exe"
            procDS.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procDS.Start()
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Runs custom.exe through AppLoc with the same write, pause, start, pause, delete sequence
    ''' used for the th125 launch.
    ''' </summary>
    Private Sub mnuDScfgAL_Click(sender As System.Object, e As System.EventArgs) Handles mnuDScfgAL.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th125.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\custom.exe") Then
            Dim batString As New StringBuilder
            batString.AppendLine("@echo off")
            batString.AppendLine("cd /d """ & GetDirectoryName(strFilePath).Replace("%", "%%") & """")
            batString.AppendLine("%windir%\AppPatch\AppLoc.exe """ & GetDirectoryName(strFilePath).Replace("%", "%%") & "\custom.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", batString.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            Dim procAppLoc As New Process()
            procAppLoc.StartInfo.FileName = ".\th\apploc.bat"
            procAppLoc.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Process.Start with a file path hands vpatch.ini to the program the shell associates with
    ''' .ini files, rather than executing it.
    ''' </summary>
    Private Sub mnuDSvpatch_Click(sender As System.Object, e As System.EventArgs) Handles mnuDSvpatch.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th125.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\vpatch.ini") Then
            Process.Start(GetDirectoryName(strFilePath) & "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If
    End Sub
#End Region
#End Region

#Region "th128 specific"
#Region "Custom Folder"
    ''' <summary>
    ''' Process.Start on a folder path opens that folder in the shell's file browser. Here the
    ''' folder is the directory of the th128 shortcut's target.
    ''' </summary>
    Private Sub mnuGFWCustom_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWCustom.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th128.lnk")
        Process.Start(GetDirectoryName(strFilePath))
    End Sub
#End Region

#Region "Replay"
    ''' <summary>
    ''' ApplicationData is the per-user roaming folder. The same path is built twice, once for the
    ''' check and once to open it.
    ''' </summary>
    Private Sub mnuGFWrpy_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWrpy.Click
        ' The replay subfolder of the per-game AppData folder is checked and opened.
        If Directory.Exists(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th128\replay") Then
            Process.Start(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th128\replay")
        Else
            ' This uses the Information style, while the launchers' "not found" boxes use the
            ' default style.
            MsgBox("AppData folder not found", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "AppData"
    ''' <summary>
    ''' Works like the replay handler, but opens the th128 folder itself under ShanghaiAlice.
    ''' </summary>
    Private Sub mnuGFWAppData_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWAppData.Click
        If Directory.Exists(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th128") Then
            Process.Start(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th128")
        Else
            MsgBox("AppData folder not found", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "Japanese"
    ''' <summary>
    ''' Starts th128.exe directly, with its folder as the working directory; the next handler wraps
    ''' the same executable in AppLoc.
    ''' </summary>
    Private Sub mnuGFWJP_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWJP.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th128.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\th128.exe") Then
            Dim procGFW As New Process()
            procGFW.StartInfo.FileName = GetDirectoryName(strFilePath) & "\th128.exe"
            procGFW.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procGFW.Start()
        Else
            MsgBox("th128.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Starts th128.exe through AppLoc with the same batch sequence as th125.
    ''' </summary>
    Private Sub mnuGFWJPAL_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWJPAL.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th128.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\th128.exe") Then
            Dim batString As New StringBuilder
            batString.AppendLine("@echo off")
            batString.AppendLine("cd /d """ & GetDirectoryName(strFilePath).Replace("%", "%%") & """")
            batString.AppendLine("%windir%\AppPatch\AppLoc.exe """ & GetDirectoryName(strFilePath).Replace("%", "%%") & "\th128.exe"" /L0411")
            ' Every AppLocale handler writes to this same .\th\apploc.bat, so a script still on
            ' disk from an earlier click is replaced.
            File.WriteAllText(".\th\apploc.bat", batString.ToString(), BatchEncoding())
            System.Threading.Thread.Sleep(1000)
            Dim procAppLoc As New Process()
            procAppLoc.StartInfo.FileName = ".\th\apploc.bat"
            procAppLoc.Start()
            ' This gives cmd time to read the script before the delete below.
            System.Threading.Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th128.exe not found")
        End If
    End Sub
#End Region

#Region "English"
    ''' <summary>
    ''' Starts th128e.exe directly from the th128 folder, with that folder as the working directory.
    ''' </summary>
    Private Sub mnuGFWEN_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWEN.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th128.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\th128e.exe") Then
            Dim procGFW As New Process()
            procGFW.StartInfo.FileName = GetDirectoryName(strFilePath) & "\th128e.exe"
            procGFW.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procGFW.Start()
        Else
            MsgBox("th128e.exe not found")
        End If
    End Sub
#End Region

#Region "vpatch config"
    ''' <summary>
    ''' Starts custom.exe from the th128 folder without AppLoc.
    ''' </summary>
    Private Sub mnuGFWcfg_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWcfg.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th128.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\custom.exe") Then
            Dim procGFW As New Process()
            procGFW.StartInfo.FileName = GetDirectoryName(strFilePath) & "\custom.exe"
            procGFW.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procGFW.Start()
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Runs custom.exe from the th128 folder through AppLoc, using the same batch sequence.
    ''' </summary>
    Private Sub mnuGFWcfgAL_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWcfgAL.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th128.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\custom.exe") Then
            Dim batString As New StringBuilder
            batString.AppendLine("@echo off")
            batString.AppendLine("cd /d """ & GetDirectoryName(strFilePath).Replace("%", "%%") & """")
            batString.AppendLine("%windir%\AppPatch\AppLoc.exe """ & GetDirectoryName(strFilePath).Replace("%", "%%") & "\custom.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", batString.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            Dim procAppLoc As New Process()
            procAppLoc.StartInfo.FileName = ".\th\apploc.bat"
            procAppLoc.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Opens th128's vpatch.ini through the shell association for .ini files.
    ''' </summary>
    Private Sub mnuGFWvpatch_Click(sender As System.Object, e As System.EventArgs) Handles mnuGFWvpatch.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th128.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\vpatch.ini") Then
            Process.Start(GetDirectoryName(strFilePath) & "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If
    End Sub
#End Region
#End Region

#Region "th143 specific"
#Region "Custom Folder"
    ''' <summary>
    ''' Opens the directory of the th143 shortcut's target in the shell.
    ''' </summary>
    Private Sub mnuISCCustom_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCCustom.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th143.lnk")
        Process.Start(GetDirectoryName(strFilePath))
    End Sub
#End Region

#Region "Replay"
    ''' <summary>
    ''' Checks and opens the replay subfolder of th143's per-user AppData folder, as the th128
    ''' replay handler does.
    ''' </summary>
    Private Sub mnuISCrpy_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCrpy.Click
        If Directory.Exists(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th143\replay") Then
            Process.Start(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th143\replay")
        Else
            MsgBox("AppData folder not found", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "AppData"
    ''' <summary>
    ''' Opens th143's per-user AppData folder, or reports that it is missing.
    ''' </summary>
    Private Sub mnuISCAppData_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCAppData.Click
        If Directory.Exists(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th143") Then
            Process.Start(GetFolderPath(SpecialFolder.ApplicationData) & "\ShanghaiAlice\th143")
        Else
            MsgBox("AppData folder not found", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "Japanese"
    ''' <summary>
    ''' Starts th143.exe directly, with its folder as the working directory.
    ''' </summary>
    Private Sub mnuISCJP_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCJP.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th143.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\th143.exe") Then
            Dim procISC As New Process()
            procISC.StartInfo.FileName = GetDirectoryName(strFilePath) & "\th143.exe"
            procISC.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procISC.Start()
        Else
            MsgBox("th143.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Starts th143.exe through AppLoc; the script, the pauses and the delete match the other
    ''' AppLocale handlers.
    ''' </summary>
    Private Sub mnuISCJPAL_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCJPAL.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th143.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\th143.exe") Then
            Dim batString As New StringBuilder
            batString.AppendLine("@echo off")
            batString.AppendLine("cd /d """ & GetDirectoryName(strFilePath).Replace("%", "%%") & """")
            batString.AppendLine("%windir%\AppPatch\AppLoc.exe """ & GetDirectoryName(strFilePath).Replace("%", "%%") & "\th143.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", batString.ToString(), BatchEncoding())
            System.Threading.Thread.Sleep(1000)
            Dim procAppLoc As New Process()
            procAppLoc.StartInfo.FileName = ".\th\apploc.bat"
            procAppLoc.Start()
            ' The pause lets cmd open the script before it is deleted on the next line.
            System.Threading.Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("th143.exe not found")
        End If
    End Sub
#End Region

#Region "English"
    ''' <summary>
    ''' Starts th143e.exe directly from the th143 folder.
    ''' </summary>
    Private Sub mnuISCEN_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCEN.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th143.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\th143e.exe") Then
            Dim procISC As New Process()
            procISC.StartInfo.FileName = GetDirectoryName(strFilePath) & "\th143e.exe"
            procISC.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procISC.Start()
        Else
            MsgBox("th143e.exe not found")
        End If
    End Sub
#End Region

#Region "vpatch config"
    ''' <summary>
    ''' Starts custom.exe from the th143 folder without AppLoc.
    ''' </summary>
    Private Sub mnuISCcfg_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCcfg.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th143.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\custom.exe") Then
            Dim procISC As New Process()
            procISC.StartInfo.FileName = GetDirectoryName(strFilePath) & "\custom.exe"
            procISC.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(strFilePath)
            procISC.Start()
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Runs th143's custom.exe through AppLoc by way of the shared batch file.
    ''' </summary>
    Private Sub mnuISCcfgAL_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCcfgAL.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th143.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\custom.exe") Then
            Dim batString As New StringBuilder
            batString.AppendLine("@echo off")
            batString.AppendLine("cd /d """ & GetDirectoryName(strFilePath).Replace("%", "%%") & """")
            batString.AppendLine("%windir%\AppPatch\AppLoc.exe """ & GetDirectoryName(strFilePath).Replace("%", "%%") & "\custom.exe"" /L0411")
            File.WriteAllText(".\th\apploc.bat", batString.ToString(), BatchEncoding())
            Thread.Sleep(1000)
            Dim procAppLoc As New Process()
            procAppLoc.StartInfo.FileName = ".\th\apploc.bat"
            procAppLoc.Start()
            Thread.Sleep(1000)
            File.Delete(".\th\apploc.bat")
        Else
            MsgBox("custom.exe not found")
        End If
    End Sub

    ''' <summary>
    ''' Opens th143's vpatch.ini through the shell association.
    ''' </summary>
    Private Sub mnuISCvpatch_Click(sender As System.Object, e As System.EventArgs) Handles mnuISCvpatch.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\th143.lnk")
        If File.Exists(GetDirectoryName(strFilePath) & "\vpatch.ini") Then
            Process.Start(GetDirectoryName(strFilePath) & "\vpatch.ini")
        Else
            MsgBox("vpatch.ini not found")
        End If
    End Sub
#End Region
#End Region

#Region "PC-98"
    ''' <summary>
    ''' Picks one of 24 games at random and runs its button handler. Rnd() returns a value in [0,1);
    ''' multiplied by 24 and rounded up it gives 1 to 24. For example, 0.5 gives 12 (ufo), and 0.01
    ''' gives 0.24, which rounds up to 1 (hrtp). The Double is converted to Integer on assignment.
    ''' </summary>
    Private Sub btnPC98_Click(sender As System.Object, e As System.EventArgs) Handles btnPC98.Click
        ' A draw of exactly 0 yields 0, which none of the branches below matches, so the click
        ' then does nothing.
        Dim randomNum As Integer = Math.Ceiling(Rnd() * 24)
        ' With every game unchecked there is nothing to pick, and drawing again would never end.
        If {My.Settings.hrtp, My.Settings.soew, My.Settings.podd, My.Settings.lls, My.Settings.ms, My.Settings.eosd,
            My.Settings.pcb, My.Settings._in, My.Settings.pofv, My.Settings.mof, My.Settings.sa, My.Settings.ufo,
            My.Settings.td, My.Settings.ddc, My.Settings.iamp, My.Settings.swr, My.Settings.soku, My.Settings.hm,
            My.Settings.stb, My.Settings.ds, My.Settings.gfw, My.Settings.isc, My.Settings.ulil, My.Settings.lolk
            }.All(Function(state) state = CheckState.Unchecked) Then Exit Sub
        ' Each number n maps to the nth setting in the list above. A game counts as enabled when
        ' its setting is anything but Unchecked, so Indeterminate also enables it. On an unchecked
        ' pick the method calls itself for a fresh draw, adding one stack frame per miss. With k
        ' games enabled it takes about 24/k draws on average, or 24 when only one is enabled.
        If randomNum = 1 Then
            If My.Settings.hrtp <> CheckState.Unchecked Then
                btnHRtP_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 2 Then
            If My.Settings.soew <> CheckState.Unchecked Then
                btnSoEW_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 3 Then
            If My.Settings.podd <> CheckState.Unchecked Then
                btnPoDD_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 4 Then
            If My.Settings.lls <> CheckState.Unchecked Then
                btnLLS_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 5 Then
            If My.Settings.ms <> CheckState.Unchecked Then
                btnMS_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 6 Then
            If My.Settings.eosd <> CheckState.Unchecked Then
                btnEoSD_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 7 Then
            If My.Settings.pcb <> CheckState.Unchecked Then
                btnPCB_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 8 Then
            If My.Settings._in <> CheckState.Unchecked Then
                btnIN_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 9 Then
            If My.Settings.pofv <> CheckState.Unchecked Then
                btnPoFV_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 10 Then
            If My.Settings.mof <> CheckState.Unchecked Then
                btnMoF_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 11 Then
            If My.Settings.sa <> CheckState.Unchecked Then
                btnSA_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 12 Then
            If My.Settings.ufo <> CheckState.Unchecked Then
                btnUFO_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 13 Then
            If My.Settings.td <> CheckState.Unchecked Then
                btnTD_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 14 Then
            If My.Settings.ddc <> CheckState.Unchecked Then
                btnDDC_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 15 Then
            If My.Settings.iamp <> CheckState.Unchecked Then
                btnIaMP_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 16 Then
            If My.Settings.swr <> CheckState.Unchecked Then
                btnSWR_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 17 Then
            ' This is the one branch whose setting and handler names differ: the soku setting
            ' starts btnUNL_Click.
            If My.Settings.soku <> CheckState.Unchecked Then
                btnUNL_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 18 Then
            If My.Settings.hm <> CheckState.Unchecked Then
                btnHM_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 19 Then
            If My.Settings.stb <> CheckState.Unchecked Then
                btnStB_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 20 Then
            If My.Settings.ds <> CheckState.Unchecked Then
                btnDS_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 21 Then
            If My.Settings.gfw <> CheckState.Unchecked Then
                btnGFW_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 22 Then
            If My.Settings.isc <> CheckState.Unchecked Then
                btnISC_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 23 Then
            If My.Settings.ulil <> CheckState.Unchecked Then
                btnULIL_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If

        ElseIf randomNum = 24 Then
            ' The top of the range: Rnd() stays below 1, so Ceiling can return 24 but never 25.
            If My.Settings.lolk <> CheckState.Unchecked Then
                btnLoLK_Click(Nothing, Nothing)
            Else
                btnPC98_Click(Nothing, Nothing)
            End If
        End If
    End Sub
#End Region

#Region "OpenFolderToolStripMenuItem"
    ''' <summary>
    ''' Opens the directory of the pc98.lnk shortcut's target in the shell.
    ''' </summary>
    Private Sub OpenFolderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click
        Dim strFilePath As String
        strFilePath = GetTargetPath(".\th\pc98.lnk")
        Process.Start(GetDirectoryName(strFilePath))
    End Sub
#End Region

#Region "TreeView1_NodeMouseClick"
    ''' <summary>
    ''' Fills ListView1 from the directory stored in the clicked node's Tag. The Tag must hold a
    ''' DirectoryInfo, or the CType throws. Both image sizes point to ImageList2, so the file icons
    ''' added below under their path keys appear in every view.
    ''' </summary>
    Public Sub treeView1_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        ListView1.LargeImageList = ImageList2
        ListView1.SmallImageList = ImageList2

        Dim selectedNode As TreeNode = e.Node
        ' The list is cleared first, so each click shows only the clicked folder's contents.
        ListView1.Items.Clear()
        Dim dirInfo As DirectoryInfo = CType(selectedNode.Tag, DirectoryInfo)
        Dim lvItem As ListViewItem = Nothing

        ' Each subdirectory gets an item with image index 0, with its last-access date and full
        ' path as sub items.
        For Each subDir As DirectoryInfo In dirInfo.GetDirectories()
            lvItem = New ListViewItem(subDir.Name, 0)

            Dim dirSubItems As ListViewItem.ListViewSubItem() = New System.Windows.Forms.ListViewItem.ListViewSubItem(1) {New ListViewItem.ListViewSubItem(lvItem, subDir.LastAccessTime.ToShortDateString()), New ListViewItem.ListViewSubItem(lvItem, subDir.FullName)}
            lvItem.SubItems.AddRange(dirSubItems)
            ' The node's key is reassigned on each pass, so it ends with the key for the last
            ' subdirectory. A folder with no subdirectories keeps its key.
            selectedNode.ImageKey = CacheShellIcon(subDir.FullName)
            selectedNode.SelectedImageKey = selectedNode.ImageKey
        Next

        ' Each file becomes an item named without its extension. Its image key is the file's full
        ' path, which matches the key the icon is stored under in both image lists below.
        For Each fi As FileInfo In dirInfo.GetFiles()
            lvItem = New ListViewItem(GetFileNameWithoutExtension(fi.Name), fi.FullName)

            Dim fileIcon As System.Drawing.Icon
            ' A shortcut whose game was moved shows the shortcut's own icon, so the rest is listed.
            fileIcon = GetTargetIcon(fi.FullName)
            ' The sub items after the name are the last-access date, the GetTargetPath result for
            ' the file, and the file's own full path.
            Dim fileSubItems As ListViewItem.ListViewSubItem() = New System.Windows.Forms.ListViewItem.ListViewSubItem(2) {New ListViewItem.ListViewSubItem(lvItem, fi.LastAccessTime.ToShortDateString()), New ListViewItem.ListViewSubItem(lvItem, GetTargetPath(fi.FullName)), New ListViewItem.ListViewSubItem(lvItem, fi.FullName)}
            ' The icon is added to both lists under the same key, so it is found whether the view
            ' draws large or small images. Clicking the node again adds the icons again under the
            ' same keys.
            ImageList1.Images.Add(fi.FullName, fileIcon)
            ImageList2.Images.Add(fi.FullName, fileIcon)
            lvItem.SubItems.AddRange(fileSubItems)
            ' The Tag is overwritten for each file, so after the loop it holds the last listed
            ' file's path. When there are no files, it keeps its earlier value.
            ListView1.Tag = fi.FullName
            ListView1.Items.Add(lvItem)
        Next

        ' set view to what was saved respectively on exit
        ListView1.View = My.Settings.view
        ' set sort to what was saved respectively on exit
        ListView1.Sorting = My.Settings.sort
        ' Columns are resized only in these two views. The columns are sized to their headers
        ' first and ColumnHeader2 is set to zero afterwards, because resizing after that would
        ' give the column a width again.
        If My.Settings.view = View.Details Or My.Settings.view = View.List Then
            ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            ColumnHeader2.Width = 0
        End If
    End Sub
#End Region
End Class
End Namespace
