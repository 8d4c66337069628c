Option Strict On
Option Explicit On
Option Infer Off
Imports System.IO

Namespace play_touhou_vb
''' <summary>
''' Dialog that makes a new folder directly under .\th\fan with the given name.
''' </summary>
Public Class new_folder

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Close
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Make the folder
        Directory.CreateDirectory(".\th\fan\" + txtName.Text)
        'Update file list
        main.TreeView1.Nodes.Clear()
        main.PopulateTreeView()
        'Close
        Me.Close()
    End Sub
End Class
End Namespace
