''' <summary>The Fan games tab, its dialogs and the tray's Fan games menu.</summary>
<TestFixture>
Public Class FanTests
    ''' <summary>
    ''' The main form under test; tests that close and reopen the launcher store the new instance
    ''' here, because Node, Listed and Open read the tree and list through this field.
    ''' </summary>
    Private form As play_touhou_vb.main

    <SetUp>
    Public Sub Start()
        Helpers.Clean()
        ' The folder is made before Show because the tree is built when the form loads; tests that
        ' add a folder on disk later close and reopen the launcher for the same reason.
        Directory.CreateDirectory(InFolder("th", "fan", "shmups"))
        form = Launcher.Show()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        ' Closes dialogs left open by a test, such as rename or new folder, before the main form.
        ' ToList takes a copy first, since closing a form changes Application.OpenForms while it
        ' is being walked.
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList()
            dialog.Close()
        Next
        ' Launcher.Close also clears the default instance, so the next SetUp's Show builds a fresh
        ' form that reads the disk again.
        Launcher.Close()
    End Sub

    ''' <summary>
    ''' Searches the whole tree in pre-order and takes the first match. First throws when no node
    ''' has that text, so a folder missing from the tree fails the test here.
    ''' </summary>
    Private Function Node(name As String) As TreeNode
        Return All(form.TreeView1.Nodes).First(Function(n) n.Text = name)
    End Function

    Private Shared Function All(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Each node comes before its children. For the nested test, this gives fan, shmups, old.
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(All(n.Nodes)))
    End Function

    ''' <summary>Clicks a folder in the tree, as a user does.</summary>
    Private Sub Open(name As String)
        ' The tab is brought forward first, as a user would have it, because Open is also called
        ' right after a restart.
        form.TabControl1.SelectedTab = form.TabPage2
        form.TreeView1.SelectedNode = Node(name)
        ' The node is both selected and given a raised left-button NodeMouseClick, so handlers
        ' keyed to either event see this folder.
        Raise(form.TreeView1, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(Node(name), MouseButtons.Left, 1, 0, 0))
    End Sub

    Private Function Listed() As String()
        ' Texts come in the list's current order. Tests use EqualTo for a single item and
        ' EquivalentTo where the sort order decides the order.
        Return form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Private Sub AddGame(folder As String, name As String)
        Open(folder)
        ' The game's path is queued before the press. The watcher types it into the "Browsing for"
        ' file dialog and presses Open, e.g. name cave gives games/cave/cave.exe.
        Answer(MakeGame(name, name & ".exe"))
        Press(form.btnFanAdd)
    End Sub

    <Test>
    Public Sub AddListsTheShortcutShowsItsTargetAndRunsIt()
        Dim game As String = MakeGame("cave", "cave.exe")
        Open("shmups")
        ' Details view is switched on before adding; the three-column check after the add and
        ' after the drop shows that the refreshed list keeps that view.
        form.DetailsToolStripMenuItem.PerformClick()
        Answer(game)
        Press(form.btnFanAdd)
        Assert.That(File.Exists(InFolder("th", "fan", "shmups", "cave.lnk")))
        Assert.That(Listed(), [Is].EqualTo({"cave"}))
        Assert.That(form.ListView1.Columns.Count, [Is].EqualTo(3))
        form.ListView1.Items(0).Selected = True
        ' Label19 shows the selected shortcut's target, the full path of the game script.
        Assert.That(form.Label19.Text, [Is].EqualTo(game))
        Raise(form.ListView1, "OnDoubleClick", EventArgs.Empty)
        ' The log line is the script's name and its working folder, so this proves the shortcut
        ' started the game in the game's own folder.
        Assert.That(Ran(), [Is].EqualTo({"cave.exe|" & Path.GetDirectoryName(game)}))

        Open("fan")
        ' The fan root lists only its own shortcuts, not those in shmups.
        Assert.That(Listed(), [Is].Empty)
        Open("shmups")
        Dim dropped As String = MakeGame("rain", "rain.exe")
        ' A file dropped on the list becomes a shortcut in the folder that is open, next to cave.
        Raise(form.ListView1, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {dropped}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.That(Listed(), [Is].EquivalentTo({"cave", "rain"}))
        Assert.That(form.ListView1.Columns.Count, [Is].EqualTo(3))
    End Sub

    <Test>
    Public Sub AddOrChangeAFolderWithNoneSelectedAsksForOne()
        form.TreeView1.SelectedNode = Nothing
        ' One OK is queued for each of the three boxes, in order. Answer clears Messages, so only
        ' these three prompts are compared.
        Answer("OK", "OK", "OK")
        Press(form.btnFanAdd)
        form.DeleteFolderToolStripMenuItem.PerformClick()
        form.RenameFolderToolStripMenuItem.PerformClick()
        Assert.That(Messages, [Is].EqualTo({"Please select a folder on the left", "Please select a folder on the left", "Please select a folder on the left"}))
    End Sub

    <Test>
    Public Sub ANestedFolderTakesItsOwnGamesAndIsDeletedAlone()
        Directory.CreateDirectory(InFolder("th", "fan", "shmups", "old"))
        ' Restart so that the tree, built at load, picks up the new nested folder.
        Launcher.Close()
        form = Launcher.Show()
        AddGame("old", "cave")
        Assert.That(File.Exists(InFolder("th", "fan", "shmups", "old", "cave.lnk")))
        Assert.That(Listed(), [Is].EqualTo({"cave"}))
        ' The drop goes to the open folder, old, not to its parent shmups.
        Raise(form.ListView1, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {MakeGame("rain", "rain.exe")}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.That(File.Exists(InFolder("th", "fan", "shmups", "old", "rain.lnk")))
        Answer("Yes")
        form.RandomFangameToolStripMenuItem.PerformClick()
        ' With two shortcuts in old, the question may name either, so both are accepted.
        Assert.That(Messages.Single(), [Is].EqualTo("Play cave?").Or.EqualTo("Play rain?"))
        Answer("Yes")
        form.DeleteFolderToolStripMenuItem.PerformClick()
        Assert.That(Directory.Exists(InFolder("th", "fan", "shmups", "old")), [Is].False)
        ' Deleting old removes only that node; shmups and the root stay.
        Assert.That(All(form.TreeView1.Nodes).Select(Function(n) n.Text), [Is].EquivalentTo({"fan", "shmups"}))
    End Sub

    <Test>
    Public Sub AShortcutWhoseGameWasMovedStaysListed()
        AddGame("shmups", "cave")
        ' Removes the game the shortcut points at; the .lnk stays on disk.
        Directory.Delete(InFolder("games", "cave"), True)
        Launcher.Close()
        form = Launcher.Show()
        ' The start went on to load the saved options.
        Assert.That(form.cmbTheme.SelectedItem, [Is].EqualTo("Light"))
        ' A tray submenu with exactly one entry shows that the dangling shortcut is still listed
        ' there at start.
        Assert.That(form.FanGamesToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).Any(Function(i) i.DropDownItems.Count = 1))
        Open("shmups")
        Assert.That(Listed(), [Is].EqualTo({"cave"}))
        AddGame("shmups", "rain")
        Assert.That(Listed(), [Is].EquivalentTo({"cave", "rain"}))
    End Sub

    <Test>
    Public Sub ViewAndSortAreKeptForTheNextStart()
        Open("fan")
        form.DetailsToolStripMenuItem.PerformClick()
        form.DescendingToolStripMenuItem.PerformClick()
        Launcher.Close()
        ' Reload rereads what was saved, dropping in-memory values, so the new form shows the view
        ' and sort only if the launcher saved them.
        Global.My.MySettings.Default.Reload()
        form = Launcher.Show()
        Open("fan")
        Assert.That(form.ListView1.View, [Is].EqualTo(View.Details))
        Assert.That(form.ListView1.Sorting, [Is].EqualTo(SortOrder.Descending))
    End Sub

    <Test>
    Public Sub DeleteAndRenameChangeTheShortcutNotTheGame()
        AddGame("shmups", "cave")
        AddGame("shmups", "rain")
        AddGame("shmups", "moon")
        ' Selects rain and moon, leaving cave unselected.
        For Each item In form.ListView1.Items.Cast(Of ListViewItem).Where(Function(i) i.Text <> "cave")
            item.Selected = True
        Next
        ' Two Yes answers are queued for the delete's confirmation boxes.
        Answer("Yes", "Yes")
        form.DeleteToolStripMenuItem.PerformClick()
        Assert.That(Listed(), [Is].EqualTo({"cave"}))
        Assert.That(form.ListView1.Columns.Count, [Is].EqualTo(3))
        ' Only the shortcut goes; the game file it pointed at is untouched.
        Assert.That(File.Exists(InFolder("games", "rain", "rain.exe")))

        AddGame("shmups", "moon")
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "cave").Selected = True
        form.RenameToolStripMenuItem.PerformClick()
        Dim dialog = Global.My.MyProject.Forms.rename
        ' The first OK is pressed with the name unchanged and the second with moon. Each shows a
        ' box, hence two OK answers and a count of 2.
        Answer("OK", "OK")
        dialog.btnOK.PerformClick()
        ' A name that another shortcut has is refused, and the dialog stays.
        dialog.txtRename.Text = "moon"
        dialog.btnOK.PerformClick()
        ' Messages(0) is the box for the unchanged name.
        Assert.That(Messages(0), [Is].EqualTo("Please enter a new name or click cancel"))
        Assert.That(Messages.Count, [Is].EqualTo(2))
        Assert.That(File.Exists(InFolder("th", "fan", "shmups", "cave.lnk")))
        dialog.txtRename.Text = "Cave Story"
        dialog.btnOK.PerformClick()
        Assert.That(File.Exists(InFolder("th", "fan", "shmups", "Cave Story.lnk")))
        Assert.That(Listed(), [Is].EquivalentTo({"Cave Story", "moon"}))
        Assert.That(form.ListView1.Columns.Count, [Is].EqualTo(3))
    End Sub

    <Test>
    Public Sub RandomFanGamePlaysOneOfTheFolder()
        ' No fan game yet: nothing to ask about.
        form.RandomFangameToolStripMenuItem.PerformClick()
        form.RandomGameToolStripMenuItem1.PerformClick()
        ' No box was shown by either entry, since Clean emptied Messages and nothing was queued.
        Assert.That(Messages, [Is].Empty)
        AddGame("shmups", "cave")
        Answer("Yes")
        form.RandomFangameToolStripMenuItem.PerformClick()
        Assert.That(Messages, [Is].EqualTo({"Play cave?"}))
        ' The log line proves the random pick started cave in its own folder.
        Assert.That(Ran(), [Is].EqualTo({"cave.exe|" & InFolder("games", "cave")}))
    End Sub

    <Test>
    Public Sub NewDeleteAndRenameFolderChangeTheDiskAndTheTree()
        form.NewFolderToolStripMenuItem.PerformClick()
        Dim made = Global.My.MyProject.Forms.new_folder
        made.txtName.Text = "puzzle"
        ' The new_folder dialog's OK creates th\fan\puzzle and rebuilds the tree, so Open can find
        ' puzzle without a restart.
        made.btnOK.PerformClick()
        Assert.That(Directory.Exists(InFolder("th", "fan", "puzzle")))

        Open("puzzle")
        form.RenameFolderToolStripMenuItem.PerformClick()
        Dim renamed = Global.My.MyProject.Forms.rename_folder
        ' A name that another folder has is refused, and the dialog stays.
        renamed.txtRename.Text = "shmups"
        Answer("OK")
        renamed.btnOK.PerformClick()
        ' A single box shown for the taken name, with puzzle left as it was.
        Assert.That(Messages.Count, [Is].EqualTo(1))
        Assert.That(Directory.Exists(InFolder("th", "fan", "puzzle")))
        renamed.txtRename.Text = "puzzles"
        renamed.btnOK.PerformClick()
        Assert.That(Directory.Exists(InFolder("th", "fan", "puzzles")))
        Assert.That(All(form.TreeView1.Nodes).Select(Function(n) n.Text), [Is].EquivalentTo({"fan", "puzzles", "shmups"}))

        Open("puzzles")
        ' Yes confirms the delete box.
        Answer("Yes")
        form.DeleteFolderToolStripMenuItem.PerformClick()
        Assert.That(Directory.Exists(InFolder("th", "fan", "puzzles")), [Is].False)
        Assert.That(All(form.TreeView1.Nodes).Select(Function(n) n.Text), [Is].EquivalentTo({"fan", "shmups"}))
    End Sub

    <Test>
    Public Sub TheFanFolderIsNeitherDeletedNorRenamed()
        Open("fan")
        Answer("OK")
        form.DeleteFolderToolStripMenuItem.PerformClick()
        Assert.That(Messages, [Is].EqualTo({"Cannot delete 'fan' folder"}))
        ' Four answers are queued for the boxes this rename may show. Only the first message is
        ' checked, and the fan folder must still exist afterwards.
        Answer("OK", "OK", "Yes", "OK")
        form.RenameFolderToolStripMenuItem.PerformClick()
        Global.My.MyProject.Forms.rename_folder.btnOK.PerformClick()
        Assert.That(Messages(0), [Is].EqualTo("Cannot rename 'fan' folder. Please close the rename window."))
        Assert.That(Directory.Exists(InFolder("th", "fan")))
    End Sub

    <Test>
    Public Sub AppLocaleWithoutAppLocSaysSo()
        Answer("OK")
        form.OpenWithAppLocaleToolStripMenuItem.PerformClick()
        ' C:\Windows\AppPatch holds no AppLoc here, so the launcher reports it instead of starting
        ' anything.
        Assert.That(Messages, [Is].EqualTo({"AppLocale not found. Please ensure that it is installed in C:\Windows\AppPatch"}))
    End Sub

    <Test>
    Public Sub TheTrayMenuListsTheFanGamesAtStartAndStartsThem()
        AddGame("shmups", "cave")
        AddGame("fan", "rain")
        Launcher.Close()
        form = Launcher.Show()
        Dim entries = form.FanGamesToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).ToList()
        ' cave sits in the shmups submenu, the first entry with children, while rain, in the fan
        ' root, is a direct entry.
        Dim folder = entries.OfType(Of ToolStripMenuItem).First(Function(i) i.DropDownItems.Count > 0)
        Assert.That(folder.DropDownItems(0).Text, [Is].EqualTo("cave"))
        entries.First(Function(i) i.Text = "rain").PerformClick()
        Assert.That(Ran(), [Is].EqualTo({"rain.exe|" & InFolder("games", "rain")}))
        ' Its random entry picks from the whole fan folder, subfolders included.
        Answer("Yes")
        form.RandomGameToolStripMenuItem1.PerformClick()
        ' rain's run is the first log line, so the random pick is the second and may be either
        ' game.
        Assert.That(Ran(2)(1), [Is].EqualTo("rain.exe|" & InFolder("games", "rain")).Or.EqualTo("cave.exe|" & InFolder("games", "cave")))
    End Sub
End Class
