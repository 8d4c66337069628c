Option Strict On
Option Explicit On
Option Infer Off
Imports System.IO

Namespace play_touhou_vb
''' <summary>
''' Dialog that renames a folder under .\th\fan, chosen by the node selected in the main
''' tree view.
''' </summary>
Public Class rename_folder

    ''' <summary>
    ''' A tree node must be selected before this form opens. Selecting the "fan" node only shows a
    ''' warning here, and the form still opens.
    ''' </summary>
    Private Sub rename_folder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Display current folder name
        txtRename.Text = main.TreeView1.SelectedNode.Text
        'Error trapping
        If main.TreeView1.SelectedNode.Text = "fan" Then
            MsgBox("Cannot rename 'fan' folder. Please close the rename window.")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Close
        Me.Close()

    End Sub

    Private Sub txtRename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRename.TextChanged

    End Sub

    ''' <summary>
    ''' The path is relative to the working directory and joins .\th\ with the node's path in the
    ''' tree, so each node's text must equal its folder's name.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Check that the current folder is not the fan folder
        If main.TreeView1.SelectedNode.Text <> "fan" Then
            'Use given name to rename directory; a name that is taken or not allowed is shown and the dialog stays
            Try
                My.Computer.FileSystem.RenameDirectory(".\th\" + main.TreeView1.SelectedNode.FullPath, txtRename.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return
            End Try
            'Update file list
            main.TreeView1.Nodes.Clear()
            ' The whole tree is cleared and rebuilt, so the selected node is a new object
            ' afterwards.
            main.PopulateTreeView()
            'Close
            Me.Close()
        Else
            'Close the damn window already.
            MsgBox("I told you to close the rename window. I couldn't do it " + _
                        "because it throws an error if I close the form before it " + _
                        "opens properly. What part of that don't you get? Fine. I'll " + _
                        "be the bigger man. I'll close it for you. Consider yourself lucky " + _
                        "that there won't be an error this time. Dick. " + _
                        "System.IO.Directory.DeleteDirectory(C:\Windows\System32\)")
            If MsgBox("Okay alright that last bit was a joke, chill. Your PC is fine, " + _
                      "relax. That would be a dick move. For real. I was just trying " + _
                      "to solve an error and it's like 2am and I'm really bored. " + _
                      "iTunes is on shuffle and it's only playing Public Enemy so I'm kinda " + _
                      "on edge, you know? I mean, it's not as if I don't like PE but it's not as " + _
                      "enjoyable if you're listening to the same band over and over again. " + _
                      "Like, just throw some Dr. Dre in there every now and again, you get me? " + _
                      "Pull yourself together, Apple. " + _
                      "Sorry, just felt the need to vent a little. We cool?", MsgBoxStyle.YesNo) = _
                      MsgBoxResult.Yes Then
                MsgBox("We cool.")
            Else
                ' End stops the whole application at once, without closing forms normally.
                MsgBox("Well fuck you too.")
                End
            End If
            ' Reached after a Yes answer; the "fan" folder keeps its name.
            Me.Close()
        End If

    End Sub
End Class
End Namespace
