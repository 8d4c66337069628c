' Replaces two blank-looking entries in the character combo box with language-specific item names
' whenever the selection changes.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports Microsoft.Win32
Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Private Sub cmbChar_SelectedIndexChanged_Blank(sender As Object, e As EventArgs) Handles cmbChar.SelectedIndexChanged
        ' An ASCII space becomes the "none" entry; with any other language setting the selection
        ' stays as it is.
        If cmbChar.SelectedItem = " " Then
            If My.Settings.lang = "English" Then cmbChar.SelectedItem = "None"
            If My.Settings.lang = "日本語" Then cmbChar.SelectedItem = "なし"
        End If
        ' A full-width space (U+3000) is a separate case from the ASCII space and maps to the
        ' Doremy Sweet entry.
        If cmbChar.SelectedItem = "　" Then
            If My.Settings.lang = "English" Then cmbChar.SelectedItem = "Doremy Sweet"
            If My.Settings.lang = "日本語" Then cmbChar.SelectedItem = "ドレミー・スイート"
        End If
    End Sub
End Class
End Namespace
