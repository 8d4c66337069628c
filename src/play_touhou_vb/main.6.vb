' Opens a copied .rpy web address in the embedded browser whenever the clipboard changes, and
' switches the application's culture between English and Japanese.
Imports System.Threading, System.IO, System.Net, System.ComponentModel, System.Environment, Microsoft.Win32, System.Text.RegularExpressions, System.Drawing.Imaging, System.Xml
Imports System.Media
Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Private Const WM_DRAWCLIPBOARD As Integer = 776
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Only clipboard-change messages are examined, and every message still reaches the base
        ' handler.
        If m.Msg = WM_DRAWCLIPBOARD Then
            ' Only a whole address is opened; a copied file name alone is not a link.
            Dim copied As Uri = Nothing
            If Clipboard.GetText.EndsWith(".rpy") And Clipboard.GetText.Contains("th") AndAlso Uri.TryCreate(Clipboard.GetText, UriKind.Absolute, copied) Then
                ' Setting TopMost and then clearing it brings the window forward without leaving
                ' it pinned on top.
                TopMost = True
                WebBrowser5.Navigate(copied)
                TopMost = False
            End If
        End If
        MyBase.WndProc(m)
    End Sub
    Private Sub cmbLang_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cmbLang.SelectionChangeCommitted
        ' Any other item leaves both the culture and the UI culture unchanged.
        If cmbLang.SelectedItem = "English" Then
            My.Application.ChangeCulture("en")
            My.Application.ChangeUICulture("en")
        ElseIf cmbLang.SelectedItem = "日本語" Then
            My.Application.ChangeCulture("ja")
            My.Application.ChangeUICulture("ja")
        End If
    End Sub
End Class
End Namespace
