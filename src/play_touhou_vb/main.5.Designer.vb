Namespace play_touhou_vb
Partial Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFolderToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser4 As System.Windows.Forms.WebBrowser
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnFanAdd As System.Windows.Forms.Button
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFanTree As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMS As System.Windows.Forms.CheckBox
    Friend WithEvents chkLLS As System.Windows.Forms.CheckBox
    Friend WithEvents chkPoDD As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoEW As System.Windows.Forms.CheckBox
    Friend WithEvents chkHRtP As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSA As System.Windows.Forms.CheckBox
    Friend WithEvents chkMoF As System.Windows.Forms.CheckBox
    Friend WithEvents chkPoFV As System.Windows.Forms.CheckBox
    Friend WithEvents chkIN As System.Windows.Forms.CheckBox
    Friend WithEvents chkPCB As System.Windows.Forms.CheckBox
    Friend WithEvents chkEoSD As System.Windows.Forms.CheckBox
    Friend WithEvents chkDDC As System.Windows.Forms.CheckBox
    Friend WithEvents chkTD As System.Windows.Forms.CheckBox
    Friend WithEvents chkUFO As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIaMP As System.Windows.Forms.CheckBox
    Friend WithEvents chkHM As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoku As System.Windows.Forms.CheckBox
    Friend WithEvents chkSWR As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents chkISC As System.Windows.Forms.CheckBox
    Friend WithEvents chkGFW As System.Windows.Forms.CheckBox
    Friend WithEvents chkDS As System.Windows.Forms.CheckBox
    Friend WithEvents chkStB As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnChkNone As System.Windows.Forms.Button
    Friend WithEvents btnChkAll As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents chkGreyOut As System.Windows.Forms.CheckBox
    Friend WithEvents OpenWithAppLocaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser5 As System.Windows.Forms.WebBrowser
End Class
End Namespace
