' Menu click handlers on the launcher form that start the games (th11 to th15) and their helper
' programs, or open their folders. Handlers tied to an install folder pass a shortcut under .\th\
' to GetTargetPath and use only the directory part of the result. They check that the wanted file
' exists before starting it. Replay and data folders for th13, th14 and th15 are built from the
' user's roaming ApplicationData folder instead. The AppLoc variants write .\th\apploc.bat, run it
' and delete it, all on the UI thread, so that scratch file is used by one click at a time.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Security.Cryptography

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form


    '===================================================================
    '                        MENU TO LAUNCHER
    '===================================================================


    '=============
    '    SA MENU
    '=============

#Region "SA Menu"

    ''' <summary>
    ''' Replays for this game live in the install folder next to the shortcut's target, not under
    ''' AppData as for th13 and later. A missing folder is reported with a message.
    ''' </summary>
    Private Sub mnuSArpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSArpy.Click

        ' Only Path.GetDirectoryName of this value is used below. For a result such as
        ' D:\Games\th11\th11.exe, the folder tested is D:\Games\th11\replay\, with the trailing
        ' separator kept.
        Dim the_file As String = GetTargetPath(".\th\th11.lnk")

        If Directory.Exists(Path.GetDirectoryName(the_file) & "\replay\") Then
            ' The path is rebuilt from the same expression as in the test, so the test and the
            ' open always name one folder. Edit both together.
            System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file) & "\replay\")
        Else
            ' Information only. Nothing is created, so the next click runs the same test again.
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Starts th11.exe directly from the folder found via th11.lnk. The existence test comes first
    ''' because Process.Start raises an exception for a missing file. The message box is the only
    ''' feedback the user gets.
    ''' </summary>
    Private Sub mnuSAJP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSAJP.Click


        Dim the_file As String = GetTargetPath(".\th\th11.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th11.exe")) Then

            MsgBox("th11.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th11.exe"
            ' The working directory is set to the game folder, so relative paths opened by the
            ' started program resolve there and not in the launcher's own folder.
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            ' Start returns once the process is created. The handler neither waits for the game
            ' nor watches for its exit.
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' Runs th11.exe through AppLoc.exe with the fixed /L0411 switch, by way of a two-command batch
    ''' script. Only th11.exe is checked. Whether AppLoc.exe exists under %windir%\AppPatch is not
    ''' tested, and the script is started either way.
    ''' </summary>
    Private Sub mnuSAJPAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSAJPAL.Click


        Dim the_file As String = GetTargetPath(".\th\th11.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th11.exe")) Then

            MsgBox("th11.exe not found")

        Else

            Dim mysb As New StringBuilder()
            ' @echo off stops cmd from printing each command before it runs it.
            mysb.AppendLine("@echo off")
            ' The game starts in its own folder, on its own drive, and AppLoc.exe is named with the
            ' Windows folder on the next line.
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            ' Both paths are quoted so that a folder with spaces stays one argument. Each percent
            ' sign is doubled because cmd expands %name% in batch files: a folder D:\Games\100% is
            ' written as D:\Games\100%% and read back by cmd as 100%. Only %windir% is left
            ' single, so cmd replaces it with the Windows folder.
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\th11.exe"" /L0411")

            ' The script goes to a fixed relative path, resolved against the launcher's current
            ' directory, and is overwritten by each of the nine AppLoc handlers. The encoding
            ' returned by BatchEncoding decides how non-ASCII folder names reach cmd.
            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            ' This blocks the UI thread for one second. With the pause after Start, each AppLoc
            ' click freezes the form for about two seconds.
            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            ' No WorkingDirectory is set for the script, so cmd starts in the launcher's current
            ' directory. The cd /d line is what moves it to the game folder.
            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            ' cmd reads a batch file while it runs it, so the file must stay on disk until both
            ' commands have been read. This pause is the only wait before deletion, because the
            ' handler never waits on myProcess.
            System.Threading.Thread.Sleep(1000)

            ' Removes the script, so .\th\apploc.bat exists on disk only for the span of a single
            ' click.
            File.Delete(".\th\apploc.bat")


        End If


    End Sub


    ''' <summary>
    ''' Same check-then-start pattern as the th11.exe handler, but th11e.exe is tested on its own.
    ''' Either executable can be missing without affecting the other menu item.
    ''' </summary>
    Private Sub mnuSAEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSAEN.Click


        Dim the_file As String = GetTargetPath(".\th\th11.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th11e.exe")) Then

            MsgBox("th11e.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th11e.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' custom.exe is looked up in the th11 install folder. Each game's menu has its own copy of
    ''' this handler keyed to its own shortcut, so the same file name resolves to a different
    ''' program per game folder.
    ''' </summary>
    Private Sub mnuSAcfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSAcfg.Click


        Dim the_file As String = GetTargetPath(".\th\th11.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\custom.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' Same batch-script route as the AppLoc start of th11.exe, with custom.exe as the target. The
    ''' script text differs only in that file name.
    ''' </summary>
    Private Sub mnuSAcfgAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSAcfgAL.Click


        Dim the_file As String = GetTargetPath(".\th\th11.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim mysb As New StringBuilder()
            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\custom.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If


    End Sub


    ''' <summary>
    ''' vpatch.ini is handed to Process.Start without a verb, so the program that opens it is
    ''' whatever is tied to .ini files. The launcher itself neither reads nor parses the file.
    ''' </summary>
    Private Sub mnuSAvpatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSAvpatch.Click


        Dim the_file As String = GetTargetPath(".\th\th11.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\vpatch.ini")) Then

            MsgBox("vpatch.ini not found")

        Else

            System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file) & "\vpatch.ini")

        End If


    End Sub


    ''' <summary>
    ''' Starts th11boss.exe from the same folder, with that folder as the working directory. A
    ''' missing file only gets a message.
    ''' </summary>
    Private Sub mnuSABR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSABR.Click

        Dim the_file As String = GetTargetPath(".\th\th11.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th11boss.exe")) Then

            MsgBox("th11boss.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th11boss.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If

    End Sub

#End Region


    '=============
    '   UFO MENU
    '=============

#Region "UFO Menu"

    ''' <summary>
    ''' Opens the folder of the th12 shortcut's resolved target. There is no existence test here, so
    ''' whatever directory string comes back is passed to Process.Start unchanged.
    ''' </summary>
    Private Sub mnuUFOCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOCustom.Click

        Dim the_file As String = GetTargetPath(".\th\th12.lnk")

        System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file))

    End Sub

    ''' <summary>
    ''' th12 keeps replays in the install folder, as th11 does, so the path comes from the shortcut
    ''' and not from ApplicationData.
    ''' </summary>
    Private Sub mnuUFOrpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOrpy.Click

        Dim the_file As String = GetTargetPath(".\th\th12.lnk")

        If Directory.Exists(Path.GetDirectoryName(the_file) & "\replay\") Then
            System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file) & "\replay\")
        Else
            MsgBox("Replay folder not found", MsgBoxStyle.Information)
        End If

    End Sub


    ''' <summary>
    ''' Direct start of th12.exe. The working directory is the install folder so the game's relative
    ''' file access lands there.
    ''' </summary>
    Private Sub mnuUFOJP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOJP.Click

        Dim the_file As String = GetTargetPath(".\th\th12.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th12.exe")) Then

            MsgBox("th12.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th12.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If

    End Sub


    ''' <summary>
    ''' AppLoc route for th12.exe. It writes the same scratch file as every other AppLoc handler, so
    ''' a change to that file's name or location must be made in all of them.
    ''' </summary>
    Private Sub mnuUFOJPAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOJPAL.Click


        Dim the_file As String = GetTargetPath(".\th\th12.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th12.exe")) Then

            MsgBox("th12.exe not found")

        Else

            Dim mysb As New StringBuilder()
            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\th12.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If


    End Sub

    ''' <summary>
    ''' th12e.exe is tested and started separately from th12.exe. Both are expected directly in the
    ''' shortcut target's folder, not in a subfolder.
    ''' </summary>
    Private Sub mnuUFOEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOEN.Click


        Dim the_file As String = GetTargetPath(".\th\th12.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th12e.exe")) Then

            MsgBox("th12e.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th12e.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' Starts custom.exe from the th12 folder. The working directory matters here just as for the
    ''' game executables.
    ''' </summary>
    Private Sub mnuUFOcfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOcfg.Click


        Dim the_file As String = GetTargetPath(".\th\th12.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\custom.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' custom.exe through AppLoc for th12. The script changes into the game folder before calling
    ''' AppLoc, so the started program sees that folder as its current directory.
    ''' </summary>
    Private Sub mnuUFOcfgAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOcfgAL.Click


        Dim the_file As String = GetTargetPath(".\th\th12.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim mysb As New StringBuilder()
            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\custom.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If


    End Sub


    ''' <summary>
    ''' Opens th12's vpatch.ini only if it is present. The file name is fixed and checked in the
    ''' install folder only.
    ''' </summary>
    Private Sub mnuUFOvpatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOvpatch.Click


        Dim the_file As String = GetTargetPath(".\th\th12.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\vpatch.ini")) Then

            MsgBox("vpatch.ini not found")

        Else

            System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file) & "\vpatch.ini")

        End If


    End Sub

    ''' <summary>
    ''' Starts th12boss.exe. The check and the start build the path the same way, from the directory
    ''' of the th12 shortcut target.
    ''' </summary>
    Private Sub mnuUFOBR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUFOBR.Click

        Dim the_file As String = GetTargetPath(".\th\th12.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th12boss.exe")) Then

            MsgBox("th12boss.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th12boss.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If

    End Sub

#End Region


    '=============
    '    TD MENU
    '=============

#Region "TD Menu"

    ''' <summary>
    ''' Opens the th13 install folder. Replays for this game are reached through ApplicationData
    ''' instead, so this item and the AppData item lead to different places.
    ''' </summary>
    Private Sub mnuTDCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDCustom.Click

        Dim the_file As String = GetTargetPath(".\th\th13.lnk")

        System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file))

    End Sub


    ''' <summary>
    ''' From th13 on, replays are under AppData\ShanghaiAlice\&lt;game&gt;\replay rather than the
    ''' install folder. The replay subfolder itself is checked, as it appears only with the first
    ''' saved replay.
    ''' </summary>
    Private Sub mnuTDrpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDrpy.Click


        ' The same path expression is built twice, once for the test and once for the start.
        ' Editing one without the other would open a folder that was never checked.
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th13\replay") Then

            System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th13\replay")

        Else

            MsgBox("AppData folder not found", MsgBoxStyle.Information)

        End If

    End Sub


    ''' <summary>
    ''' Direct start of th13.exe. Unlike replays, the executable is still found through the
    ''' shortcut.
    ''' </summary>
    Private Sub mnuTDJP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDJP.Click


        Dim the_file As String = GetTargetPath(".\th\th13.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th13.exe")) Then

            MsgBox("th13.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th13.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' AppLoc route for th13.exe, following the same write, pause, start, pause, delete sequence.
    ''' Dropping the second pause could delete the script before cmd has read it.
    ''' </summary>
    Private Sub mnuTDJPAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDJPAL.Click


        Dim the_file As String = GetTargetPath(".\th\th13.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th13.exe")) Then

            MsgBox("th13.exe not found")

        Else

            Dim mysb As New StringBuilder()
            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\th13.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If


    End Sub

    ''' <summary>
    ''' th13e.exe is checked on its own. A missing file shows a message naming that executable.
    ''' </summary>
    Private Sub mnuTDEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDEN.Click


        Dim the_file As String = GetTargetPath(".\th\th13.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th13e.exe")) Then

            MsgBox("th13e.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th13e.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' custom.exe from the th13 install folder, started with that folder as its working directory.
    ''' </summary>
    Private Sub mnuTDcfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDcfg.Click


        Dim the_file As String = GetTargetPath(".\th\th13.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\custom.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If


    End Sub


    ''' <summary>
    ''' custom.exe through AppLoc for th13. The doubled percent signs in the folder path keep a
    ''' literal % intact in the generated script.
    ''' </summary>
    Private Sub mnuTDcfgAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDcfgAL.Click


        Dim the_file As String = GetTargetPath(".\th\th13.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim mysb As New StringBuilder()
            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\custom.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If


    End Sub


    ''' <summary>
    ''' vpatch.ini for th13 stays in the install folder even though replays moved to
    ''' ApplicationData.
    ''' </summary>
    Private Sub mnuTDvpatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDvpatch.Click


        Dim the_file As String = GetTargetPath(".\th\th13.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\vpatch.ini")) Then

            MsgBox("vpatch.ini not found")

        Else

            System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file) & "\vpatch.ini")

        End If


    End Sub


    Private Sub mnuTDAppData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTDAppData.Click


        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th13") Then

            System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th13")

        Else

            MsgBox("AppData folder not found", MsgBoxStyle.Information)

        End If

    End Sub

#End Region


    '=============
    '   DDC MENU
    '=============

#Region "DDC Menu"

    ''' <summary>
    ''' Opens the th14 install folder through the shortcut, with no existence check.
    ''' </summary>
    Private Sub mnuDDCCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCCustom.Click
        Dim the_file As String = GetTargetPath(".\th\th14.lnk")

        System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file))
    End Sub

    ''' <summary>
    ''' Same AppData layout as th13. The existence check covers the replay subfolder.
    ''' </summary>
    Private Sub mnuDDCrpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCrpy.Click

        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th14\replay") Then

            System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th14\replay")

        Else

            MsgBox("AppData folder not found", MsgBoxStyle.Information)

        End If

    End Sub

    ''' <summary>
    ''' Same folder-level test as the th13 AppData item. Only the game folder name th14 differs.
    ''' </summary>
    Private Sub mnuDDCAppData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCAppData.Click

        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th14") Then

            System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th14")

        Else

            MsgBox("AppData folder not found", MsgBoxStyle.Information)

        End If

    End Sub

    ''' <summary>
    ''' Direct start of th14.exe, tested and started from the shortcut target's directory.
    ''' </summary>
    Private Sub mnuDDCJP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCJP.Click

        Dim the_file As String = GetTargetPath(".\th\th14.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th14.exe")) Then

            MsgBox("th14.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th14.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If

    End Sub

    Private Sub mnuDDCJPAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCJPAL.Click

        Dim the_file As String = GetTargetPath(".\th\th14.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th14.exe")) Then

            MsgBox("th14.exe not found")

        Else

            Dim mysb As New StringBuilder()
            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\th14.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If

    End Sub

    ''' <summary>
    ''' th14e.exe is started with the install folder as its working directory, as th14.exe is.
    ''' </summary>
    Private Sub mnuDDCEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCEN.Click
        Dim the_file As String = GetTargetPath(".\th\th14.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th14e.exe")) Then

            MsgBox("th14e.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th14e.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If
    End Sub

    ''' <summary>
    ''' custom.exe for th14 is started directly, with the existence test guarding Process.Start.
    ''' </summary>
    Private Sub mnuDDCcfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCcfg.Click
        Dim the_file As String = GetTargetPath(".\th\th14.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\custom.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If
    End Sub

    ''' <summary>
    ''' custom.exe through AppLoc for th14. The script is written, run after one second, and removed
    ''' after one more.
    ''' </summary>
    Private Sub mnuDDCcfgAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCcfgAL.Click
        Dim the_file As String = GetTargetPath(".\th\th14.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\custom.exe")) Then

            MsgBox("custom.exe not found")

        Else

            Dim mysb As New StringBuilder()
            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\custom.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If
    End Sub

    ''' <summary>
    ''' Opens th14's vpatch.ini with the program tied to .ini files, after confirming it exists.
    ''' </summary>
    Private Sub mnuDDCvpatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDDCvpatch.Click
        Dim the_file As String = GetTargetPath(".\th\th14.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\vpatch.ini")) Then

            MsgBox("vpatch.ini not found")

        Else

            System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file) & "\vpatch.ini")

        End If
    End Sub

#End Region

    '=============
    '   LoLK MENU
    '=============

#Region "LoLK Menu"

    ''' <summary>
    ''' Opens the th15 install folder through th15.lnk. The ApplicationData folders for this game
    ''' are handled by the two items below.
    ''' </summary>
    Private Sub mnuLoLKCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoLKCustom.Click

        Dim the_file As String = GetTargetPath(".\th\th15.lnk")

        System.Diagnostics.Process.Start(Path.GetDirectoryName(the_file))

    End Sub


    ''' <summary>
    ''' Two AppData folder names are tried in a fixed order, th15 first and then th15tr. Only the
    ''' first replay folder found is opened, so if both exist th15tr is never reached from this menu.
    ''' </summary>
    Private Sub mnuLoLKrpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoLKrpy.Click


        ' Reused for both probes. The second test runs only when the first one fails.
        Dim folderExists As Boolean

        folderExists = Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15\replay")

        If folderExists Then

            System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15\replay")

        Else

            folderExists = Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15tr\replay")

            If folderExists Then

                System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15tr\replay")

            Else

                MsgBox("Replay folder not found", MsgBoxStyle.Information)

            End If

        End If

    End Sub


    ''' <summary>
    ''' Same th15-then-th15tr order, tested on the folders themselves. The result can differ from
    ''' the replay item. If ...\ShanghaiAlice\th15 exists without a replay subfolder and
    ''' th15tr\replay exists, the replay item opens th15tr\replay, while this item opens th15.
    ''' </summary>
    Private Sub mnuLoLKAppData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoLKAppData.Click

        Dim folderExists As Boolean

        folderExists = Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15")

        If folderExists Then

            System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15")

        Else

            folderExists = Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15tr")

            If folderExists Then

                System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ShanghaiAlice\th15tr")

            Else

                MsgBox("AppData folder not found", MsgBoxStyle.Information)

            End If

        End If


    End Sub


    ''' <summary>
    ''' Direct start of th15.exe from the shortcut target's folder, with that folder as the working
    ''' directory.
    ''' </summary>
    Private Sub mnuLoLKJP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoLKJP.Click

        Dim the_file As String = GetTargetPath(".\th\th15.lnk")

        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th15.exe")) Then

            MsgBox("th15.exe not found")

        Else

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = Path.GetDirectoryName(the_file) & "\th15.exe"
            myProcess.StartInfo.WorkingDirectory = Path.GetDirectoryName(the_file)
            myProcess.Start()

        End If

    End Sub


    ''' <summary>
    ''' AppLoc route for th15.exe. It shares .\th\apploc.bat and the two one-second pauses with
    ''' every other AppLoc handler in the file.
    ''' </summary>
    Private Sub mnuLoLKJPAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoLKJPAL.Click

        Dim the_file As String = GetTargetPath(".\th\th15.lnk")


        If (Not File.Exists(Path.GetDirectoryName(the_file) & "\th15.exe")) Then

            MsgBox("th15.exe not found")

        Else

            Dim mysb As New StringBuilder()

            mysb.AppendLine("@echo off")
            mysb.AppendLine("cd /d """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") + """")
            mysb.AppendLine("%windir%\AppPatch\AppLoc.exe """ + Replace(Path.GetDirectoryName(the_file), "%", "%%") & "\th15.exe"" /L0411")

            File.WriteAllText(".\th\apploc.bat", mysb.ToString(), BatchEncoding())

            System.Threading.Thread.Sleep(1000)

            Dim myProcess As New Process

            myProcess.StartInfo.FileName = ".\th\apploc.bat"
            myProcess.Start()

            System.Threading.Thread.Sleep(1000)

            File.Delete(".\th\apploc.bat")


        End If

    End Sub


#End Region 'menu launch




End Class
End Namespace
