Namespace play_touhou_vb
Partial Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuISCJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISCEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISCcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISCcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISCvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOBR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSABR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents mnuDDCrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTDrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSArpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoFrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFVrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuINrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCBrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEoSDrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISCrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStBrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHMrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUNLrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSWRrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIaMPrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkCstmImg As System.Windows.Forms.CheckBox
    Friend WithEvents btnULIL As System.Windows.Forms.Button
    Friend WithEvents btnULILbrowse As System.Windows.Forms.Button
    Friend WithEvents txtULIL As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents chkULIL As System.Windows.Forms.CheckBox
    Friend WithEvents mnuULIL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuULILcustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuULILrpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuULILJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuULILJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuULILEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser7 As System.Windows.Forms.WebBrowser
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents chkTray As System.Windows.Forms.CheckBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents mnuTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainGamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HighlyResponsiveToPrayersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
