Namespace play_touhou_vb
Partial Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPCB As System.Windows.Forms.Button
    Friend WithEvents btnEoSD As System.Windows.Forms.Button
    Friend WithEvents btnIN As System.Windows.Forms.Button
    Friend WithEvents btnMoF As System.Windows.Forms.Button
    Friend WithEvents btnPoFV As System.Windows.Forms.Button
    Friend WithEvents btnSA As System.Windows.Forms.Button
    Friend WithEvents btnUFO As System.Windows.Forms.Button
    Friend WithEvents btnTD As System.Windows.Forms.Button
    Friend WithEvents btnDDC As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDS As System.Windows.Forms.Button
    Friend WithEvents btnStB As System.Windows.Forms.Button
    Friend WithEvents btnGFW As System.Windows.Forms.Button
    Friend WithEvents btnISC As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnUNL As System.Windows.Forms.Button
    Friend WithEvents btnSWR As System.Windows.Forms.Button
    Friend WithEvents btnIaMP As System.Windows.Forms.Button
    Friend WithEvents btnHM As System.Windows.Forms.Button
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Tooltip As System.Windows.Forms.ToolTip
    Friend WithEvents mnuEoSDCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTD As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuTDCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTDAppData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEoSD As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPCBCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCB As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDDC As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDDCCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDDCAppData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDSCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSAppData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFW As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuGFWCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWAppData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISC As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuISCCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISCAppData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIN As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuINCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPoFVCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoF As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuMoFCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSA As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSACustom As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
