Namespace play_touhou_vb
    Partial Class main
        Inherits System.Windows.Forms.Form

        Friend WithEvents mnuUFO As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents mnuUFOCustom As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuIaMP As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents mnuIaMPCustom As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuSWR As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents mnuSWRCustom As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuUNL As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents mnuUNLCustom As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuHM As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents mnuHMCustom As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuStB As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents mnuStBCustom As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
        Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
        Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
        Friend WithEvents btnISCbrowse As System.Windows.Forms.Button
        Friend WithEvents txtISC As System.Windows.Forms.TextBox
        Friend WithEvents Label14 As System.Windows.Forms.Label
        Friend WithEvents btnGFWbrowse As System.Windows.Forms.Button
        Friend WithEvents txtGFW As System.Windows.Forms.TextBox
        Friend WithEvents Label15 As System.Windows.Forms.Label
        Friend WithEvents btnDSbrowse As System.Windows.Forms.Button
        Friend WithEvents txtDS As System.Windows.Forms.TextBox
        Friend WithEvents Label16 As System.Windows.Forms.Label
        Friend WithEvents btnStBbrowse As System.Windows.Forms.Button
        Friend WithEvents txtStB As System.Windows.Forms.TextBox
        Friend WithEvents Label17 As System.Windows.Forms.Label
        Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
        Friend WithEvents btnDDCbrowse As System.Windows.Forms.Button
        Friend WithEvents txtDDC As System.Windows.Forms.TextBox
        Friend WithEvents Label9 As System.Windows.Forms.Label
        Friend WithEvents btnTDbrowse As System.Windows.Forms.Button
        Friend WithEvents txtTD As System.Windows.Forms.TextBox
        Friend WithEvents Label8 As System.Windows.Forms.Label
        Friend WithEvents btnUFObrowse As System.Windows.Forms.Button
        Friend WithEvents txtUFO As System.Windows.Forms.TextBox
        Friend WithEvents Label7 As System.Windows.Forms.Label
        Friend WithEvents btnSAbrowse As System.Windows.Forms.Button
        Friend WithEvents txtSA As System.Windows.Forms.TextBox
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents btnMoFbrowse As System.Windows.Forms.Button
        Friend WithEvents txtMoF As System.Windows.Forms.TextBox
        Friend WithEvents Label5 As System.Windows.Forms.Label
        Friend WithEvents btnPoFVbrowse As System.Windows.Forms.Button
        Friend WithEvents txtPoFV As System.Windows.Forms.TextBox
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents btnINbrowse As System.Windows.Forms.Button
        Friend WithEvents txtIN As System.Windows.Forms.TextBox
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents btnPCBbrowse As System.Windows.Forms.Button
    End Class
End Namespace
