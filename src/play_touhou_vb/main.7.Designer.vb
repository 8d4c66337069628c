Namespace play_touhou_vb
Partial Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuTDJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTDEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTDcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTDcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTDvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDDCJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDDCJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDDCEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDDCcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDDCcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDDCvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIaMPJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIaMPJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIaMPEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIaMPcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIaMPcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSWRJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSWRJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSWREN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHMJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHMJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHMEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUNLJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUNLJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUNLEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStBJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStBJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStBEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStBcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStBcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStBvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDScfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDScfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGFWvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuISCJP As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
