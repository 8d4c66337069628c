' Part of the main launcher form: a button starts a game through a shortcut under .\th, and if it
' is missing offers to browse for the executable and create one. The constructor applies the
' Japanese culture from saved settings before building the controls, then fills the tree view.
' Changing the tab index reloads an update page in the embedded browser. If update checks are
' enabled, it then offers to open a changelog when the reported version is not 1.12.
Imports System.IO
Imports IWshRuntimeLibrary
Imports System.Runtime.InteropServices
Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Private mRootPath As String = ".\th\fan\"

    Private Sub btnULIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnULIL.Click
        If System.IO.File.Exists(".\th\th145.lnk") Then
            Process.Start("th\th145.lnk")
        Else
            If MsgBox("Game not found, create shortcut?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim dialog As New OpenFileDialog()
                dialog.InitialDirectory = ""
                dialog.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
                ' FilterIndex is one-based, so 2 preselects the executable filter instead of All
                ' Files.
                dialog.FilterIndex = 2
                dialog.RestoreDirectory = True
                dialog.Title = "Browsing for ULIL"
                If dialog.ShowDialog() = DialogResult.OK Then
                    ' The shortcut file is written only when Save is called.
                    Dim shell As New WshShell
                    Dim shortcut As WshShortcut = CType(shell.CreateShortcut(".\th\th145.lnk"), WshShortcut)
                    With shortcut
                        .TargetPath = dialog.FileName
                        ' The working directory is the chosen file's folder, so the program starts
                        ' beside its own files when launched through the shortcut.
                        .WorkingDirectory = System.IO.Path.GetDirectoryName(dialog.FileName)
                    End With
                    shortcut.Save()
                    shortcut = Nothing
                    shell = Nothing
                    cmbImgTxt_SelectedIndexChanged(Nothing, Nothing)
                    ' Calling the handler again finds the newly saved shortcut and starts it.
                    If MsgBox("Shortcut created. Run Urban Legend in Limbo?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then btnULIL_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    Sub New()

        ' The culture is set before InitializeComponent so localized form resources load in
        ' Japanese.
        If My.Settings.lang = "日本語" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ja")
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("ja")
        End If


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PopulateTreeView()

    End Sub

    Private Sub TabControl1_TabIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged
        WebBrowser1.Navigate("http://updates.example/thver.html")
        WebBrowser1.Refresh(WebBrowserRefreshOption.Completely)
        ' A prompt appears only when the title is non-empty and differs from 1.12.
        If GetTitle() <> "1.12" And GetTitle() <> "" Then
            If My.Settings.updatecheck = CheckState.Checked Then
                Select Case MsgBox("Update available! Version " & GetTitle() & ", would you like to update now?", MsgBoxStyle.YesNo)
                    Case MsgBoxResult.Yes
                        Process.Start("http://updates.example/thchange.html")
                    Case MsgBoxResult.No
                        MsgBox("If you don't want these notifications, please turn off check for updates in the settings tab.")
                End Select
            End If
        End If
    End Sub

End Class
End Namespace
