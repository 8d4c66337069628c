Namespace play_touhou_vb
Partial Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents mnuEoSDJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEoSDEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEoSDcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEoSDJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCBJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCBEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCBcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCBJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEoSDcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCBcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuINJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuINJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuINEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuINcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuINcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEoSDvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPCBvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuINvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFVJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFVJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFVEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFVcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFVcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoFVvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoFJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoFJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoFEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoFcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoFcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoFvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSAJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSAJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSAEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSAcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSAcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSAvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOJPAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOcfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOcfgAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUFOvpatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTDJP As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
