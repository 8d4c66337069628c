' Launcher form logic for fan games kept as Windows shortcut files under .\th\fan\. The tree on
' the left mirrors that folder and its subfolders, and the list on the right shows the shortcuts
' in the selected folder. Adding a game, either by browsing or by dropping files, writes a .lnk
' into the selected node's folder and then rebuilds the list from that folder's files. The root
' node's Tag is info, and every other node's Tag is its DirectoryInfo; the list rebuilds cast the
' selected node's Tag back to DirectoryInfo, so PopulateTreeView must fill the tree before a
' folder is chosen. Each list item keeps its target path in sub-item 2 and its .lnk path in
' sub-item 3, which the launch, open-folder, delete and AppLocale handlers read, while view and
' sort choices are saved to My.Settings as soon as they change.
Imports System.IO

Namespace play_touhou_vb
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Private randomGenerator As System.Random

    Private Sub FangameMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs whatever the clicked menu item's Tag holds, read through late binding on sender.
        ' Process.Start hands it to the shell, so a document or shortcut path opens with its
        ' associated program.
        System.Diagnostics.Process.Start(sender.tag)
    End Sub

    ''' <summary>
    ''' Opens the double-clicked node's Tag through the shell. A failure to start is caught and
    ''' shown in a message box instead of reaching the form.
    ''' </summary>
    Private Sub TreeView1_NodeMouseDoubleClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
        'Get the tag property value and error check it
        If e.Node.Tag = "" Then
            'if the tag is empty do not process further
        Else
            Try
                'Begin the default process start action
                System.Diagnostics.Process.Start(e.Node.Tag)
            Catch ex As Exception
                MessageBox.Show("Error opening file: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the target path (sub-item 2) of the first selected item in Label19 and in its tooltip.
    ''' With several items selected, every pass of the loop writes that same first item.
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(sender As Object, e As System.EventArgs) Handles ListView1.ItemSelectionChanged
        For Each item As ListViewItem In ListView1.SelectedItems
            Dim itm As ListViewItem = ListView1.SelectedItems(0)
            Label19.Text = itm.SubItems(2).Text
            Tooltip.SetToolTip(Label19, itm.SubItems(2).Text)
        Next
        'Clear the text boxes automatically when the selected item is cleared
        If ListView1.SelectedItems.Count = 0 Then
            Label19.Text = ""
        End If
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.DoubleClick
        'Double clicking on items in the listview
        If ListView1.SelectedItems.Count > 0 Then
            For Each item As ListViewItem In ListView1.SelectedItems
                ' Sub-item 3 holds the .lnk file path, so each selected shortcut is launched
                ' through the shell, which follows it to its target.
                System.Diagnostics.Process.Start(item.SubItems(3).Text)
            Next

            'auto-close (default: off)
            If chkAutoClose.CheckState = CheckState.Checked Then
                ' The setting is written only when the box is checked. End then terminates the
                ' whole application at once, so the save has to come before it.
                My.Settings.autoclose = chkAutoClose.CheckState
                My.Settings.Save()
                End
            End If
        End If
    End Sub

    Public Sub PopulateTreeView()
        ' Both the fan folder and info must exist; otherwise the tree stays empty, and handlers
        ' that need a selected node show their prompts instead.
        If Directory.Exists(".\th\fan\") Then
            If info.Exists = True Then
                Dim rootNode As TreeNode
                rootNode = New TreeNode(info.Name)
                ' The root's Tag is info itself, which the list rebuilds cast back to
                ' DirectoryInfo when the root is the selected node.
                rootNode.Tag = info
                ' The whole subtree is built before the root is added to TreeView1, so the control
                ' receives it in a single Nodes.Add call.
                GetDirectories(info.GetDirectories(), rootNode)
                TreeView1.Nodes.Add(rootNode)
                rootNode.ImageKey = CacheShellIcon(RootPath)
                rootNode.SelectedImageKey = rootNode.ImageKey
                TreeView1.ExpandAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works depth-first: each subfolder's node is filled with its own children before it is
    ''' attached to nodeToAddTo, so the tree mirrors the folder hierarchy at any depth. Each node's
    ''' Tag holds the DirectoryInfo that later handlers use to list files.
    ''' </summary>
    Private Sub GetDirectories(ByVal subDirs() As DirectoryInfo, ByVal nodeToAddTo As TreeNode)
        Dim aNode As TreeNode
        Dim subSubDirs() As DirectoryInfo
        Dim subDir As DirectoryInfo
        For Each subDir In subDirs
            ' Image index 0 is set first and then replaced by the "folder" key two lines below.
            aNode = New TreeNode(subDir.Name, 0, 0)
            aNode.Tag = subDir
            aNode.ImageKey = "folder"
            subSubDirs = subDir.GetDirectories
            ' Leaf folders skip the recursive call.
            If subSubDirs.Length <> 0 Then
                GetDirectories(subSubDirs, aNode)
            End If
            nodeToAddTo.Nodes.Add(aNode)
        Next
    End Sub

    ''' <summary>
    ''' On a right-click, before the context menu opens, the check marks are synced to the saved
    ''' view and sort. Each matched case checks exactly one view item and one sort item. A saved
    ''' value that matches no case leaves the marks as they were.
    ''' </summary>
    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If My.Settings.view = View.LargeIcon Then
                LargeIconsToolStripMenuItem.Checked = True
                SmallIconsToolStripMenuItem.Checked = False
                ListToolStripMenuItem.Checked = False
                DetailsToolStripMenuItem.Checked = False
                TileToolStripMenuItem.Checked = False
            ElseIf My.Settings.view = View.SmallIcon Then
                LargeIconsToolStripMenuItem.Checked = False
                SmallIconsToolStripMenuItem.Checked = True
                ListToolStripMenuItem.Checked = False
                DetailsToolStripMenuItem.Checked = False
                TileToolStripMenuItem.Checked = False
            ElseIf My.Settings.view = View.List Then
                LargeIconsToolStripMenuItem.Checked = False
                SmallIconsToolStripMenuItem.Checked = False
                ListToolStripMenuItem.Checked = True
                DetailsToolStripMenuItem.Checked = False
                TileToolStripMenuItem.Checked = False
            ElseIf My.Settings.view = View.Details Then
                LargeIconsToolStripMenuItem.Checked = False
                SmallIconsToolStripMenuItem.Checked = False
                ListToolStripMenuItem.Checked = False
                DetailsToolStripMenuItem.Checked = True
                TileToolStripMenuItem.Checked = False
            ElseIf My.Settings.view = View.Tile Then
                LargeIconsToolStripMenuItem.Checked = False
                SmallIconsToolStripMenuItem.Checked = False
                ListToolStripMenuItem.Checked = False
                DetailsToolStripMenuItem.Checked = False
                TileToolStripMenuItem.Checked = True
            End If
            If My.Settings.sort = SortOrder.Ascending Then
                AscendingToolStripMenuItem.Checked = True
                DescendingToolStripMenuItem.Checked = False
            ElseIf My.Settings.sort = SortOrder.Descending Then
                AscendingToolStripMenuItem.Checked = False
                DescendingToolStripMenuItem.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a shortcut to a browsed file in the selected tree folder, then rebuilds the list
    ''' from that folder. Nothing is written unless a node is selected, the dialog is confirmed and
    ''' the file exists.
    ''' </summary>
    Private Sub btnFanAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFanAdd.Click

        'Browse dialog
        If Not TreeView1.SelectedNode Is Nothing Then
            Dim dlg As New OpenFileDialog
            dlg.InitialDirectory = ""
            dlg.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
            ' FilterIndex is 1-based, so 2 preselects the executable filter.
            dlg.FilterIndex = 2
            dlg.RestoreDirectory = True
            dlg.Title = "Browsing for fan games"

            If dlg.ShowDialog() = DialogResult.OK Then

                ' Dir returns an empty string when no file matches the name, which is treated as
                ' the file not existing.
                If Dir(dlg.FileName) <> "" Then

                    'create a new shortcut
                    If Directory.Exists(".\th\fan\") = False Then
                        ' Only the root fan folder is created here; a subfolder named by the
                        ' selected node already exists on disk because the tree was built from it.
                        Directory.CreateDirectory(".\th\fan\")
                    End If

                    'create new shortcut link (with WshShell)
                    Dim shell As New IWshRuntimeLibrary.WshShell
                    Dim shortcut As IWshRuntimeLibrary.WshShortcut

                    ' The shortcut path is built from the selected node's path in the tree. Choosing
                    ' C:\games\Game.exe with folder "shmups" selected writes
                    ' .\th\fan\shmups\Game.lnk, and with "fan" selected writes .\th\fan\Game.lnk.
                    ' Two files with the same base name map to the same .lnk path.
                    If TreeView1.SelectedNode.Text = "fan" Then
                        shortcut = CType(shell.CreateShortcut(".\th\fan\" & Path.GetFileNameWithoutExtension(dlg.FileName) & ".lnk"), IWshRuntimeLibrary.WshShortcut)
                    Else
                        shortcut = CType(shell.CreateShortcut(".\th\" & TreeView1.SelectedNode.FullPath & "\" & Path.GetFileNameWithoutExtension(dlg.FileName) & ".lnk"), IWshRuntimeLibrary.WshShortcut)
                    End If

                    'set properties
                    With shortcut
                        ' The working directory is the game's own folder, so a game that loads
                        ' files by relative path finds them when started through the shortcut.
                        .TargetPath = dlg.FileName
                        .WorkingDirectory = Path.GetDirectoryName(dlg.FileName)
                    End With

                    'Save
                    shortcut.Save()

                    'release
                    shortcut = Nothing
                    shell = Nothing

                    ' The rebuild lists every file directly in the selected folder, not its
                    ' subfolders. Each file becomes one item with four columns: name without
                    ' extension, last access date, target path and full .lnk path.
                    ListView1.Items.Clear()
                    Dim Item As ListViewItem
                    Dim fileIcon As System.Drawing.Icon
                    Dim s As TreeNode
                    Dim d As DirectoryInfo
                    s = TreeView1.SelectedNode
                    ' Every node's Tag is set in PopulateTreeView or GetDirectories, so this cast
                    ' matches what the tree stores.
                    d = CType(s.Tag, DirectoryInfo)
                    Item = Nothing
                    For Each File As IO.FileInfo In d.GetFiles()
                        ' The full path is the item's image key and also the key added to both
                        ' image lists below, which ties the item to its icon in both large and
                        ' small views.
                        Item = New ListViewItem(Path.GetFileNameWithoutExtension(File.Name), File.FullName)
                        ' The icon comes from the shortcut's target, or from the .lnk file when the
                        ' target is gone.
                        fileIcon = GetTargetIcon(File.FullName)
                        Dim subItems(2) As ListViewItem.ListViewSubItem
                        subItems(0) = New ListViewItem.ListViewSubItem(Item, File.LastAccessTime.ToShortDateString)
                        subItems(1) = New ListViewItem.ListViewSubItem(Item, GetTargetPath(File.FullName))
                        subItems(2) = New ListViewItem.ListViewSubItem(Item, File.FullName)
                        ImageList1.Images.Add(File.FullName, fileIcon)
                        ImageList2.Images.Add(File.FullName, fileIcon)
                        Item.SubItems.AddRange(subItems)
                        ' Tag ends up holding the path of the last file listed.
                        ListView1.Tag = File.FullName
                        ListView1.Items.Add(Item)
                    Next
                Else
                    MsgBox("File Not Found", MsgBoxStyle.Critical)
                End If
            End If
        Else
            MsgBox("Please select a folder on the left")
        End If
    End Sub

    ''' <summary>
    ''' Each view handler applies the view, stores it in My.Settings and saves at once, so the
    ''' choice survives a restart and the right-click handler can show it.
    ''' </summary>
    Private Sub LargeIconsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LargeIconsToolStripMenuItem.Click
        ListView1.View = View.LargeIcon
        My.Settings.view = ListView1.View
        My.Settings.Save()
    End Sub

    Private Sub SmallIconsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SmallIconsToolStripMenuItem.Click
        ListView1.View = View.SmallIcon
        My.Settings.view = ListView1.View
        My.Settings.Save()
    End Sub

    Private Sub ListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ListToolStripMenuItem.Click
        ListView1.View = View.List
        My.Settings.view = ListView1.View
        My.Settings.Save()
    End Sub

    Private Sub DetailsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DetailsToolStripMenuItem.Click
        ListView1.View = View.Details
        My.Settings.view = ListView1.View
        My.Settings.Save()
        ' Columns are resized to fit their headers after switching to a layout that shows column
        ' data.
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    Private Sub TileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TileToolStripMenuItem.Click
        ListView1.View = View.Tile
        My.Settings.view = ListView1.View
        My.Settings.Save()
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    Private Sub AscendingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AscendingToolStripMenuItem.Click
        ' The ListView sorts by item text, which here is the shortcut name. The order is saved
        ' like the view choice.
        ListView1.Sorting = SortOrder.Ascending
        My.Settings.sort = ListView1.Sorting
        My.Settings.Save()
    End Sub

    Private Sub DescendingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DescendingToolStripMenuItem.Click
        ListView1.Sorting = SortOrder.Descending
        My.Settings.sort = ListView1.Sorting
        My.Settings.Save()
    End Sub

    Private Sub OpenFolderToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles OpenFolderToolStripMenuItem1.Click
        ' open target folder 
        If ListView1.SelectedItems.Count > 0 Then
            For Each item As ListViewItem In ListView1.SelectedItems
                ' For each selected shortcut, the target path is resolved and its directory
                ' opened, so this shows the game's folder, not the folder that holds the .lnk.
                System.Diagnostics.Process.Start(Path.GetDirectoryName(GetTargetPath(item.SubItems(3).Text)))
            Next
        Else
            ' With nothing selected, it opens the fan folder relative to the current directory.
            System.Diagnostics.Process.Start("th\fan")
        End If
    End Sub

    ''' <summary>
    ''' Runs each selected shortcut through AppLocale at its fixed Windows path, one process per
    ''' item. With nothing selected, the handler does nothing.
    ''' </summary>
    Private Sub OpenWithAppLocaleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenWithAppLocaleToolStripMenuItem.Click

        'check if apploc.exe exists in the AppPatch directory
        If File.Exists("C:\Windows\AppPatch\AppLoc.exe") Then

            'select all items to run
            If ListView1.SelectedItems.Count > 0 Then
                For Each item As ListViewItem In ListView1.SelectedItems

                    'now execute!
                    Dim appLoc As New Process
                    appLoc.StartInfo.FileName = "C:\Windows\AppPatch\AppLoc.exe"
                    ' The .lnk path is wrapped in quotes so a path with spaces stays one argument,
                    ' and the fixed /L0411 switch follows it.
                    appLoc.StartInfo.Arguments = """" & item.SubItems(3).Text & """ /L0411"
                    appLoc.StartInfo.WorkingDirectory = "C:\Windows\AppPatch"
                    appLoc.Start()

                Next
            End If
        Else
            MsgBox("AppLocale not found. Please ensure that it is installed in C:\Windows\AppPatch")
        End If
    End Sub

    ''' <summary>
    ''' Asks once per selected item and deletes that item's .lnk file. After each confirmed delete,
    ''' the list is rebuilt from the selected folder the same way as in btnFanAdd_Click.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            For Each selectedItem As ListViewItem In ListView1.SelectedItems
                If MsgBox("Delete " & selectedItem.SubItems(0).Text & "?", vbYesNo) = vbYes Then
                    ' Only the shortcut file is removed; the game it points to is left in place.
                    File.Delete(selectedItem.SubItems(3).Text)

                    ' Reload
                    ListView1.Items.Clear()
                    Dim Item As ListViewItem
                    Dim fileIcon As System.Drawing.Icon
                    Dim s As TreeNode
                    Dim d As DirectoryInfo
                    s = TreeView1.SelectedNode
                    d = CType(s.Tag, DirectoryInfo)
                    Item = Nothing
                    For Each File As IO.FileInfo In d.GetFiles()
                        Item = New ListViewItem(Path.GetFileNameWithoutExtension(File.Name), File.FullName)
                        fileIcon = GetTargetIcon(File.FullName)
                        Dim subItems(2) As ListViewItem.ListViewSubItem
                        subItems(0) = New ListViewItem.ListViewSubItem(Item, File.LastAccessTime.ToShortDateString)
                        subItems(1) = New ListViewItem.ListViewSubItem(Item, GetTargetPath(File.FullName))
                        subItems(2) = New ListViewItem.ListViewSubItem(Item, File.FullName)
                        ImageList1.Images.Add(File.FullName, fileIcon)
                        ImageList2.Images.Add(File.FullName, fileIcon)
                        Item.SubItems.AddRange(subItems)
                        ListView1.Tag = File.FullName
                        ListView1.Items.Add(Item)
                    Next
                End If
            Next
        End If
    End Sub

    Private Sub RenameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' The rename form opens only when an item is selected.
            rename.Show()
        End If
    End Sub

    Private Sub RandomFangameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RandomFangameToolStripMenuItem.Click
        ' Uses the whole fan folder when no node is selected, when the root is selected or when
        ' the list is empty. OrElse keeps SelectedNode.Text from being read when no node is
        ' selected.
        If TreeView1.SelectedNode Is Nothing = True OrElse TreeView1.SelectedNode.Text = "fan" Or ListView1.Items.Count = 0 Then
            Dim FileRandom As FileInfo
            FileRandom = GetRandomFile(".\th\fan\")
            ' The prompt appears only when GetRandomFile returned a file, and the file starts only
            ' on Yes.
            If FileRandom IsNot Nothing AndAlso MsgBox("Play " & Path.GetFileNameWithoutExtension(FileRandom.ToString) & "?", vbYesNo) = vbYes Then
                Process.Start(FileRandom.FullName)
            End If
        Else
            Dim FileRandom As FileInfo
            ' Otherwise the pick comes from the selected folder, found by the node's path in the tree.
            FileRandom = GetRandomFile(".\th\" & TreeView1.SelectedNode.FullPath & "\")
            If FileRandom IsNot Nothing AndAlso MsgBox("Play " & Path.GetFileNameWithoutExtension(FileRandom.ToString) & "?", vbYesNo) = vbYes Then
                Process.Start(FileRandom.FullName)
            End If
        End If
    End Sub

    Private Sub NewFolderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewFolderToolStripMenuItem.Click
        new_folder.Show()
    End Sub

    ''' <summary>
    ''' Deletes the selected folder and everything in it after confirmation, then rebuilds the tree
    ''' from disk. The root is refused by its text "fan".
    ''' </summary>
    Private Sub DeleteFolderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteFolderToolStripMenuItem.Click
        If TreeView1.SelectedNode Is Nothing Then
            MsgBox("Please select a folder on the left")
        ElseIf TreeView1.SelectedNode.Text <> "fan" Then
            If MsgBox("Delete '" & TreeView1.SelectedNode.Text & "' folder and all its contents?", vbYesNo) = vbYes Then
                Dim Folder As String
                ' FullPath begins with the root text, so a child "shmups" gives "fan\shmups" and
                ' the path .\th\fan\shmups.
                Folder = ".\th\" & TreeView1.SelectedNode.FullPath
                System.IO.Directory.Delete(Folder, True)
                ' Clearing first stops PopulateTreeView from adding a second root beside the old
                ' one.
                TreeView1.Nodes.Clear()
                PopulateTreeView()
            End If
        Else
            MsgBox("Cannot delete 'fan' folder")
        End If
    End Sub

    Private Sub RenameFolderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RenameFolderToolStripMenuItem.Click
        If TreeView1.SelectedNode Is Nothing Then
            MsgBox("Please select a folder on the left")
        Else
            rename_folder.Show()
        End If
    End Sub

    ''' <summary>
    ''' Each dropped path is handled like a browsed file: a .lnk is written into the selected
    ''' folder, and the list is rebuilt once per file. With no node selected, each dropped file gets
    ''' its own prompt.
    ''' </summary>
    Private Sub ListView1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        Dim MyFiles() As String

        ' Assign the Files to an Array.
        MyFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())
        ' Loop through the array and add the files to the list.
        Dim file As String
        For Each file In MyFiles

            If Not TreeView1.SelectedNode Is Nothing Then

                ' A path that Dir cannot match shows the not-found message for that file only, and
                ' the loop moves on to the next one.
                If Dir(file) <> "" Then

                    'create a new shortcut
                    If Directory.Exists(".\th\fan\") = False Then
                        Directory.CreateDirectory(".\th\fan\")
                    End If

                    'create new shortcut link (with WshShell)
                    Dim shell As New IWshRuntimeLibrary.WshShell
                    Dim shortcut As IWshRuntimeLibrary.WshShortcut

                    If TreeView1.SelectedNode.Text = "fan" Then
                        shortcut = CType(shell.CreateShortcut(".\th\fan\" & Path.GetFileNameWithoutExtension(file) & ".lnk"), IWshRuntimeLibrary.WshShortcut)
                    Else
                        shortcut = CType(shell.CreateShortcut(".\th\" & TreeView1.SelectedNode.FullPath & "\" & Path.GetFileNameWithoutExtension(file) & ".lnk"), IWshRuntimeLibrary.WshShortcut)
                    End If

                    'set properties
                    With shortcut
                        .TargetPath = file
                        .WorkingDirectory = Path.GetDirectoryName(file)
                    End With

                    'Save
                    shortcut.Save()

                    'release
                    shortcut = Nothing
                    shell = Nothing

                    ListView1.Items.Clear()
                    Dim Item As ListViewItem
                    Dim fileIcon As System.Drawing.Icon
                    Dim s As TreeNode
                    Dim d As DirectoryInfo
                    s = TreeView1.SelectedNode
                    d = CType(s.Tag, DirectoryInfo)
                    Item = Nothing
                    For Each FileEntry As IO.FileInfo In d.GetFiles()
                        Item = New ListViewItem(Path.GetFileNameWithoutExtension(FileEntry.Name), FileEntry.FullName)
                        fileIcon = GetTargetIcon(FileEntry.FullName)
                        Dim subItems(2) As ListViewItem.ListViewSubItem
                        subItems(0) = New ListViewItem.ListViewSubItem(Item, FileEntry.LastAccessTime.ToShortDateString)
                        subItems(1) = New ListViewItem.ListViewSubItem(Item, GetTargetPath(FileEntry.FullName))
                        subItems(2) = New ListViewItem.ListViewSubItem(Item, FileEntry.FullName)
                        ImageList1.Images.Add(FileEntry.FullName, fileIcon)
                        ImageList2.Images.Add(FileEntry.FullName, fileIcon)
                        Item.SubItems.AddRange(subItems)
                        ListView1.Tag = FileEntry.FullName
                        ListView1.Items.Add(Item)
                    Next
                Else
                    MsgBox("File Not Found", MsgBoxStyle.Critical)
                End If
            Else
                MsgBox("Please select a folder on the left")
            End If
        Next file
    End Sub

    Private Sub ListView1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Only file drops get the Copy effect. Any other data keeps the default None, so
            ' DragDrop is not raised for it.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub btnFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnFolder.Click
        ' Explorer opens only when the th folder exists relative to the current directory.
        If Directory.Exists(".\th\") Then
            ' The relative path opens the th folder under the launcher's current directory. Quoted,
            ' with the last backslash doubled, both Windows and Mono read the argument as .\th\
            Process.Start("explorer.exe", """.\th\\""")
        Else : MsgBox("Folder not found, restart program", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Only fills txtEoSD with the chosen path; the path is not checked or saved here.
    ''' </summary>
    Private Sub btnEoSDbrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnEoSDbrowse.Click
        Dim dlg As New OpenFileDialog
        dlg.InitialDirectory = ""
        dlg.Filter = "All Files (*.*)|*.*|Executable Files (*.exe, *.bat, *.lnk)|*.exe;*.bat;*.lnk"
        dlg.FilterIndex = 2
        dlg.RestoreDirectory = True
        dlg.Title = "Browsing for EoSD"

        If dlg.ShowDialog() = DialogResult.OK Then
            'File exists?
            txtEoSD.Text = dlg.FileName
        End If
    End Sub
End Class
End Namespace
