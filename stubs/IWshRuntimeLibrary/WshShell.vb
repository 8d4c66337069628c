' Stand-in for the Windows Script Host shell (COM library IWshRuntimeLibrary), which cannot be had
' outside Windows. It keeps only the members the launcher calls. A shortcut is saved as a shell
' script with a #! line and its run bit, so that starting the .lnk starts TargetPath in
' WorkingDirectory, as Windows does with a real shortcut.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary
    <ProgId("WScript.Shell")>
    Public Class WshShell
        ''' <summary>The shortcut for that path, loaded from the file when it exists.</summary>
        Public Function CreateShortcut(PathLink As String) As Object
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Private Const TargetKey As String = "#TargetPath="
        Private Const FolderKey As String = "#WorkingDirectory="
        Private ReadOnly link As String

        Public Property TargetPath As String = ""
        Public Property WorkingDirectory As String = ""

        Friend Sub New(PathLink As String)
            link = PathLink
            If Not File.Exists(link) Then Return
            For Each line As String In File.ReadAllLines(link)
                If line.StartsWith(TargetKey) Then TargetPath = line.Substring(TargetKey.Length)
                If line.StartsWith(FolderKey) Then WorkingDirectory = line.Substring(FolderKey.Length)
            Next
        End Sub

        Public Sub Save()
            Dim folderLine As String = ""
            If WorkingDirectory <> "" Then folderLine = "cd " & Quote(WorkingDirectory) & " || exit 1" & vbLf
            File.WriteAllText(link, "#!/bin/sh" & vbLf & TargetKey & TargetPath & vbLf & FolderKey & WorkingDirectory & vbLf &
                              folderLine & "exec " & Quote(TargetPath) & " ""$@""" & vbLf)
            chmod(Path.GetFullPath(link).Replace("\"c, "/"c), &O755)
        End Sub

        ''' <summary>A path quoted for the script, its Windows backslashes as slashes.</summary>
        Private Shared Function Quote(text As String) As String
            Return "'" & text.Replace("\"c, "/"c).Replace("'", "'\''") & "'"
        End Function

        <DllImport("libc", SetLastError:=True)>
        Private Shared Function chmod(path As String, mode As Integer) As Integer
        End Function
    End Class
End Namespace
