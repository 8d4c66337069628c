' Renames the shortcut behind the first selected item in main's ListView1, then rebuilds that list
' from the folder held by main's selected tree node. Load shows the item's first column; OK
' renames the file whose path sits in the fourth column to the typed name plus ".lnk", refills the
' list, then closes. An item must be selected before this dialog opens.
Option Strict On
Option Explicit On
Option Infer Off
Imports System.IO

Namespace play_touhou_vb
Public Class rename
    Private Sub rename_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim selected As ListViewItem = main.ListView1.SelectedItems(0)
        'Prompt user for new name
        txtRename.Text = selected.SubItems(0).Text
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Close
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim selected As ListViewItem = main.ListView1.SelectedItems(0)

        'Check that the given name is not the same as the original when cased.
        If String.Compare(txtRename.Text, (selected.SubItems(0).Text), True) <> 0 Then
            'Make amendments to the file; a name that is taken or not allowed is shown and the dialog stays
            Try
                ' RenameFile takes a new name, not a path, so "foo" becomes foo.lnk in the same
                ' folder.
                My.Computer.FileSystem.RenameFile(selected.SubItems(3).Text, txtRename.Text & ".lnk")
            Catch ex As Exception
                MsgBox(ex.Message)
                Return
            End Try
            'Update list
            main.ListView1.Items.Clear()
            Dim tn As TreeNode = main.TreeView1.SelectedNode
            ' The selected node's Tag must hold a DirectoryInfo, or DirectCast throws.
            Dim dir As DirectoryInfo = DirectCast(tn.Tag, DirectoryInfo)
            Dim lvi As ListViewItem = Nothing
            For Each fi As FileInfo In dir.GetFiles()
                ' The image key is the file's full path, matching the keys added to both image
                ' lists below.
                lvi = New ListViewItem(Path.GetFileNameWithoutExtension(fi.Name), fi.FullName)
                'Display the icon
                Dim file_icon As Icon = main.GetTargetIcon(fi.FullName)
                ' These become columns 1 to 3, so column 3 again holds the full path read when
                ' renaming.
                Dim subItems As ListViewItem.ListViewSubItem() = New ListViewItem.ListViewSubItem(2) {New ListViewItem.ListViewSubItem(lvi, fi.LastAccessTime.ToShortDateString),
                New ListViewItem.ListViewSubItem(lvi, CStr(main.GetTargetPath(fi.FullName))),
                New ListViewItem.ListViewSubItem(lvi, fi.FullName)}

                main.ImageList1.Images.Add(fi.FullName, file_icon)
                main.ImageList2.Images.Add(fi.FullName, file_icon)

                lvi.SubItems.AddRange(subItems)
                ' After the loop, Tag holds the last file's path; an empty folder leaves it
                ' unchanged.
                main.ListView1.Tag = fi.FullName
                main.ListView1.Items.Add(lvi)
            Next
            'Close
            Me.Close()
        Else
            MsgBox("Please enter a new name or click cancel")
        End If
    End Sub
End Class
End Namespace
