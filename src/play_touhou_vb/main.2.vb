' Supplies helpers and button handlers for a game launcher form. Icons come from CacheShellIcon,
' which keys an ImageList by folder or extension and fills it from GetShellSmallIcon. Shortcut
' targets and their icons are read through the Windows Script Host shell. Three functions each
' download the same version page and cut one piece of text out of it, returning an empty string on
' any failure. Each game button launches a shortcut stored as .\th\thNN.lnk relative to the
' current directory; for the later games a missing shortcut can be created from a file dialog,
' after which the handler calls itself to launch it.
Imports System.IO
Imports System.Net
Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns the ImageList key for the path and makes sure both it and its "-open" variant are
    ''' loaded. Because files are keyed by extension, the first file seen for an extension supplies
    ''' the icon for every later file with that extension, e.g. two different .exe files both show
    ''' the first one's icon.
    ''' </summary>
    Public Function CacheShellIcon(ByVal argPath As String) As String
        ' This function checks that an icon in the target path is present in
        ' our shell icon cache before returning. 
        ' Folders are cached under "folder", files under their extension.
        Dim strKey As String = Nothing
        ' Checked before File.Exists, so a directory always gets the shared "folder" key.
        If Directory.Exists(argPath) Then
            strKey = "folder"
        ElseIf File.Exists(argPath) Then
            ' The key keeps the leading dot, e.g. ".txt"; a file with no extension gets an empty
            ' key shared by all such files.
            strKey = System.IO.Path.GetExtension(argPath)
        End If

        ' Both images are added together, so checking only the plain key is taken to mean the
        ' "-open" image is present too.
        If Not ImageList1.Images.ContainsKey(strKey) Then
            ' Get both the normal and open icons
            ImageList1.Images.Add(strKey, GetShellIconAsImage(argPath))
            ' For a file both images are the same associated icon, since GetShellSmallIcon ignores
            ' the open flag for files.
            ImageList1.Images.Add(strKey & "-open", GetShellOpenIconAsImage(argPath))
        End If

        Return strKey
    End Function
    ''' <summary>
    ''' The small icon shown for a path: a file's associated icon, or a folder, drawn closed or open.
    ''' </summary>
    Public Function GetShellIconAsImage(ByVal argPath As String) As Image
        Return GetShellSmallIcon(argPath, False)
    End Function
    Public Function GetShellOpenIconAsImage(ByVal argPath As String) As Image
        Return GetShellSmallIcon(argPath, True)
    End Function
    ''' <summary>
    ''' Anything that is not an existing file, including a missing path, is drawn as a folder on a
    ''' blank 16x16 bitmap.
    ''' </summary>
    Private Function GetShellSmallIcon(ByVal argPath As String, ByVal open As Boolean) As Image
        ' The associated icon is scaled into a new 16x16 bitmap whatever its native size.
        If File.Exists(argPath) Then Return New Bitmap(Icon.ExtractAssociatedIcon(argPath).ToBitmap, 16, 16)
        Dim img As New Bitmap(16, 16)
        Using g As Graphics = Graphics.FromImage(img)
            ' The tab covers x 1 to 6, y 2 to 4, and the body covers x 1 to 14, y 4 to 13; the
            ' body is drawn second, so it covers the tab's bottom row.
            g.FillRectangle(Brushes.DarkGoldenrod, 1, 2, 6, 3)
            g.FillRectangle(Brushes.Goldenrod, 1, 4, 14, 10)
            ' The open folder shows its front lifted away from the back.
            If open Then g.FillPolygon(Brushes.Khaki, New Point() {New Point(4, 7), New Point(15, 7), New Point(13, 14), New Point(1, 14)})
        End Using
        Return img
    End Function
    ''' <summary>
    ''' Looks up the program registered to open an extension in HKEY_CLASSES_ROOT: the extension
    ''' key's default value names a file type, whose shell\open\command default value holds the
    ''' command line. A missing key makes OpenSubKey return Nothing, and the next call on it lands
    ''' in the Catch, giving an empty string.
    ''' </summary>
    Public Function GetAssociatedProgram(ByVal FileExtension As String) As String
        Dim regKeyAppRoot As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot
        Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot
        Try
            ' Accepts "txt" or ".txt"; Substring throws on an empty string, which the Catch turns
            ' into "".
            If FileExtension.Substring(0, 1) <> "." Then FileExtension = "." & FileExtension
            regKeyAppRoot = regKeyAppRoot.OpenSubKey(FileExtension.Trim)
            Dim value As String = regKeyAppRoot.GetValue("").ToString()
            regKey = regKey.OpenSubKey(value & "\shell\open\command")
            ' Splitting on double quotes separates a quoted program path: the command
            ' "C:\Apps\edit.exe" "%1" splits into "", C:\Apps\edit.exe, a space, %1 and "", so
            ' element 0 is blank and element 1 is returned. An unquoted command C:\Apps\edit.exe
            ' %1 stays one element and comes back with a trailing space left in.
            Dim openCmd() As String = Split(regKey.GetValue(Nothing).ToString(), """")
            If openCmd(0).Trim.Length > 0 Then
                Return openCmd(0).Replace("%1", "")
            Else
                Return openCmd(1).Replace("%1", "")
            End If
        Catch
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Reads a shortcut's target through the late-bound WScript.Shell object and returns it as an
    ''' Object holding the target string.
    ''' </summary>
    Public Function GetTargetPath(ByVal FileName As String) As Object
        'Use Windows Script Host Shell Object
        Dim Shell As Object = CreateObject("WScript.Shell")
        'Create Shortcut Object and Populate Shortcut Properties
        Dim Shortcut As Object = Shell.CreateShortcut(FileName)
        'Grab Target Path of Shortcut
        Dim TargetPath As Object = Shortcut.TargetPath
        'Save Shortcut, only when its file is there: reading a missing shortcut must not create it
        If File.Exists(FileName) Then Shortcut.Save()
        Return TargetPath
    End Function
    ''' <summary>
    ''' The icon of a shortcut's target, or the shortcut's own icon when the target was moved or
    ''' deleted, since ExtractAssociatedIcon throws for a missing file.
    ''' </summary>
    Public Function GetTargetIcon(ByVal FileName As String) As System.Drawing.Icon
        ' The Object result is converted to String by late binding.
        Dim target As String = GetTargetPath(FileName)
        If File.Exists(target) Then Return System.Drawing.Icon.ExtractAssociatedIcon(target)
        Return System.Drawing.Icon.ExtractAssociatedIcon(FileName)
    End Function
    ''' <summary>
    ''' The OEM code page, the one the command interpreter reads .\th\apploc.bat in, so that a game
    ''' folder with letters outside ASCII reaches AppLoc as it is.
    ''' </summary>
    Private Function BatchEncoding() As System.Text.Encoding
        Return System.Text.Encoding.GetEncoding(System.Globalization.CultureInfo.CurrentCulture.TextInfo.OEMCodePage)
    End Function
    ''' <summary>
    ''' Downloads the version page and returns the text between the first "&lt;title&gt;" and the
    ''' first "&lt;/title&gt;" after it, e.g. "&lt;title&gt;1.2&lt;/title&gt;" gives "1.2". A
    ''' network error, a timeout or a page without both tags gives an empty string.
    ''' </summary>
    Private Function GetTitle() As String
        Dim title As Uri = New Uri("http://www.launcher-updates.example/thver.html")
        Dim ts As String = ""
        Dim ns As String = ""
        Dim os As String = ""
        Dim delimiter1 As String() = New String() {"<title>"}
        Dim delimiter2 As String() = New String() {"</title>"}
        Try
            If title.Scheme = Uri.UriSchemeHttp Then
                Dim request As HttpWebRequest = WebRequest.Create(title)
                request.Method = "GET"
                ' Timeout is in milliseconds, so a stalled server can hold the caller for up to a
                ' minute.
                request.Timeout = 60000
                Dim response As HttpWebResponse = request.GetResponse()
                Dim reader As StreamReader = New StreamReader(response.GetResponseStream)
                ' The whole body is read into one string before any parsing.
                ts = reader.ReadToEnd()
                response.Close()
            Else
                ts = ""
            End If
            If Not ts = "" Then
                ' Both tags are required before splitting, so listWords(1) exists whenever this
                ' branch runs.
                If InStr(ts, "<title>") > 0 And InStr(ts, "</title>") > 0 Then
                    Dim listWords As Array = ts.Split(delimiter1, StringSplitOptions.None)
                    ns = listWords(1)
                    listWords = ns.Split(delimiter2, StringSplitOptions.None)
                    os = listWords(0)
                End If
            End If
        Catch ex As Exception
            os = ""
        End Try
        Return os
    End Function
    ''' <summary>
    ''' Fetches the same page again and returns the text after the first "Latest version: " up to
    ''' the next "&lt;/div&gt;", e.g. "Latest version: 1.5&lt;/div&gt;" gives "1.5".
    ''' </summary>
    Private Function GetBody() As String
        Dim title As Uri = New Uri("http://www.launcher-updates.example/thver.html")
        Dim ts As String = ""
        Dim ns As String = ""
        Dim os As String = ""
        Dim delimiter1 As String() = New String() {"Latest version: "}
        Dim delimiter2 As String() = New String() {"</div>"}
        Try
            If title.Scheme = Uri.UriSchemeHttp Then
                Dim request As HttpWebRequest = WebRequest.Create(title)
                request.Method = "GET"
                request.Timeout = 60000
                Dim response As HttpWebResponse = request.GetResponse()
                Dim reader As StreamReader = New StreamReader(response.GetResponseStream)
                ts = reader.ReadToEnd()
                response.Close()
            Else
                ts = ""
            End If
            If Not ts = "" Then
                ' This guard tests the title tags, not the version marker; if the page has a title
                ' but no "Latest version: ", the split yields one element, listWords(1) throws,
                ' and the Catch returns an empty string.
                If InStr(ts, "<title>") > 0 And InStr(ts, "</title>") > 0 Then
                    Dim listWords As Array = ts.Split(delimiter1, StringSplitOptions.None)
                    ns = listWords(1)
                    listWords = ns.Split(delimiter2, StringSplitOptions.None)
                    os = listWords(0)
                End If
            End If
        Catch ex As Exception
            os = ""
        End Try
        Return os
    End Function
    ''' <summary>
    ''' Same download and cut as GetBody, but between "&lt;div id='count'&gt;" and the next
    ''' "&lt;/div&gt;"; the marker must match exactly, single quotes included. Each of these three
    ''' functions makes its own request, so reading all three costs three downloads of the page.
    ''' </summary>
    Private Function GetUserCount() As String
        Dim title As Uri = New Uri("http://www.launcher-updates.example/thver.html")
        Dim ts As String = ""
        Dim ns As String = ""
        Dim os As String = ""
        Dim delimiter1 As String() = New String() {"<div id='count'>"}
        Dim delimiter2 As String() = New String() {"</div>"}
        Try
            If title.Scheme = Uri.UriSchemeHttp Then
                Dim request As HttpWebRequest = WebRequest.Create(title)
                request.Method = "GET"
                request.Timeout = 60000
                Dim response As HttpWebResponse = request.GetResponse()
                Dim reader As StreamReader = New StreamReader(response.GetResponseStream)
                ts = reader.ReadToEnd()
                response.Close()
            Else
                ts = ""
            End If
            If Not ts = "" Then
                ' As in GetBody, a page lacking the count marker ends in the Catch with an empty
                ' string.
                If InStr(ts, "<title>") > 0 And InStr(ts, "</title>") > 0 Then
                    Dim listWords As Array = ts.Split(delimiter1, StringSplitOptions.None)
                    ns = listWords(1)
                    listWords = ns.Split(delimiter2, StringSplitOptions.None)
                    os = listWords(0)
                End If
            End If
        Catch ex As Exception
            os = ""
        End Try
        Return os
    End Function
    ''' <summary>
    ''' Resolved against the current directory when the class is first initialized, and shared by
    ''' all instances.
    ''' </summary>
    Shared info As DirectoryInfo = New DirectoryInfo(".\th\fan")
    ''' <summary>
    ''' Depth-first search for the first node whose Text equals text: each node is compared before
    ''' its children, and its children are searched before its later siblings. A matching node's
    ''' children are not searched, and Nothing comes back when no node matches.
    ''' </summary>
    Private Function GetNode(ByVal text As String, ByVal parentCollection As TreeNodeCollection) As TreeNode
        Dim resultNode As TreeNode
        For Each childNode As TreeNode In parentCollection
            If childNode.Text = text Then
                resultNode = childNode
            ElseIf childNode.GetNodeCount(False) > 0 Then
                resultNode = GetNode(text, childNode.Nodes)
            End If
            ' Stops at the first hit, so with duplicate texts the earliest in that order wins.
            If resultNode IsNot Nothing Then Exit For
        Next
        Return resultNode
    End Function
    ''' <summary>
    ''' Picks a file at random from the folder's top level only; subfolders are not searched.
    ''' </summary>
    Public Function GetRandomFile(folder As String) As IO.FileInfo
        ' Static keeps one Random per function across calls, so rapid calls do not each create a
        ' new clock-seeded generator.
        Static r As New Random()
        Dim dir As New IO.DirectoryInfo(folder)
        Dim resultFiles As IO.FileInfo() = dir.GetFiles()
        ' Next's upper bound is exclusive, so every index is valid. An empty folder gives index 0,
        ' and ElementAtOrDefault then returns Nothing.
        Return resultFiles.ElementAtOrDefault(r.Next(0, resultFiles.Count))
    End Function
    ''' <summary>
    ''' Like GetRandomFile but searches subfolders too. The lazy sequence is walked twice, once by
    ''' Count and again by ElementAtOrDefault, so a file added or removed between the two walks can
    ''' shift the pick.
    ''' </summary>
    Public Function GetRandomEnumeratedFile(folder As String) As IO.FileInfo
        Static r As New Random()
        Dim dir As New IO.DirectoryInfo(folder)
        Dim resultFiles As IEnumerable(Of IO.FileInfo) = dir.EnumerateFiles(".", IO.SearchOption.AllDirectories)
        Return resultFiles.ElementAtOrDefault(r.Next(0, resultFiles.Count))
    End Function

    'User sets Root Path
    Public Property RootPath() As String
        Get
            Return mRootPath
        End Get
        Set(value As String)
            mRootPath = value
        End Set
    End Property
    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
    End Sub
    Private Sub btnSet_Click(sender As Object, e As EventArgs) Handles btnSet.Click
        ' Relative to the current directory; Process.Start opens the file with its associated
        ' program.
        If File.Exists(".\README.txt") Then
            Process.Start(".\README.txt")
        Else
            MsgBox("HEY IDIOT, YOU DELETED THE README." & vbCrLf & "REDOWNLOAD IT.")
        End If
    End Sub
    ''' <summary>
    ''' The existence check and the launch name the same relative shortcut; Process.Start lets the
    ''' shell resolve the .lnk and run its target. The first five games only point the user to setup
    ''' instead of offering to create the shortcut.
    ''' </summary>
    Private Sub btnHRtP_Click(sender As Object, e As EventArgs) Handles btnHRtP.Click
        If File.Exists(".\th\th01.lnk") Then
            Process.Start("th\th01.lnk")
        Else
            MsgBox("Game not found, please go to 'Game locations'. This is a PC98 game. Please read the readme for help setting this up.")
        End If
    End Sub
    Private Sub btnSoEW_Click(sender As Object, e As EventArgs) Handles btnSoEW.Click
        If File.Exists(".\th\th02.lnk") Then
            Process.Start("th\th02.lnk")
        Else
            MsgBox("Game not found, please go to 'Game locations'. This is a PC98 game. Please read the readme for help setting this up.")
        End If
    End Sub
    Private Sub btnPoDD_Click(sender As Object, e As EventArgs) Handles btnPoDD.Click
        If File.Exists(".\th\th03.lnk") Then
            Process.Start("th\th03.lnk")
        Else
            MsgBox("Game not found, please go to 'Game locations'. This is a PC98 game. Please read the readme for help setting this up.")
        End If
    End Sub
    Private Sub btnLLS_Click(sender As Object, e As EventArgs) Handles btnLLS.Click
        If File.Exists(".\th\th04.lnk") Then
            Process.Start("th\th04.lnk")
        Else
            MsgBox("Game not found, please go to 'Game locations'. This is a PC98 game. Please read the readme for help setting this up.")
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the handlers above, for th05.lnk.
    ''' </summary>
    Private Sub btnMS_Click(sender As Object, e As EventArgs) Handles btnMS.Click
        If File.Exists(".\th\th05.lnk") Then
            Process.Start("th\th05.lnk")
        Else
            MsgBox("Game not found, please go to 'Game locations'. This is a PC98 game. Please read the readme for help setting this up.")
        End If
    End Sub
    ''' <summary>
    ''' Launches th06.lnk, or offers to create it from a file the user picks and then launch it.
    ''' </summary>
    Private Sub btnEoSD_Click(sender As Object, e As EventArgs) Handles btnEoSD.Click
        If File.Exists(".\th\th06.lnk") Then
            Process.Start("th\th06.lnk")
        Else
            If MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim FD_OpenFile1 As New OpenFileDialog()
                FD_OpenFile1.InitialDirectory = ""

                FD_OpenFile1.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                ' FilterIndex is 1-based, so 2 preselects the executable filter rather than All
                ' Files.
                FD_OpenFile1.FilterIndex = 2

                ' Restores the current directory after the dialog, which keeps the relative .\th
                ' paths pointing at the same place.
                FD_OpenFile1.RestoreDirectory = True

                FD_OpenFile1.Title = "Browsing for EoSD"
                ' Cancelling leaves no shortcut behind.
                If FD_OpenFile1.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If
                ' Emulate the call with CreateObject() and CreateShortcut().
                Dim link As IWshRuntimeLibrary.WshShortcut
                ' Typed interop from IWshRuntimeLibrary is used here instead of the late-bound
                ' WScript.Shell in GetTargetPath; nothing is written to disk until Save.
                Dim shell As New IWshRuntimeLibrary.WshShell
                link = DirectCast(shell.CreateShortcut(".\th\th06.lnk"), IWshRuntimeLibrary.WshShortcut)
                With link
                    .TargetPath = FD_OpenFile1.FileName
                    ' The game starts in its own folder rather than the launcher's current
                    ' directory.
                    .WorkingDirectory = Path.GetDirectoryName(FD_OpenFile1.FileName)
                End With
                link.Save()
                link = Nothing
                shell = Nothing
                ' Called with Nothing for sender and e, so that handler must not use either
                ' argument.
                cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)
                If MsgBox("Shortcut created. Run Embodiment of Scarlet Devil?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Calling itself again now finds the saved shortcut and takes the launch
                    ' branch; if the file is still not there, the user is asked again.
                    btnEoSD_Click(Nothing, Nothing)
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the EoSD handler, for th07.lnk.
    ''' </summary>
    Private Sub btnPCB_Click(sender As Object, e As EventArgs) Handles btnPCB.Click
        If File.Exists(".\th\th07.lnk") Then
            Process.Start("th\th07.lnk")
        Else
            If MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim FD_OpenFile1 As New OpenFileDialog()
                FD_OpenFile1.InitialDirectory = ""

                FD_OpenFile1.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                FD_OpenFile1.FilterIndex = 2

                FD_OpenFile1.RestoreDirectory = True

                FD_OpenFile1.Title = "Browsing for PCB"
                If FD_OpenFile1.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If
                ' Emulate the call with CreateObject() and CreateShortcut().
                Dim link As IWshRuntimeLibrary.WshShortcut
                Dim shell As New IWshRuntimeLibrary.WshShell
                link = DirectCast(shell.CreateShortcut(".\th\th07.lnk"), IWshRuntimeLibrary.WshShortcut)
                With link
                    .TargetPath = FD_OpenFile1.FileName
                    .WorkingDirectory = Path.GetDirectoryName(FD_OpenFile1.FileName)
                End With
                link.Save()
                link = Nothing
                shell = Nothing
                cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)
                If MsgBox("Shortcut created. Run Perfect Cherry Blossom?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    btnPCB_Click(Nothing, Nothing)
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow for th08.lnk.
    ''' </summary>
    Private Sub btnIN_Click(sender As Object, e As EventArgs) Handles btnIN.Click
        If File.Exists(".\th\th08.lnk") Then
            Process.Start("th\th08.lnk")
        Else
            If MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim FD_OpenFile1 As New OpenFileDialog()
                FD_OpenFile1.InitialDirectory = ""

                FD_OpenFile1.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                FD_OpenFile1.FilterIndex = 2

                FD_OpenFile1.RestoreDirectory = True

                FD_OpenFile1.Title = "Browsing for IN"
                If FD_OpenFile1.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If
                ' Emulate the call with CreateObject() and CreateShortcut().
                Dim link As IWshRuntimeLibrary.WshShortcut
                Dim shell As New IWshRuntimeLibrary.WshShell
                link = DirectCast(shell.CreateShortcut(".\th\th08.lnk"), IWshRuntimeLibrary.WshShortcut)
                With link
                    .TargetPath = FD_OpenFile1.FileName
                    .WorkingDirectory = Path.GetDirectoryName(FD_OpenFile1.FileName)
                End With
                link.Save()
                link = Nothing
                shell = Nothing
                cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)
                If MsgBox("Shortcut created. Run Imperishable Night?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    btnIN_Click(Nothing, Nothing)
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow for th09.lnk; the recursive call at the end launches the new shortcut.
    ''' </summary>
    Private Sub btnPoFV_Click(sender As Object, e As EventArgs) Handles btnPoFV.Click
        If File.Exists(".\th\th09.lnk") Then
            Process.Start("th\th09.lnk")
        Else
            If MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim FD_OpenFile1 As New OpenFileDialog()
                FD_OpenFile1.InitialDirectory = ""

                FD_OpenFile1.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                FD_OpenFile1.FilterIndex = 2

                FD_OpenFile1.RestoreDirectory = True

                FD_OpenFile1.Title = "Browsing for PoFV"
                If FD_OpenFile1.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                End If
                ' Emulate the call with CreateObject() and CreateShortcut().
                Dim link As IWshRuntimeLibrary.WshShortcut
                Dim shell As New IWshRuntimeLibrary.WshShell
                link = DirectCast(shell.CreateShortcut(".\th\th09.lnk"), IWshRuntimeLibrary.WshShortcut)
                With link
                    .TargetPath = FD_OpenFile1.FileName
                    .WorkingDirectory = Path.GetDirectoryName(FD_OpenFile1.FileName)
                End With
                link.Save()
                link = Nothing
                shell = Nothing
                cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)
                If MsgBox("Shortcut created. Run Phantasmagoria of Flower View?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    btnPoFV_Click(Nothing, Nothing)
                End If

            End If
        End If
    End Sub
End Class
End Namespace
