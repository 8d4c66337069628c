' Declares the fields of a Windows Forms window: path text boxes paired with browse buttons and
' labels, a tree view and list view in a split container with an image list and column headers,
' context menus with view, sort and nested submenu items, a tooltip, a tab page and a link label.
' Each control field is Friend WithEvents, so any Handles clause on it follows the field when it
' is reassigned. A Shared counter and a user32 clipboard-viewer import sit beside the controls.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Namespace play_touhou_vb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'Used by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields are Nothing until a control is assigned, so any access before that throws
    ''' NullReferenceException. Assigning a new control detaches Handles-bound handlers from the old
    ''' one and attaches them to the new one.
    ''' </summary>
    Friend WithEvents txtPCB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnEoSDbrowse As System.Windows.Forms.Button
    Friend WithEvents txtEoSD As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnShortcut As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHMbrowse As System.Windows.Forms.Button
    Friend WithEvents txtHM As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnUNLbrowse As System.Windows.Forms.Button
    Friend WithEvents txtUNL As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnSWRbrowse As System.Windows.Forms.Button
    Friend WithEvents txtSWR As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnIaMPbrowse As System.Windows.Forms.Button
    Friend WithEvents txtIaMP As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Column headers appear only while the ListView's View property is Details; in the other views
    ''' they are kept but not drawn.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents mnuFan As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The five child item names match the five values of the ListView View enumeration: LargeIcon,
    ''' SmallIcon, List, Details and Tile.
    ''' </summary>
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LargeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SmallIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents mnuPC98 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel does not open anything itself; clicking a link only raises LinkClicked.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents SortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AscendingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegacyOfLunaticKingdomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Being Shared, there is one value for all instances of main, and it can be read without an
    ''' instance. It starts at 0, and with default overflow checking, incrementing past
    ''' Integer.MaxValue throws OverflowException rather than wrapping.
    ''' </summary>
    Public Shared fangamecount As Integer

    ''' <summary>
    ''' ExactSpelling stops the runtime from adding an A or W suffix when it looks up the entry
    ''' point. The function takes no strings, so CharSet has no effect. SetLastError lets
    ''' Marshal.GetLastWin32Error report a failure. The Win32 call adds the window to the clipboard
    ''' viewer chain and returns the handle of the next window in that chain.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SetClipboardViewer", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function SetClipboardViewer(ByVal hwnd As Integer) As Integer
    End Function

End Class
End Namespace
