Namespace play_touhou_vb
Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.mnuFanTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.mnuFan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LargeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AscendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFolderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenWithAppLocaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomFangameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnLoLK = New System.Windows.Forms.Button()
        Me.mnuLoLK = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuLoLKCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKAppData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoLKvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPC98 = New System.Windows.Forms.Button()
        Me.btnMS = New System.Windows.Forms.Button()
        Me.btnPoDD = New System.Windows.Forms.Button()
        Me.btnSoEW = New System.Windows.Forms.Button()
        Me.btnHRtP = New System.Windows.Forms.Button()
        Me.btnLLS = New System.Windows.Forms.Button()
        Me.btnDDC = New System.Windows.Forms.Button()
        Me.mnuDDC = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDDCCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCAppData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDDCvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnTD = New System.Windows.Forms.Button()
        Me.mnuTD = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTDCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDAppData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTDvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnUFO = New System.Windows.Forms.Button()
        Me.mnuUFO = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuUFOCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUFOBR = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSA = New System.Windows.Forms.Button()
        Me.mnuSA = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSACustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSArpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSAJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSAJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSAEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSAcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSAcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSAvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSABR = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMoF = New System.Windows.Forms.Button()
        Me.mnuMoF = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuMoFCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoFrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoFJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoFJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoFEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoFcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoFcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoFvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPoFV = New System.Windows.Forms.Button()
        Me.mnuPoFV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPoFVCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPoFVrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPoFVJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPoFVJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPoFVEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPoFVcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPoFVcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPoFVvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnIN = New System.Windows.Forms.Button()
        Me.mnuIN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuINCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPCB = New System.Windows.Forms.Button()
        Me.mnuPCB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPCBCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPCBrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPCBJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPCBJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPCBEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPCBcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPCBcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPCBvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnEoSD = New System.Windows.Forms.Button()
        Me.mnuEoSD = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuEoSDCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEoSDrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEoSDJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEoSDJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEoSDEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEoSDcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEoSDcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEoSDvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnISC = New System.Windows.Forms.Button()
        Me.mnuISC = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuISCCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCAppData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuISCvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnGFW = New System.Windows.Forms.Button()
        Me.mnuGFW = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuGFWCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWAppData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGFWvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDS = New System.Windows.Forms.Button()
        Me.mnuDS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDSCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSAppData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDScfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDScfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnStB = New System.Windows.Forms.Button()
        Me.mnuStB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuStBCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStBrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStBJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStBJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStBEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStBcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStBcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStBvpatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnULIL = New System.Windows.Forms.Button()
        Me.mnuULIL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuULILcustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuULILrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuULILJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuULILJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuULILEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnHM = New System.Windows.Forms.Button()
        Me.mnuHM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuHMCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHMrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHMJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHMJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHMEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnUNL = New System.Windows.Forms.Button()
        Me.mnuUNL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuUNLCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUNLrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUNLJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUNLJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUNLEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSWR = New System.Windows.Forms.Button()
        Me.mnuSWR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSWRCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSWRrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSWRJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSWRJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSWREN = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnIaMP = New System.Windows.Forms.Button()
        Me.mnuIaMP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuIaMPCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIaMPrpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIaMPJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIaMPJPAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIaMPEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIaMPcfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIaMPcfgAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSet = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.btnShortcut = New System.Windows.Forms.Button()
        Me.chkAutoClose = New System.Windows.Forms.CheckBox()
        Me.btnRestart = New System.Windows.Forms.Button()
        Me.chkUpdateCheck = New System.Windows.Forms.CheckBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnFanShortcuts = New System.Windows.Forms.Button()
        Me.chkFilePath = New System.Windows.Forms.CheckBox()
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnFanAdd = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnISCbrowse = New System.Windows.Forms.Button()
        Me.txtISC = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnGFWbrowse = New System.Windows.Forms.Button()
        Me.txtGFW = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnDSbrowse = New System.Windows.Forms.Button()
        Me.txtDS = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnStBbrowse = New System.Windows.Forms.Button()
        Me.txtStB = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnLoLKBrowse = New System.Windows.Forms.Button()
        Me.txtLoLK = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnNPIIBrowse = New System.Windows.Forms.Button()
        Me.btnDDCbrowse = New System.Windows.Forms.Button()
        Me.txtNPII = New System.Windows.Forms.TextBox()
        Me.txtDDC = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnTDbrowse = New System.Windows.Forms.Button()
        Me.btnPC98Browse = New System.Windows.Forms.Button()
        Me.txtTD = New System.Windows.Forms.TextBox()
        Me.txtPC98 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnUFObrowse = New System.Windows.Forms.Button()
        Me.txtUFO = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSAbrowse = New System.Windows.Forms.Button()
        Me.txtSA = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnMoFbrowse = New System.Windows.Forms.Button()
        Me.txtMoF = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnPoFVbrowse = New System.Windows.Forms.Button()
        Me.txtPoFV = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnINbrowse = New System.Windows.Forms.Button()
        Me.txtIN = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnPCBbrowse = New System.Windows.Forms.Button()
        Me.txtPCB = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnEoSDbrowse = New System.Windows.Forms.Button()
        Me.txtEoSD = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnULILbrowse = New System.Windows.Forms.Button()
        Me.txtULIL = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnHMbrowse = New System.Windows.Forms.Button()
        Me.txtHM = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnUNLbrowse = New System.Windows.Forms.Button()
        Me.txtUNL = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSWRbrowse = New System.Windows.Forms.Button()
        Me.txtSWR = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnIaMPbrowse = New System.Windows.Forms.Button()
        Me.txtIaMP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lstFan = New System.Windows.Forms.ListBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.WebBrowser4 = New System.Windows.Forms.WebBrowser()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnChkNone = New System.Windows.Forms.Button()
        Me.btnChkAll = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.chkISC = New System.Windows.Forms.CheckBox()
        Me.chkGFW = New System.Windows.Forms.CheckBox()
        Me.chkDS = New System.Windows.Forms.CheckBox()
        Me.chkStB = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.chkULIL = New System.Windows.Forms.CheckBox()
        Me.chkHM = New System.Windows.Forms.CheckBox()
        Me.chkSoku = New System.Windows.Forms.CheckBox()
        Me.chkSWR = New System.Windows.Forms.CheckBox()
        Me.chkIaMP = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.chkLoLK = New System.Windows.Forms.CheckBox()
        Me.chkDDC = New System.Windows.Forms.CheckBox()
        Me.chkTD = New System.Windows.Forms.CheckBox()
        Me.chkUFO = New System.Windows.Forms.CheckBox()
        Me.chkSA = New System.Windows.Forms.CheckBox()
        Me.chkMoF = New System.Windows.Forms.CheckBox()
        Me.chkPoFV = New System.Windows.Forms.CheckBox()
        Me.chkIN = New System.Windows.Forms.CheckBox()
        Me.chkPCB = New System.Windows.Forms.CheckBox()
        Me.chkEoSD = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.chkMS = New System.Windows.Forms.CheckBox()
        Me.chkLLS = New System.Windows.Forms.CheckBox()
        Me.chkPoDD = New System.Windows.Forms.CheckBox()
        Me.chkSoEW = New System.Windows.Forms.CheckBox()
        Me.chkHRtP = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.chkAlwaysTray = New System.Windows.Forms.CheckBox()
        Me.chkTray = New System.Windows.Forms.CheckBox()
        Me.chkCstmImg = New System.Windows.Forms.CheckBox()
        Me.chkGreyOut = New System.Windows.Forms.CheckBox()
        Me.cmbChar = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbTheme = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbLang = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbImgTxt = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.WebBrowser7 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser5 = New System.Windows.Forms.WebBrowser()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RandomGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HighlyResponsiveToPrayersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StoryOfEasternWonderlandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhantasmagoriaOdDimDreamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LotusLandStoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MysticSquareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmbodimentOfScarletDevilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerfectCherryBlossomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImperishableNightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhantasmagoriaOfFlowerViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MountainOfFaithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubterraneanAnimismToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndefinedFantasticObjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenDesiresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoubleDealingCharacterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegacyOfLunaticKingdomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FightingGamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaterialAndMissingPowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScarletWeatherRhapsodyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HisoutensokuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HopelessMasqueradeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrbanLegendInLimboToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherGamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShootTheBulletToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoubleSpoilerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreatFairyWarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpossibleSpellCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FanGamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomGameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.mnuFanTree.SuspendLayout()
        Me.mnuFan.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.mnuLoLK.SuspendLayout()
        Me.mnuDDC.SuspendLayout()
        Me.mnuTD.SuspendLayout()
        Me.mnuUFO.SuspendLayout()
        Me.mnuSA.SuspendLayout()
        Me.mnuMoF.SuspendLayout()
        Me.mnuPoFV.SuspendLayout()
        Me.mnuIN.SuspendLayout()
        Me.mnuPCB.SuspendLayout()
        Me.mnuEoSD.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.mnuISC.SuspendLayout()
        Me.mnuGFW.SuspendLayout()
        Me.mnuDS.SuspendLayout()
        Me.mnuStB.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.mnuULIL.SuspendLayout()
        Me.mnuHM.SuspendLayout()
        Me.mnuUNL.SuspendLayout()
        Me.mnuSWR.SuspendLayout()
        Me.mnuIaMP.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.mnuTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListView1)
        '
        'TreeView1
        '
        Me.TreeView1.ContextMenuStrip = Me.mnuFanTree
        resources.ApplyResources(Me.TreeView1, "TreeView1")
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Name = "TreeView1"
        '
        'mnuFanTree
        '
        Me.mnuFanTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFolderToolStripMenuItem, Me.DeleteFolderToolStripMenuItem, Me.RenameFolderToolStripMenuItem})
        Me.mnuFanTree.Name = "mnuFanTree"
        resources.ApplyResources(Me.mnuFanTree, "mnuFanTree")
        '
        'NewFolderToolStripMenuItem
        '
        Me.NewFolderToolStripMenuItem.Name = "NewFolderToolStripMenuItem"
        resources.ApplyResources(Me.NewFolderToolStripMenuItem, "NewFolderToolStripMenuItem")
        '
        'DeleteFolderToolStripMenuItem
        '
        Me.DeleteFolderToolStripMenuItem.Name = "DeleteFolderToolStripMenuItem"
        resources.ApplyResources(Me.DeleteFolderToolStripMenuItem, "DeleteFolderToolStripMenuItem")
        '
        'RenameFolderToolStripMenuItem
        '
        Me.RenameFolderToolStripMenuItem.Name = "RenameFolderToolStripMenuItem"
        resources.ApplyResources(Me.RenameFolderToolStripMenuItem, "RenameFolderToolStripMenuItem")
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        resources.ApplyResources(Me.ImageList1, "ImageList1")
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ListView1
        '
        Me.ListView1.AllowDrop = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.ContextMenuStrip = Me.mnuFan
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'mnuFan
        '
        Me.mnuFan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem, Me.SortToolStripMenuItem, Me.ToolStripSeparator2, Me.OpenFolderToolStripMenuItem1, Me.OpenWithAppLocaleToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.RenameToolStripMenuItem, Me.RandomFangameToolStripMenuItem})
        Me.mnuFan.Name = "mnuFan"
        resources.ApplyResources(Me.mnuFan, "mnuFan")
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LargeIconsToolStripMenuItem, Me.SmallIconsToolStripMenuItem, Me.ListToolStripMenuItem, Me.DetailsToolStripMenuItem, Me.TileToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        '
        'LargeIconsToolStripMenuItem
        '
        Me.LargeIconsToolStripMenuItem.Name = "LargeIconsToolStripMenuItem"
        resources.ApplyResources(Me.LargeIconsToolStripMenuItem, "LargeIconsToolStripMenuItem")
        '
        'SmallIconsToolStripMenuItem
        '
        Me.SmallIconsToolStripMenuItem.Name = "SmallIconsToolStripMenuItem"
        resources.ApplyResources(Me.SmallIconsToolStripMenuItem, "SmallIconsToolStripMenuItem")
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        resources.ApplyResources(Me.ListToolStripMenuItem, "ListToolStripMenuItem")
        '
        'DetailsToolStripMenuItem
        '
        Me.DetailsToolStripMenuItem.Name = "DetailsToolStripMenuItem"
        resources.ApplyResources(Me.DetailsToolStripMenuItem, "DetailsToolStripMenuItem")
        '
        'TileToolStripMenuItem
        '
        Me.TileToolStripMenuItem.Name = "TileToolStripMenuItem"
        resources.ApplyResources(Me.TileToolStripMenuItem, "TileToolStripMenuItem")
        '
        'SortToolStripMenuItem
        '
        Me.SortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AscendingToolStripMenuItem, Me.DescendingToolStripMenuItem})
        Me.SortToolStripMenuItem.Name = "SortToolStripMenuItem"
        resources.ApplyResources(Me.SortToolStripMenuItem, "SortToolStripMenuItem")
        '
        'AscendingToolStripMenuItem
        '
        Me.AscendingToolStripMenuItem.Name = "AscendingToolStripMenuItem"
        resources.ApplyResources(Me.AscendingToolStripMenuItem, "AscendingToolStripMenuItem")
        '
        'DescendingToolStripMenuItem
        '
        Me.DescendingToolStripMenuItem.Name = "DescendingToolStripMenuItem"
        resources.ApplyResources(Me.DescendingToolStripMenuItem, "DescendingToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'OpenFolderToolStripMenuItem1
        '
        Me.OpenFolderToolStripMenuItem1.Name = "OpenFolderToolStripMenuItem1"
        resources.ApplyResources(Me.OpenFolderToolStripMenuItem1, "OpenFolderToolStripMenuItem1")
        '
        'OpenWithAppLocaleToolStripMenuItem
        '
        Me.OpenWithAppLocaleToolStripMenuItem.Name = "OpenWithAppLocaleToolStripMenuItem"
        resources.ApplyResources(Me.OpenWithAppLocaleToolStripMenuItem, "OpenWithAppLocaleToolStripMenuItem")
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        resources.ApplyResources(Me.DeleteToolStripMenuItem, "DeleteToolStripMenuItem")
        '
        'RenameToolStripMenuItem
        '
        Me.RenameToolStripMenuItem.Name = "RenameToolStripMenuItem"
        resources.ApplyResources(Me.RenameToolStripMenuItem, "RenameToolStripMenuItem")
        '
        'RandomFangameToolStripMenuItem
        '
        Me.RandomFangameToolStripMenuItem.Name = "RandomFangameToolStripMenuItem"
        resources.ApplyResources(Me.RandomFangameToolStripMenuItem, "RandomFangameToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnLoLK)
        Me.GroupBox1.Controls.Add(Me.btnPC98)
        Me.GroupBox1.Controls.Add(Me.btnMS)
        Me.GroupBox1.Controls.Add(Me.btnPoDD)
        Me.GroupBox1.Controls.Add(Me.btnSoEW)
        Me.GroupBox1.Controls.Add(Me.btnHRtP)
        Me.GroupBox1.Controls.Add(Me.btnLLS)
        Me.GroupBox1.Controls.Add(Me.btnDDC)
        Me.GroupBox1.Controls.Add(Me.btnTD)
        Me.GroupBox1.Controls.Add(Me.btnUFO)
        Me.GroupBox1.Controls.Add(Me.btnSA)
        Me.GroupBox1.Controls.Add(Me.btnMoF)
        Me.GroupBox1.Controls.Add(Me.btnPoFV)
        Me.GroupBox1.Controls.Add(Me.btnIN)
        Me.GroupBox1.Controls.Add(Me.btnPCB)
        Me.GroupBox1.Controls.Add(Me.btnEoSD)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'btnLoLK
        '
        Me.btnLoLK.BackgroundImage = My.Resources.Resources.lolk
        resources.ApplyResources(Me.btnLoLK, "btnLoLK")
        Me.btnLoLK.ContextMenuStrip = Me.mnuLoLK
        Me.btnLoLK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoLK.ForeColor = System.Drawing.SystemColors.Window
        Me.btnLoLK.Name = "btnLoLK"
        Me.Tooltip.SetToolTip(Me.btnLoLK, resources.GetString("btnLoLK.ToolTip"))
        Me.btnLoLK.UseVisualStyleBackColor = True
        '
        'mnuLoLK
        '
        Me.mnuLoLK.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoLKCustom, Me.mnuLoLKAppData, Me.mnuLoLKrpy, Me.mnuLoLKJP, Me.mnuLoLKEN, Me.mnuLoLKcfg, Me.mnuLoLKvpatch})
        Me.mnuLoLK.Name = "mnuLoLK"
        resources.ApplyResources(Me.mnuLoLK, "mnuLoLK")
        '
        'mnuLoLKCustom
        '
        Me.mnuLoLKCustom.Name = "mnuLoLKCustom"
        resources.ApplyResources(Me.mnuLoLKCustom, "mnuLoLKCustom")
        '
        'mnuLoLKAppData
        '
        Me.mnuLoLKAppData.Name = "mnuLoLKAppData"
        resources.ApplyResources(Me.mnuLoLKAppData, "mnuLoLKAppData")
        '
        'mnuLoLKrpy
        '
        Me.mnuLoLKrpy.Name = "mnuLoLKrpy"
        resources.ApplyResources(Me.mnuLoLKrpy, "mnuLoLKrpy")
        '
        'mnuLoLKJP
        '
        Me.mnuLoLKJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoLKJPAL})
        Me.mnuLoLKJP.Name = "mnuLoLKJP"
        resources.ApplyResources(Me.mnuLoLKJP, "mnuLoLKJP")
        '
        'mnuLoLKJPAL
        '
        Me.mnuLoLKJPAL.Name = "mnuLoLKJPAL"
        resources.ApplyResources(Me.mnuLoLKJPAL, "mnuLoLKJPAL")
        '
        'mnuLoLKEN
        '
        Me.mnuLoLKEN.Name = "mnuLoLKEN"
        resources.ApplyResources(Me.mnuLoLKEN, "mnuLoLKEN")
        '
        'mnuLoLKcfg
        '
        Me.mnuLoLKcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoLKcfgAL})
        Me.mnuLoLKcfg.Name = "mnuLoLKcfg"
        resources.ApplyResources(Me.mnuLoLKcfg, "mnuLoLKcfg")
        '
        'mnuLoLKcfgAL
        '
        Me.mnuLoLKcfgAL.Name = "mnuLoLKcfgAL"
        resources.ApplyResources(Me.mnuLoLKcfgAL, "mnuLoLKcfgAL")
        '
        'mnuLoLKvpatch
        '
        Me.mnuLoLKvpatch.Name = "mnuLoLKvpatch"
        resources.ApplyResources(Me.mnuLoLKvpatch, "mnuLoLKvpatch")
        '
        'btnPC98
        '
        Me.btnPC98.BackgroundImage = My.Resources.Resources.random
        resources.ApplyResources(Me.btnPC98, "btnPC98")
        Me.btnPC98.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPC98.ForeColor = System.Drawing.SystemColors.Window
        Me.btnPC98.Name = "btnPC98"
        Me.Tooltip.SetToolTip(Me.btnPC98, resources.GetString("btnPC98.ToolTip"))
        Me.btnPC98.UseVisualStyleBackColor = True
        '
        'btnMS
        '
        Me.btnMS.BackgroundImage = My.Resources.Resources.ms
        resources.ApplyResources(Me.btnMS, "btnMS")
        Me.btnMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMS.ForeColor = System.Drawing.SystemColors.Window
        Me.btnMS.Name = "btnMS"
        Me.Tooltip.SetToolTip(Me.btnMS, resources.GetString("btnMS.ToolTip"))
        Me.btnMS.UseVisualStyleBackColor = True
        '
        'btnPoDD
        '
        Me.btnPoDD.BackgroundImage = My.Resources.Resources.podd
        resources.ApplyResources(Me.btnPoDD, "btnPoDD")
        Me.btnPoDD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPoDD.ForeColor = System.Drawing.SystemColors.Window
        Me.btnPoDD.Name = "btnPoDD"
        Me.Tooltip.SetToolTip(Me.btnPoDD, resources.GetString("btnPoDD.ToolTip"))
        Me.btnPoDD.UseVisualStyleBackColor = True
        '
        'btnSoEW
        '
        Me.btnSoEW.BackgroundImage = My.Resources.Resources.soew
        resources.ApplyResources(Me.btnSoEW, "btnSoEW")
        Me.btnSoEW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSoEW.ForeColor = System.Drawing.SystemColors.Window
        Me.btnSoEW.Name = "btnSoEW"
        Me.Tooltip.SetToolTip(Me.btnSoEW, resources.GetString("btnSoEW.ToolTip"))
        Me.btnSoEW.UseVisualStyleBackColor = True
        '
        'btnHRtP
        '
        resources.ApplyResources(Me.btnHRtP, "btnHRtP")
        Me.btnHRtP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHRtP.ForeColor = System.Drawing.Color.Black
        Me.btnHRtP.Name = "btnHRtP"
        Me.Tooltip.SetToolTip(Me.btnHRtP, resources.GetString("btnHRtP.ToolTip"))
        Me.btnHRtP.UseVisualStyleBackColor = True
        '
        'btnLLS
        '
        resources.ApplyResources(Me.btnLLS, "btnLLS")
        Me.btnLLS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLLS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLLS.Name = "btnLLS"
        Me.Tooltip.SetToolTip(Me.btnLLS, resources.GetString("btnLLS.ToolTip"))
        Me.btnLLS.UseVisualStyleBackColor = True
        '
        'btnDDC
        '
        Me.btnDDC.BackgroundImage = My.Resources.Resources.ddc
        resources.ApplyResources(Me.btnDDC, "btnDDC")
        Me.btnDDC.ContextMenuStrip = Me.mnuDDC
        Me.btnDDC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDDC.ForeColor = System.Drawing.SystemColors.Window
        Me.btnDDC.Name = "btnDDC"
        Me.Tooltip.SetToolTip(Me.btnDDC, resources.GetString("btnDDC.ToolTip"))
        Me.btnDDC.UseVisualStyleBackColor = True
        '
        'mnuDDC
        '
        Me.mnuDDC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDDCCustom, Me.mnuDDCAppData, Me.mnuDDCrpy, Me.mnuDDCJP, Me.mnuDDCEN, Me.mnuDDCcfg, Me.mnuDDCvpatch})
        Me.mnuDDC.Name = "mnuDDC"
        resources.ApplyResources(Me.mnuDDC, "mnuDDC")
        '
        'mnuDDCCustom
        '
        Me.mnuDDCCustom.Name = "mnuDDCCustom"
        resources.ApplyResources(Me.mnuDDCCustom, "mnuDDCCustom")
        '
        'mnuDDCAppData
        '
        Me.mnuDDCAppData.Name = "mnuDDCAppData"
        resources.ApplyResources(Me.mnuDDCAppData, "mnuDDCAppData")
        '
        'mnuDDCrpy
        '
        Me.mnuDDCrpy.Name = "mnuDDCrpy"
        resources.ApplyResources(Me.mnuDDCrpy, "mnuDDCrpy")
        '
        'mnuDDCJP
        '
        Me.mnuDDCJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDDCJPAL})
        Me.mnuDDCJP.Name = "mnuDDCJP"
        resources.ApplyResources(Me.mnuDDCJP, "mnuDDCJP")
        '
        'mnuDDCJPAL
        '
        Me.mnuDDCJPAL.Name = "mnuDDCJPAL"
        resources.ApplyResources(Me.mnuDDCJPAL, "mnuDDCJPAL")
        '
        'mnuDDCEN
        '
        Me.mnuDDCEN.Name = "mnuDDCEN"
        resources.ApplyResources(Me.mnuDDCEN, "mnuDDCEN")
        '
        'mnuDDCcfg
        '
        Me.mnuDDCcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDDCcfgAL})
        Me.mnuDDCcfg.Name = "mnuDDCcfg"
        resources.ApplyResources(Me.mnuDDCcfg, "mnuDDCcfg")
        '
        'mnuDDCcfgAL
        '
        Me.mnuDDCcfgAL.Name = "mnuDDCcfgAL"
        resources.ApplyResources(Me.mnuDDCcfgAL, "mnuDDCcfgAL")
        '
        'mnuDDCvpatch
        '
        Me.mnuDDCvpatch.Name = "mnuDDCvpatch"
        resources.ApplyResources(Me.mnuDDCvpatch, "mnuDDCvpatch")
        '
        'btnTD
        '
        Me.btnTD.BackgroundImage = My.Resources.Resources.td
        resources.ApplyResources(Me.btnTD, "btnTD")
        Me.btnTD.ContextMenuStrip = Me.mnuTD
        Me.btnTD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTD.ForeColor = System.Drawing.SystemColors.Window
        Me.btnTD.Name = "btnTD"
        Me.Tooltip.SetToolTip(Me.btnTD, resources.GetString("btnTD.ToolTip"))
        Me.btnTD.UseVisualStyleBackColor = True
        '
        'mnuTD
        '
        Me.mnuTD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTDCustom, Me.mnuTDAppData, Me.mnuTDrpy, Me.mnuTDJP, Me.mnuTDEN, Me.mnuTDcfg, Me.mnuTDvpatch})
        Me.mnuTD.Name = "mnuTD"
        resources.ApplyResources(Me.mnuTD, "mnuTD")
        '
        'mnuTDCustom
        '
        Me.mnuTDCustom.Name = "mnuTDCustom"
        resources.ApplyResources(Me.mnuTDCustom, "mnuTDCustom")
        '
        'mnuTDAppData
        '
        Me.mnuTDAppData.Name = "mnuTDAppData"
        resources.ApplyResources(Me.mnuTDAppData, "mnuTDAppData")
        '
        'mnuTDrpy
        '
        Me.mnuTDrpy.Name = "mnuTDrpy"
        resources.ApplyResources(Me.mnuTDrpy, "mnuTDrpy")
        '
        'mnuTDJP
        '
        Me.mnuTDJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTDJPAL})
        Me.mnuTDJP.Name = "mnuTDJP"
        resources.ApplyResources(Me.mnuTDJP, "mnuTDJP")
        '
        'mnuTDJPAL
        '
        Me.mnuTDJPAL.Name = "mnuTDJPAL"
        resources.ApplyResources(Me.mnuTDJPAL, "mnuTDJPAL")
        '
        'mnuTDEN
        '
        Me.mnuTDEN.Name = "mnuTDEN"
        resources.ApplyResources(Me.mnuTDEN, "mnuTDEN")
        '
        'mnuTDcfg
        '
        Me.mnuTDcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTDcfgAL})
        Me.mnuTDcfg.Name = "mnuTDcfg"
        resources.ApplyResources(Me.mnuTDcfg, "mnuTDcfg")
        '
        'mnuTDcfgAL
        '
        Me.mnuTDcfgAL.Name = "mnuTDcfgAL"
        resources.ApplyResources(Me.mnuTDcfgAL, "mnuTDcfgAL")
        '
        'mnuTDvpatch
        '
        Me.mnuTDvpatch.Name = "mnuTDvpatch"
        resources.ApplyResources(Me.mnuTDvpatch, "mnuTDvpatch")
        '
        'btnUFO
        '
        Me.btnUFO.BackgroundImage = My.Resources.Resources.ufo
        resources.ApplyResources(Me.btnUFO, "btnUFO")
        Me.btnUFO.ContextMenuStrip = Me.mnuUFO
        Me.btnUFO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUFO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnUFO.Name = "btnUFO"
        Me.Tooltip.SetToolTip(Me.btnUFO, resources.GetString("btnUFO.ToolTip"))
        Me.btnUFO.UseVisualStyleBackColor = True
        '
        'mnuUFO
        '
        Me.mnuUFO.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUFOCustom, Me.mnuUFOrpy, Me.mnuUFOJP, Me.mnuUFOEN, Me.mnuUFOcfg, Me.mnuUFOvpatch, Me.mnuUFOBR})
        Me.mnuUFO.Name = "mnuUFO"
        resources.ApplyResources(Me.mnuUFO, "mnuUFO")
        '
        'mnuUFOCustom
        '
        Me.mnuUFOCustom.Name = "mnuUFOCustom"
        resources.ApplyResources(Me.mnuUFOCustom, "mnuUFOCustom")
        '
        'mnuUFOrpy
        '
        Me.mnuUFOrpy.Name = "mnuUFOrpy"
        resources.ApplyResources(Me.mnuUFOrpy, "mnuUFOrpy")
        '
        'mnuUFOJP
        '
        Me.mnuUFOJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUFOJPAL})
        Me.mnuUFOJP.Name = "mnuUFOJP"
        resources.ApplyResources(Me.mnuUFOJP, "mnuUFOJP")
        '
        'mnuUFOJPAL
        '
        Me.mnuUFOJPAL.Name = "mnuUFOJPAL"
        resources.ApplyResources(Me.mnuUFOJPAL, "mnuUFOJPAL")
        '
        'mnuUFOEN
        '
        Me.mnuUFOEN.Name = "mnuUFOEN"
        resources.ApplyResources(Me.mnuUFOEN, "mnuUFOEN")
        '
        'mnuUFOcfg
        '
        Me.mnuUFOcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUFOcfgAL})
        Me.mnuUFOcfg.Name = "mnuUFOcfg"
        resources.ApplyResources(Me.mnuUFOcfg, "mnuUFOcfg")
        '
        'mnuUFOcfgAL
        '
        Me.mnuUFOcfgAL.Name = "mnuUFOcfgAL"
        resources.ApplyResources(Me.mnuUFOcfgAL, "mnuUFOcfgAL")
        '
        'mnuUFOvpatch
        '
        Me.mnuUFOvpatch.Name = "mnuUFOvpatch"
        resources.ApplyResources(Me.mnuUFOvpatch, "mnuUFOvpatch")
        '
        'mnuUFOBR
        '
        Me.mnuUFOBR.Name = "mnuUFOBR"
        resources.ApplyResources(Me.mnuUFOBR, "mnuUFOBR")
        '
        'btnSA
        '
        Me.btnSA.BackgroundImage = My.Resources.Resources.sa
        resources.ApplyResources(Me.btnSA, "btnSA")
        Me.btnSA.ContextMenuStrip = Me.mnuSA
        Me.btnSA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSA.ForeColor = System.Drawing.SystemColors.Window
        Me.btnSA.Name = "btnSA"
        Me.Tooltip.SetToolTip(Me.btnSA, resources.GetString("btnSA.ToolTip"))
        Me.btnSA.UseVisualStyleBackColor = True
        '
        'mnuSA
        '
        Me.mnuSA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSACustom, Me.mnuSArpy, Me.mnuSAJP, Me.mnuSAEN, Me.mnuSAcfg, Me.mnuSAvpatch, Me.mnuSABR})
        Me.mnuSA.Name = "mnuSA"
        resources.ApplyResources(Me.mnuSA, "mnuSA")
        '
        'mnuSACustom
        '
        Me.mnuSACustom.Name = "mnuSACustom"
        resources.ApplyResources(Me.mnuSACustom, "mnuSACustom")
        '
        'mnuSArpy
        '
        Me.mnuSArpy.Name = "mnuSArpy"
        resources.ApplyResources(Me.mnuSArpy, "mnuSArpy")
        '
        'mnuSAJP
        '
        Me.mnuSAJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSAJPAL})
        Me.mnuSAJP.Name = "mnuSAJP"
        resources.ApplyResources(Me.mnuSAJP, "mnuSAJP")
        '
        'mnuSAJPAL
        '
        Me.mnuSAJPAL.Name = "mnuSAJPAL"
        resources.ApplyResources(Me.mnuSAJPAL, "mnuSAJPAL")
        '
        'mnuSAEN
        '
        Me.mnuSAEN.Name = "mnuSAEN"
        resources.ApplyResources(Me.mnuSAEN, "mnuSAEN")
        '
        'mnuSAcfg
        '
        Me.mnuSAcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSAcfgAL})
        Me.mnuSAcfg.Name = "mnuSAcfg"
        resources.ApplyResources(Me.mnuSAcfg, "mnuSAcfg")
        '
        'mnuSAcfgAL
        '
        Me.mnuSAcfgAL.Name = "mnuSAcfgAL"
        resources.ApplyResources(Me.mnuSAcfgAL, "mnuSAcfgAL")
        '
        'mnuSAvpatch
        '
        Me.mnuSAvpatch.Name = "mnuSAvpatch"
        resources.ApplyResources(Me.mnuSAvpatch, "mnuSAvpatch")
        '
        'mnuSABR
        '
        Me.mnuSABR.Name = "mnuSABR"
        resources.ApplyResources(Me.mnuSABR, "mnuSABR")
        '
        'btnMoF
        '
        Me.btnMoF.BackgroundImage = My.Resources.Resources.mof
        resources.ApplyResources(Me.btnMoF, "btnMoF")
        Me.btnMoF.ContextMenuStrip = Me.mnuMoF
        Me.btnMoF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoF.ForeColor = System.Drawing.SystemColors.Window
        Me.btnMoF.Name = "btnMoF"
        Me.Tooltip.SetToolTip(Me.btnMoF, resources.GetString("btnMoF.ToolTip"))
        Me.btnMoF.UseVisualStyleBackColor = True
        '
        'mnuMoF
        '
        Me.mnuMoF.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMoFCustom, Me.mnuMoFrpy, Me.mnuMoFJP, Me.mnuMoFEN, Me.mnuMoFcfg, Me.mnuMoFvpatch})
        Me.mnuMoF.Name = "mnuMoF"
        resources.ApplyResources(Me.mnuMoF, "mnuMoF")
        '
        'mnuMoFCustom
        '
        Me.mnuMoFCustom.Name = "mnuMoFCustom"
        resources.ApplyResources(Me.mnuMoFCustom, "mnuMoFCustom")
        '
        'mnuMoFrpy
        '
        Me.mnuMoFrpy.Name = "mnuMoFrpy"
        resources.ApplyResources(Me.mnuMoFrpy, "mnuMoFrpy")
        '
        'mnuMoFJP
        '
        Me.mnuMoFJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMoFJPAL})
        Me.mnuMoFJP.Name = "mnuMoFJP"
        resources.ApplyResources(Me.mnuMoFJP, "mnuMoFJP")
        '
        'mnuMoFJPAL
        '
        Me.mnuMoFJPAL.Name = "mnuMoFJPAL"
        resources.ApplyResources(Me.mnuMoFJPAL, "mnuMoFJPAL")
        '
        'mnuMoFEN
        '
        Me.mnuMoFEN.Name = "mnuMoFEN"
        resources.ApplyResources(Me.mnuMoFEN, "mnuMoFEN")
        '
        'mnuMoFcfg
        '
        Me.mnuMoFcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMoFcfgAL})
        Me.mnuMoFcfg.Name = "mnuMoFcfg"
        resources.ApplyResources(Me.mnuMoFcfg, "mnuMoFcfg")
        '
        'mnuMoFcfgAL
        '
        Me.mnuMoFcfgAL.Name = "mnuMoFcfgAL"
        resources.ApplyResources(Me.mnuMoFcfgAL, "mnuMoFcfgAL")
        '
        'mnuMoFvpatch
        '
        Me.mnuMoFvpatch.Name = "mnuMoFvpatch"
        resources.ApplyResources(Me.mnuMoFvpatch, "mnuMoFvpatch")
        '
        'btnPoFV
        '
        Me.btnPoFV.BackgroundImage = My.Resources.Resources.pofv
        resources.ApplyResources(Me.btnPoFV, "btnPoFV")
        Me.btnPoFV.ContextMenuStrip = Me.mnuPoFV
        Me.btnPoFV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPoFV.ForeColor = System.Drawing.Color.White
        Me.btnPoFV.Name = "btnPoFV"
        Me.Tooltip.SetToolTip(Me.btnPoFV, resources.GetString("btnPoFV.ToolTip"))
        Me.btnPoFV.UseVisualStyleBackColor = True
        '
        'mnuPoFV
        '
        Me.mnuPoFV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPoFVCustom, Me.mnuPoFVrpy, Me.mnuPoFVJP, Me.mnuPoFVEN, Me.mnuPoFVcfg, Me.mnuPoFVvpatch})
        Me.mnuPoFV.Name = "mnuPoFV"
        resources.ApplyResources(Me.mnuPoFV, "mnuPoFV")
        '
        'mnuPoFVCustom
        '
        Me.mnuPoFVCustom.Name = "mnuPoFVCustom"
        resources.ApplyResources(Me.mnuPoFVCustom, "mnuPoFVCustom")
        '
        'mnuPoFVrpy
        '
        Me.mnuPoFVrpy.Name = "mnuPoFVrpy"
        resources.ApplyResources(Me.mnuPoFVrpy, "mnuPoFVrpy")
        '
        'mnuPoFVJP
        '
        Me.mnuPoFVJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPoFVJPAL})
        Me.mnuPoFVJP.Name = "mnuPoFVJP"
        resources.ApplyResources(Me.mnuPoFVJP, "mnuPoFVJP")
        '
        'mnuPoFVJPAL
        '
        Me.mnuPoFVJPAL.Name = "mnuPoFVJPAL"
        resources.ApplyResources(Me.mnuPoFVJPAL, "mnuPoFVJPAL")
        '
        'mnuPoFVEN
        '
        Me.mnuPoFVEN.Name = "mnuPoFVEN"
        resources.ApplyResources(Me.mnuPoFVEN, "mnuPoFVEN")
        '
        'mnuPoFVcfg
        '
        Me.mnuPoFVcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPoFVcfgAL})
        Me.mnuPoFVcfg.Name = "mnuPoFVcfg"
        resources.ApplyResources(Me.mnuPoFVcfg, "mnuPoFVcfg")
        '
        'mnuPoFVcfgAL
        '
        Me.mnuPoFVcfgAL.Name = "mnuPoFVcfgAL"
        resources.ApplyResources(Me.mnuPoFVcfgAL, "mnuPoFVcfgAL")
        '
        'mnuPoFVvpatch
        '
        Me.mnuPoFVvpatch.Name = "mnuPoFVvpatch"
        resources.ApplyResources(Me.mnuPoFVvpatch, "mnuPoFVvpatch")
        '
        'btnIN
        '
        resources.ApplyResources(Me.btnIN, "btnIN")
        Me.btnIN.ContextMenuStrip = Me.mnuIN
        Me.btnIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIN.ForeColor = System.Drawing.SystemColors.Window
        Me.btnIN.Name = "btnIN"
        Me.Tooltip.SetToolTip(Me.btnIN, resources.GetString("btnIN.ToolTip"))
        Me.btnIN.UseVisualStyleBackColor = True
        '
        'mnuIN
        '
        Me.mnuIN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuINCustom, Me.mnuINrpy, Me.mnuINJP, Me.mnuINEN, Me.mnuINcfg, Me.mnuINvpatch})
        Me.mnuIN.Name = "mnuIN"
        resources.ApplyResources(Me.mnuIN, "mnuIN")
        '
        'mnuINCustom
        '
        Me.mnuINCustom.Name = "mnuINCustom"
        resources.ApplyResources(Me.mnuINCustom, "mnuINCustom")
        '
        'mnuINrpy
        '
        Me.mnuINrpy.Name = "mnuINrpy"
        resources.ApplyResources(Me.mnuINrpy, "mnuINrpy")
        '
        'mnuINJP
        '
        Me.mnuINJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuINJPAL})
        Me.mnuINJP.Name = "mnuINJP"
        resources.ApplyResources(Me.mnuINJP, "mnuINJP")
        '
        'mnuINJPAL
        '
        Me.mnuINJPAL.Name = "mnuINJPAL"
        resources.ApplyResources(Me.mnuINJPAL, "mnuINJPAL")
        '
        'mnuINEN
        '
        Me.mnuINEN.Name = "mnuINEN"
        resources.ApplyResources(Me.mnuINEN, "mnuINEN")
        '
        'mnuINcfg
        '
        Me.mnuINcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuINcfgAL})
        Me.mnuINcfg.Name = "mnuINcfg"
        resources.ApplyResources(Me.mnuINcfg, "mnuINcfg")
        '
        'mnuINcfgAL
        '
        Me.mnuINcfgAL.Name = "mnuINcfgAL"
        resources.ApplyResources(Me.mnuINcfgAL, "mnuINcfgAL")
        '
        'mnuINvpatch
        '
        Me.mnuINvpatch.Name = "mnuINvpatch"
        resources.ApplyResources(Me.mnuINvpatch, "mnuINvpatch")
        '
        'btnPCB
        '
        Me.btnPCB.BackgroundImage = My.Resources.Resources.pcb
        resources.ApplyResources(Me.btnPCB, "btnPCB")
        Me.btnPCB.ContextMenuStrip = Me.mnuPCB
        Me.btnPCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPCB.ForeColor = System.Drawing.SystemColors.Window
        Me.btnPCB.Name = "btnPCB"
        Me.Tooltip.SetToolTip(Me.btnPCB, resources.GetString("btnPCB.ToolTip"))
        Me.btnPCB.UseVisualStyleBackColor = True
        '
        'mnuPCB
        '
        Me.mnuPCB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPCBCustom, Me.mnuPCBrpy, Me.mnuPCBJP, Me.mnuPCBEN, Me.mnuPCBcfg, Me.mnuPCBvpatch})
        Me.mnuPCB.Name = "mnuPCB"
        resources.ApplyResources(Me.mnuPCB, "mnuPCB")
        '
        'mnuPCBCustom
        '
        Me.mnuPCBCustom.Name = "mnuPCBCustom"
        resources.ApplyResources(Me.mnuPCBCustom, "mnuPCBCustom")
        '
        'mnuPCBrpy
        '
        Me.mnuPCBrpy.Name = "mnuPCBrpy"
        resources.ApplyResources(Me.mnuPCBrpy, "mnuPCBrpy")
        '
        'mnuPCBJP
        '
        Me.mnuPCBJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPCBJPAL})
        Me.mnuPCBJP.Name = "mnuPCBJP"
        resources.ApplyResources(Me.mnuPCBJP, "mnuPCBJP")
        '
        'mnuPCBJPAL
        '
        Me.mnuPCBJPAL.Name = "mnuPCBJPAL"
        resources.ApplyResources(Me.mnuPCBJPAL, "mnuPCBJPAL")
        '
        'mnuPCBEN
        '
        Me.mnuPCBEN.Name = "mnuPCBEN"
        resources.ApplyResources(Me.mnuPCBEN, "mnuPCBEN")
        '
        'mnuPCBcfg
        '
        Me.mnuPCBcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPCBcfgAL})
        Me.mnuPCBcfg.Name = "mnuPCBcfg"
        resources.ApplyResources(Me.mnuPCBcfg, "mnuPCBcfg")
        '
        'mnuPCBcfgAL
        '
        Me.mnuPCBcfgAL.Name = "mnuPCBcfgAL"
        resources.ApplyResources(Me.mnuPCBcfgAL, "mnuPCBcfgAL")
        '
        'mnuPCBvpatch
        '
        Me.mnuPCBvpatch.Name = "mnuPCBvpatch"
        resources.ApplyResources(Me.mnuPCBvpatch, "mnuPCBvpatch")
        '
        'btnEoSD
        '
        Me.btnEoSD.BackgroundImage = My.Resources.Resources.eosd
        resources.ApplyResources(Me.btnEoSD, "btnEoSD")
        Me.btnEoSD.ContextMenuStrip = Me.mnuEoSD
        Me.btnEoSD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEoSD.ForeColor = System.Drawing.SystemColors.Window
        Me.btnEoSD.Name = "btnEoSD"
        Me.Tooltip.SetToolTip(Me.btnEoSD, resources.GetString("btnEoSD.ToolTip"))
        Me.btnEoSD.UseVisualStyleBackColor = True
        '
        'mnuEoSD
        '
        Me.mnuEoSD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEoSDCustom, Me.mnuEoSDrpy, Me.mnuEoSDJP, Me.mnuEoSDEN, Me.mnuEoSDcfg, Me.mnuEoSDvpatch})
        Me.mnuEoSD.Name = "mnuEoSD"
        resources.ApplyResources(Me.mnuEoSD, "mnuEoSD")
        '
        'mnuEoSDCustom
        '
        Me.mnuEoSDCustom.Name = "mnuEoSDCustom"
        resources.ApplyResources(Me.mnuEoSDCustom, "mnuEoSDCustom")
        '
        'mnuEoSDrpy
        '
        Me.mnuEoSDrpy.Name = "mnuEoSDrpy"
        resources.ApplyResources(Me.mnuEoSDrpy, "mnuEoSDrpy")
        '
        'mnuEoSDJP
        '
        Me.mnuEoSDJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEoSDJPAL})
        Me.mnuEoSDJP.Name = "mnuEoSDJP"
        resources.ApplyResources(Me.mnuEoSDJP, "mnuEoSDJP")
        '
        'mnuEoSDJPAL
        '
        Me.mnuEoSDJPAL.Name = "mnuEoSDJPAL"
        resources.ApplyResources(Me.mnuEoSDJPAL, "mnuEoSDJPAL")
        '
        'mnuEoSDEN
        '
        Me.mnuEoSDEN.Name = "mnuEoSDEN"
        resources.ApplyResources(Me.mnuEoSDEN, "mnuEoSDEN")
        '
        'mnuEoSDcfg
        '
        Me.mnuEoSDcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEoSDcfgAL})
        Me.mnuEoSDcfg.Name = "mnuEoSDcfg"
        resources.ApplyResources(Me.mnuEoSDcfg, "mnuEoSDcfg")
        '
        'mnuEoSDcfgAL
        '
        Me.mnuEoSDcfgAL.Name = "mnuEoSDcfgAL"
        resources.ApplyResources(Me.mnuEoSDcfgAL, "mnuEoSDcfgAL")
        '
        'mnuEoSDvpatch
        '
        Me.mnuEoSDvpatch.Name = "mnuEoSDvpatch"
        resources.ApplyResources(Me.mnuEoSDvpatch, "mnuEoSDvpatch")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnISC)
        Me.GroupBox2.Controls.Add(Me.btnGFW)
        Me.GroupBox2.Controls.Add(Me.btnDS)
        Me.GroupBox2.Controls.Add(Me.btnStB)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'btnISC
        '
        Me.btnISC.BackgroundImage = My.Resources.Resources.isc
        resources.ApplyResources(Me.btnISC, "btnISC")
        Me.btnISC.ContextMenuStrip = Me.mnuISC
        Me.btnISC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnISC.ForeColor = System.Drawing.SystemColors.Window
        Me.btnISC.Name = "btnISC"
        Me.Tooltip.SetToolTip(Me.btnISC, resources.GetString("btnISC.ToolTip"))
        Me.btnISC.UseVisualStyleBackColor = True
        '
        'mnuISC
        '
        Me.mnuISC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuISCCustom, Me.mnuISCAppData, Me.mnuISCrpy, Me.mnuISCJP, Me.mnuISCEN, Me.mnuISCcfg, Me.mnuISCvpatch})
        Me.mnuISC.Name = "mnuISC"
        resources.ApplyResources(Me.mnuISC, "mnuISC")
        '
        'mnuISCCustom
        '
        Me.mnuISCCustom.Name = "mnuISCCustom"
        resources.ApplyResources(Me.mnuISCCustom, "mnuISCCustom")
        '
        'mnuISCAppData
        '
        Me.mnuISCAppData.Name = "mnuISCAppData"
        resources.ApplyResources(Me.mnuISCAppData, "mnuISCAppData")
        '
        'mnuISCrpy
        '
        Me.mnuISCrpy.Name = "mnuISCrpy"
        resources.ApplyResources(Me.mnuISCrpy, "mnuISCrpy")
        '
        'mnuISCJP
        '
        Me.mnuISCJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuISCJPAL})
        Me.mnuISCJP.Name = "mnuISCJP"
        resources.ApplyResources(Me.mnuISCJP, "mnuISCJP")
        '
        'mnuISCJPAL
        '
        Me.mnuISCJPAL.Name = "mnuISCJPAL"
        resources.ApplyResources(Me.mnuISCJPAL, "mnuISCJPAL")
        '
        'mnuISCEN
        '
        Me.mnuISCEN.Name = "mnuISCEN"
        resources.ApplyResources(Me.mnuISCEN, "mnuISCEN")
        '
        'mnuISCcfg
        '
        Me.mnuISCcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuISCcfgAL})
        Me.mnuISCcfg.Name = "mnuISCcfg"
        resources.ApplyResources(Me.mnuISCcfg, "mnuISCcfg")
        '
        'mnuISCcfgAL
        '
        Me.mnuISCcfgAL.Name = "mnuISCcfgAL"
        resources.ApplyResources(Me.mnuISCcfgAL, "mnuISCcfgAL")
        '
        'mnuISCvpatch
        '
        Me.mnuISCvpatch.Name = "mnuISCvpatch"
        resources.ApplyResources(Me.mnuISCvpatch, "mnuISCvpatch")
        '
        'btnGFW
        '
        Me.btnGFW.BackgroundImage = My.Resources.Resources.gfw
        resources.ApplyResources(Me.btnGFW, "btnGFW")
        Me.btnGFW.ContextMenuStrip = Me.mnuGFW
        Me.btnGFW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGFW.Name = "btnGFW"
        Me.Tooltip.SetToolTip(Me.btnGFW, resources.GetString("btnGFW.ToolTip"))
        Me.btnGFW.UseVisualStyleBackColor = True
        '
        'mnuGFW
        '
        Me.mnuGFW.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGFWCustom, Me.mnuGFWAppData, Me.mnuGFWrpy, Me.mnuGFWJP, Me.mnuGFWEN, Me.mnuGFWcfg, Me.mnuGFWvpatch})
        Me.mnuGFW.Name = "mnuGFW"
        resources.ApplyResources(Me.mnuGFW, "mnuGFW")
        '
        'mnuGFWCustom
        '
        Me.mnuGFWCustom.Name = "mnuGFWCustom"
        resources.ApplyResources(Me.mnuGFWCustom, "mnuGFWCustom")
        '
        'mnuGFWAppData
        '
        Me.mnuGFWAppData.Name = "mnuGFWAppData"
        resources.ApplyResources(Me.mnuGFWAppData, "mnuGFWAppData")
        '
        'mnuGFWrpy
        '
        Me.mnuGFWrpy.Name = "mnuGFWrpy"
        resources.ApplyResources(Me.mnuGFWrpy, "mnuGFWrpy")
        '
        'mnuGFWJP
        '
        Me.mnuGFWJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGFWJPAL})
        Me.mnuGFWJP.Name = "mnuGFWJP"
        resources.ApplyResources(Me.mnuGFWJP, "mnuGFWJP")
        '
        'mnuGFWJPAL
        '
        Me.mnuGFWJPAL.Name = "mnuGFWJPAL"
        resources.ApplyResources(Me.mnuGFWJPAL, "mnuGFWJPAL")
        '
        'mnuGFWEN
        '
        Me.mnuGFWEN.Name = "mnuGFWEN"
        resources.ApplyResources(Me.mnuGFWEN, "mnuGFWEN")
        '
        'mnuGFWcfg
        '
        Me.mnuGFWcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGFWcfgAL})
        Me.mnuGFWcfg.Name = "mnuGFWcfg"
        resources.ApplyResources(Me.mnuGFWcfg, "mnuGFWcfg")
        '
        'mnuGFWcfgAL
        '
        Me.mnuGFWcfgAL.Name = "mnuGFWcfgAL"
        resources.ApplyResources(Me.mnuGFWcfgAL, "mnuGFWcfgAL")
        '
        'mnuGFWvpatch
        '
        Me.mnuGFWvpatch.Name = "mnuGFWvpatch"
        resources.ApplyResources(Me.mnuGFWvpatch, "mnuGFWvpatch")
        '
        'btnDS
        '
        Me.btnDS.BackgroundImage = My.Resources.Resources.ds
        resources.ApplyResources(Me.btnDS, "btnDS")
        Me.btnDS.ContextMenuStrip = Me.mnuDS
        Me.btnDS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDS.ForeColor = System.Drawing.SystemColors.Window
        Me.btnDS.Name = "btnDS"
        Me.Tooltip.SetToolTip(Me.btnDS, resources.GetString("btnDS.ToolTip"))
        Me.btnDS.UseVisualStyleBackColor = True
        '
        'mnuDS
        '
        Me.mnuDS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDSCustom, Me.mnuDSAppData, Me.mnuDSrpy, Me.mnuDSJP, Me.mnuDSEN, Me.mnuDScfg, Me.mnuDSvpatch})
        Me.mnuDS.Name = "mnuDS"
        resources.ApplyResources(Me.mnuDS, "mnuDS")
        '
        'mnuDSCustom
        '
        Me.mnuDSCustom.Name = "mnuDSCustom"
        resources.ApplyResources(Me.mnuDSCustom, "mnuDSCustom")
        '
        'mnuDSAppData
        '
        Me.mnuDSAppData.Name = "mnuDSAppData"
        resources.ApplyResources(Me.mnuDSAppData, "mnuDSAppData")
        '
        'mnuDSrpy
        '
        Me.mnuDSrpy.Name = "mnuDSrpy"
        resources.ApplyResources(Me.mnuDSrpy, "mnuDSrpy")
        '
        'mnuDSJP
        '
        Me.mnuDSJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDSJPAL})
        Me.mnuDSJP.Name = "mnuDSJP"
        resources.ApplyResources(Me.mnuDSJP, "mnuDSJP")
        '
        'mnuDSJPAL
        '
        Me.mnuDSJPAL.Name = "mnuDSJPAL"
        resources.ApplyResources(Me.mnuDSJPAL, "mnuDSJPAL")
        '
        'mnuDSEN
        '
        Me.mnuDSEN.Name = "mnuDSEN"
        resources.ApplyResources(Me.mnuDSEN, "mnuDSEN")
        '
        'mnuDScfg
        '
        Me.mnuDScfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDScfgAL})
        Me.mnuDScfg.Name = "mnuDScfg"
        resources.ApplyResources(Me.mnuDScfg, "mnuDScfg")
        '
        'mnuDScfgAL
        '
        Me.mnuDScfgAL.Name = "mnuDScfgAL"
        resources.ApplyResources(Me.mnuDScfgAL, "mnuDScfgAL")
        '
        'mnuDSvpatch
        '
        Me.mnuDSvpatch.Name = "mnuDSvpatch"
        resources.ApplyResources(Me.mnuDSvpatch, "mnuDSvpatch")
        '
        'btnStB
        '
        Me.btnStB.BackgroundImage = My.Resources.Resources.stb
        resources.ApplyResources(Me.btnStB, "btnStB")
        Me.btnStB.ContextMenuStrip = Me.mnuStB
        Me.btnStB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStB.ForeColor = System.Drawing.SystemColors.Window
        Me.btnStB.Name = "btnStB"
        Me.Tooltip.SetToolTip(Me.btnStB, resources.GetString("btnStB.ToolTip"))
        Me.btnStB.UseVisualStyleBackColor = True
        '
        'mnuStB
        '
        Me.mnuStB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStBCustom, Me.mnuStBrpy, Me.mnuStBJP, Me.mnuStBEN, Me.mnuStBcfg, Me.mnuStBvpatch})
        Me.mnuStB.Name = "mnuStB"
        resources.ApplyResources(Me.mnuStB, "mnuStB")
        '
        'mnuStBCustom
        '
        Me.mnuStBCustom.Name = "mnuStBCustom"
        resources.ApplyResources(Me.mnuStBCustom, "mnuStBCustom")
        '
        'mnuStBrpy
        '
        Me.mnuStBrpy.Name = "mnuStBrpy"
        resources.ApplyResources(Me.mnuStBrpy, "mnuStBrpy")
        '
        'mnuStBJP
        '
        Me.mnuStBJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStBJPAL})
        Me.mnuStBJP.Name = "mnuStBJP"
        resources.ApplyResources(Me.mnuStBJP, "mnuStBJP")
        '
        'mnuStBJPAL
        '
        Me.mnuStBJPAL.Name = "mnuStBJPAL"
        resources.ApplyResources(Me.mnuStBJPAL, "mnuStBJPAL")
        '
        'mnuStBEN
        '
        Me.mnuStBEN.Name = "mnuStBEN"
        resources.ApplyResources(Me.mnuStBEN, "mnuStBEN")
        '
        'mnuStBcfg
        '
        Me.mnuStBcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStBcfgAL})
        Me.mnuStBcfg.Name = "mnuStBcfg"
        resources.ApplyResources(Me.mnuStBcfg, "mnuStBcfg")
        '
        'mnuStBcfgAL
        '
        Me.mnuStBcfgAL.Name = "mnuStBcfgAL"
        resources.ApplyResources(Me.mnuStBcfgAL, "mnuStBcfgAL")
        '
        'mnuStBvpatch
        '
        Me.mnuStBvpatch.Name = "mnuStBvpatch"
        resources.ApplyResources(Me.mnuStBvpatch, "mnuStBvpatch")
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btnULIL)
        Me.GroupBox3.Controls.Add(Me.btnHM)
        Me.GroupBox3.Controls.Add(Me.btnUNL)
        Me.GroupBox3.Controls.Add(Me.btnSWR)
        Me.GroupBox3.Controls.Add(Me.btnIaMP)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btnULIL
        '
        Me.btnULIL.BackgroundImage = My.Resources.Resources.ulilg
        resources.ApplyResources(Me.btnULIL, "btnULIL")
        Me.btnULIL.ContextMenuStrip = Me.mnuULIL
        Me.btnULIL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnULIL.ForeColor = System.Drawing.SystemColors.Window
        Me.btnULIL.Name = "btnULIL"
        Me.Tooltip.SetToolTip(Me.btnULIL, resources.GetString("btnULIL.ToolTip"))
        Me.btnULIL.UseVisualStyleBackColor = True
        '
        'mnuULIL
        '
        Me.mnuULIL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuULILcustom, Me.mnuULILrpy, Me.mnuULILJP, Me.mnuULILEN})
        Me.mnuULIL.Name = "mnuHM"
        resources.ApplyResources(Me.mnuULIL, "mnuULIL")
        '
        'mnuULILcustom
        '
        Me.mnuULILcustom.Name = "mnuULILcustom"
        resources.ApplyResources(Me.mnuULILcustom, "mnuULILcustom")
        '
        'mnuULILrpy
        '
        Me.mnuULILrpy.Name = "mnuULILrpy"
        resources.ApplyResources(Me.mnuULILrpy, "mnuULILrpy")
        '
        'mnuULILJP
        '
        Me.mnuULILJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuULILJPAL})
        Me.mnuULILJP.Name = "mnuULILJP"
        resources.ApplyResources(Me.mnuULILJP, "mnuULILJP")
        '
        'mnuULILJPAL
        '
        Me.mnuULILJPAL.Name = "mnuULILJPAL"
        resources.ApplyResources(Me.mnuULILJPAL, "mnuULILJPAL")
        '
        'mnuULILEN
        '
        Me.mnuULILEN.Name = "mnuULILEN"
        resources.ApplyResources(Me.mnuULILEN, "mnuULILEN")
        '
        'btnHM
        '
        Me.btnHM.BackgroundImage = My.Resources.Resources.hm
        resources.ApplyResources(Me.btnHM, "btnHM")
        Me.btnHM.ContextMenuStrip = Me.mnuHM
        Me.btnHM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHM.ForeColor = System.Drawing.SystemColors.Window
        Me.btnHM.Name = "btnHM"
        Me.Tooltip.SetToolTip(Me.btnHM, resources.GetString("btnHM.ToolTip"))
        Me.btnHM.UseVisualStyleBackColor = True
        '
        'mnuHM
        '
        Me.mnuHM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHMCustom, Me.mnuHMrpy, Me.mnuHMJP, Me.mnuHMEN})
        Me.mnuHM.Name = "mnuHM"
        resources.ApplyResources(Me.mnuHM, "mnuHM")
        '
        'mnuHMCustom
        '
        Me.mnuHMCustom.Name = "mnuHMCustom"
        resources.ApplyResources(Me.mnuHMCustom, "mnuHMCustom")
        '
        'mnuHMrpy
        '
        Me.mnuHMrpy.Name = "mnuHMrpy"
        resources.ApplyResources(Me.mnuHMrpy, "mnuHMrpy")
        '
        'mnuHMJP
        '
        Me.mnuHMJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHMJPAL})
        Me.mnuHMJP.Name = "mnuHMJP"
        resources.ApplyResources(Me.mnuHMJP, "mnuHMJP")
        '
        'mnuHMJPAL
        '
        Me.mnuHMJPAL.Name = "mnuHMJPAL"
        resources.ApplyResources(Me.mnuHMJPAL, "mnuHMJPAL")
        '
        'mnuHMEN
        '
        Me.mnuHMEN.Name = "mnuHMEN"
        resources.ApplyResources(Me.mnuHMEN, "mnuHMEN")
        '
        'btnUNL
        '
        resources.ApplyResources(Me.btnUNL, "btnUNL")
        Me.btnUNL.ContextMenuStrip = Me.mnuUNL
        Me.btnUNL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUNL.ForeColor = System.Drawing.SystemColors.Window
        Me.btnUNL.Name = "btnUNL"
        Me.Tooltip.SetToolTip(Me.btnUNL, resources.GetString("btnUNL.ToolTip"))
        Me.btnUNL.UseVisualStyleBackColor = True
        '
        'mnuUNL
        '
        Me.mnuUNL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUNLCustom, Me.mnuUNLrpy, Me.mnuUNLJP, Me.mnuUNLEN})
        Me.mnuUNL.Name = "mnuUNL"
        resources.ApplyResources(Me.mnuUNL, "mnuUNL")
        '
        'mnuUNLCustom
        '
        Me.mnuUNLCustom.Name = "mnuUNLCustom"
        resources.ApplyResources(Me.mnuUNLCustom, "mnuUNLCustom")
        '
        'mnuUNLrpy
        '
        Me.mnuUNLrpy.Name = "mnuUNLrpy"
        resources.ApplyResources(Me.mnuUNLrpy, "mnuUNLrpy")
        '
        'mnuUNLJP
        '
        Me.mnuUNLJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUNLJPAL})
        Me.mnuUNLJP.Name = "mnuUNLJP"
        resources.ApplyResources(Me.mnuUNLJP, "mnuUNLJP")
        '
        'mnuUNLJPAL
        '
        Me.mnuUNLJPAL.Name = "mnuUNLJPAL"
        resources.ApplyResources(Me.mnuUNLJPAL, "mnuUNLJPAL")
        '
        'mnuUNLEN
        '
        Me.mnuUNLEN.Name = "mnuUNLEN"
        resources.ApplyResources(Me.mnuUNLEN, "mnuUNLEN")
        '
        'btnSWR
        '
        Me.btnSWR.BackgroundImage = My.Resources.Resources.swr
        resources.ApplyResources(Me.btnSWR, "btnSWR")
        Me.btnSWR.ContextMenuStrip = Me.mnuSWR
        Me.btnSWR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSWR.ForeColor = System.Drawing.SystemColors.Window
        Me.btnSWR.Name = "btnSWR"
        Me.Tooltip.SetToolTip(Me.btnSWR, resources.GetString("btnSWR.ToolTip"))
        Me.btnSWR.UseVisualStyleBackColor = True
        '
        'mnuSWR
        '
        Me.mnuSWR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSWRCustom, Me.mnuSWRrpy, Me.mnuSWRJP, Me.mnuSWREN})
        Me.mnuSWR.Name = "mnuSWR"
        resources.ApplyResources(Me.mnuSWR, "mnuSWR")
        '
        'mnuSWRCustom
        '
        Me.mnuSWRCustom.Name = "mnuSWRCustom"
        resources.ApplyResources(Me.mnuSWRCustom, "mnuSWRCustom")
        '
        'mnuSWRrpy
        '
        Me.mnuSWRrpy.Name = "mnuSWRrpy"
        resources.ApplyResources(Me.mnuSWRrpy, "mnuSWRrpy")
        '
        'mnuSWRJP
        '
        Me.mnuSWRJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSWRJPAL})
        Me.mnuSWRJP.Name = "mnuSWRJP"
        resources.ApplyResources(Me.mnuSWRJP, "mnuSWRJP")
        '
        'mnuSWRJPAL
        '
        Me.mnuSWRJPAL.Name = "mnuSWRJPAL"
        resources.ApplyResources(Me.mnuSWRJPAL, "mnuSWRJPAL")
        '
        'mnuSWREN
        '
        Me.mnuSWREN.Name = "mnuSWREN"
        resources.ApplyResources(Me.mnuSWREN, "mnuSWREN")
        '
        'btnIaMP
        '
        Me.btnIaMP.BackgroundImage = My.Resources.Resources.imp
        resources.ApplyResources(Me.btnIaMP, "btnIaMP")
        Me.btnIaMP.ContextMenuStrip = Me.mnuIaMP
        Me.btnIaMP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIaMP.ForeColor = System.Drawing.SystemColors.Window
        Me.btnIaMP.Name = "btnIaMP"
        Me.Tooltip.SetToolTip(Me.btnIaMP, resources.GetString("btnIaMP.ToolTip"))
        Me.btnIaMP.UseVisualStyleBackColor = True
        '
        'mnuIaMP
        '
        Me.mnuIaMP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIaMPCustom, Me.mnuIaMPrpy, Me.mnuIaMPJP, Me.mnuIaMPEN, Me.mnuIaMPcfg})
        Me.mnuIaMP.Name = "mnuIaMP"
        resources.ApplyResources(Me.mnuIaMP, "mnuIaMP")
        '
        'mnuIaMPCustom
        '
        Me.mnuIaMPCustom.Name = "mnuIaMPCustom"
        resources.ApplyResources(Me.mnuIaMPCustom, "mnuIaMPCustom")
        '
        'mnuIaMPrpy
        '
        Me.mnuIaMPrpy.Name = "mnuIaMPrpy"
        resources.ApplyResources(Me.mnuIaMPrpy, "mnuIaMPrpy")
        '
        'mnuIaMPJP
        '
        Me.mnuIaMPJP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIaMPJPAL})
        Me.mnuIaMPJP.Name = "mnuIaMPJP"
        resources.ApplyResources(Me.mnuIaMPJP, "mnuIaMPJP")
        '
        'mnuIaMPJPAL
        '
        Me.mnuIaMPJPAL.Name = "mnuIaMPJPAL"
        resources.ApplyResources(Me.mnuIaMPJPAL, "mnuIaMPJPAL")
        '
        'mnuIaMPEN
        '
        Me.mnuIaMPEN.Name = "mnuIaMPEN"
        resources.ApplyResources(Me.mnuIaMPEN, "mnuIaMPEN")
        '
        'mnuIaMPcfg
        '
        Me.mnuIaMPcfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIaMPcfgAL})
        Me.mnuIaMPcfg.Name = "mnuIaMPcfg"
        resources.ApplyResources(Me.mnuIaMPcfg, "mnuIaMPcfg")
        '
        'mnuIaMPcfgAL
        '
        Me.mnuIaMPcfgAL.Name = "mnuIaMPcfgAL"
        resources.ApplyResources(Me.mnuIaMPcfgAL, "mnuIaMPcfgAL")
        '
        'btnSet
        '
        Me.btnSet.BackColor = System.Drawing.Color.Transparent
        Me.btnSet.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnSet, "btnSet")
        Me.btnSet.Name = "btnSet"
        Me.Tooltip.SetToolTip(Me.btnSet, resources.GetString("btnSet.ToolTip"))
        Me.btnSet.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnExit, "btnExit")
        Me.btnExit.Name = "btnExit"
        Me.Tooltip.SetToolTip(Me.btnExit, resources.GetString("btnExit.ToolTip"))
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnFolder
        '
        Me.btnFolder.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnFolder, "btnFolder")
        Me.btnFolder.Name = "btnFolder"
        Me.Tooltip.SetToolTip(Me.btnFolder, resources.GetString("btnFolder.ToolTip"))
        Me.btnFolder.UseVisualStyleBackColor = True
        '
        'btnShortcut
        '
        Me.btnShortcut.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnShortcut, "btnShortcut")
        Me.btnShortcut.Name = "btnShortcut"
        Me.Tooltip.SetToolTip(Me.btnShortcut, resources.GetString("btnShortcut.ToolTip"))
        Me.btnShortcut.UseVisualStyleBackColor = True
        '
        'chkAutoClose
        '
        resources.ApplyResources(Me.chkAutoClose, "chkAutoClose")
        Me.chkAutoClose.Name = "chkAutoClose"
        Me.Tooltip.SetToolTip(Me.chkAutoClose, resources.GetString("chkAutoClose.ToolTip"))
        Me.chkAutoClose.UseVisualStyleBackColor = True
        '
        'btnRestart
        '
        Me.btnRestart.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnRestart, "btnRestart")
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.UseVisualStyleBackColor = True
        '
        'chkUpdateCheck
        '
        resources.ApplyResources(Me.chkUpdateCheck, "chkUpdateCheck")
        Me.chkUpdateCheck.Name = "chkUpdateCheck"
        Me.Tooltip.SetToolTip(Me.chkUpdateCheck, resources.GetString("chkUpdateCheck.ToolTip"))
        Me.chkUpdateCheck.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Name = "btnAdd"
        Me.Tooltip.SetToolTip(Me.btnAdd, resources.GetString("btnAdd.ToolTip"))
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnFanShortcuts
        '
        Me.btnFanShortcuts.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnFanShortcuts, "btnFanShortcuts")
        Me.btnFanShortcuts.Name = "btnFanShortcuts"
        Me.Tooltip.SetToolTip(Me.btnFanShortcuts, resources.GetString("btnFanShortcuts.ToolTip"))
        Me.btnFanShortcuts.UseVisualStyleBackColor = True
        '
        'chkFilePath
        '
        resources.ApplyResources(Me.chkFilePath, "chkFilePath")
        Me.chkFilePath.Name = "chkFilePath"
        Me.Tooltip.SetToolTip(Me.chkFilePath, resources.GetString("chkFilePath.ToolTip"))
        Me.chkFilePath.UseVisualStyleBackColor = True
        '
        'OpenFolderToolStripMenuItem
        '
        Me.OpenFolderToolStripMenuItem.Name = "OpenFolderToolStripMenuItem"
        resources.ApplyResources(Me.OpenFolderToolStripMenuItem, "OpenFolderToolStripMenuItem")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.btnSet)
        Me.TabPage1.Controls.Add(Me.btnExit)
        Me.TabPage1.Name = "TabPage1"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.btnFanAdd)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnFanAdd
        '
        Me.btnFanAdd.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnFanAdd, "btnFanAdd")
        Me.btnFanAdd.Name = "btnFanAdd"
        Me.Tooltip.SetToolTip(Me.btnFanAdd, resources.GetString("btnFanAdd.ToolTip"))
        Me.btnFanAdd.UseVisualStyleBackColor = True
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.btnFolder)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.btnShortcut)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnISCbrowse)
        Me.GroupBox4.Controls.Add(Me.txtISC)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.btnGFWbrowse)
        Me.GroupBox4.Controls.Add(Me.txtGFW)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.btnDSbrowse)
        Me.GroupBox4.Controls.Add(Me.txtDS)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.btnStBbrowse)
        Me.GroupBox4.Controls.Add(Me.txtStB)
        Me.GroupBox4.Controls.Add(Me.Label17)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'btnISCbrowse
        '
        Me.btnISCbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnISCbrowse, "btnISCbrowse")
        Me.btnISCbrowse.Name = "btnISCbrowse"
        Me.btnISCbrowse.UseVisualStyleBackColor = True
        '
        'txtISC
        '
        Me.txtISC.AllowDrop = True
        resources.ApplyResources(Me.txtISC, "txtISC")
        Me.txtISC.Name = "txtISC"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'btnGFWbrowse
        '
        Me.btnGFWbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnGFWbrowse, "btnGFWbrowse")
        Me.btnGFWbrowse.Name = "btnGFWbrowse"
        Me.btnGFWbrowse.UseVisualStyleBackColor = True
        '
        'txtGFW
        '
        Me.txtGFW.AllowDrop = True
        resources.ApplyResources(Me.txtGFW, "txtGFW")
        Me.txtGFW.Name = "txtGFW"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'btnDSbrowse
        '
        Me.btnDSbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnDSbrowse, "btnDSbrowse")
        Me.btnDSbrowse.Name = "btnDSbrowse"
        Me.btnDSbrowse.UseVisualStyleBackColor = True
        '
        'txtDS
        '
        Me.txtDS.AllowDrop = True
        resources.ApplyResources(Me.txtDS, "txtDS")
        Me.txtDS.Name = "txtDS"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'btnStBbrowse
        '
        Me.btnStBbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnStBbrowse, "btnStBbrowse")
        Me.btnStBbrowse.Name = "btnStBbrowse"
        Me.btnStBbrowse.UseVisualStyleBackColor = True
        '
        'txtStB
        '
        Me.txtStB.AllowDrop = True
        resources.ApplyResources(Me.txtStB, "txtStB")
        Me.txtStB.Name = "txtStB"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnLoLKBrowse)
        Me.GroupBox5.Controls.Add(Me.txtLoLK)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.btnNPIIBrowse)
        Me.GroupBox5.Controls.Add(Me.btnDDCbrowse)
        Me.GroupBox5.Controls.Add(Me.txtNPII)
        Me.GroupBox5.Controls.Add(Me.txtDDC)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.btnTDbrowse)
        Me.GroupBox5.Controls.Add(Me.btnPC98Browse)
        Me.GroupBox5.Controls.Add(Me.txtTD)
        Me.GroupBox5.Controls.Add(Me.txtPC98)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.btnUFObrowse)
        Me.GroupBox5.Controls.Add(Me.txtUFO)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.btnSAbrowse)
        Me.GroupBox5.Controls.Add(Me.txtSA)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.btnMoFbrowse)
        Me.GroupBox5.Controls.Add(Me.txtMoF)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.btnPoFVbrowse)
        Me.GroupBox5.Controls.Add(Me.txtPoFV)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.btnINbrowse)
        Me.GroupBox5.Controls.Add(Me.txtIN)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.btnPCBbrowse)
        Me.GroupBox5.Controls.Add(Me.txtPCB)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.btnEoSDbrowse)
        Me.GroupBox5.Controls.Add(Me.txtEoSD)
        Me.GroupBox5.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'btnLoLKBrowse
        '
        Me.btnLoLKBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnLoLKBrowse, "btnLoLKBrowse")
        Me.btnLoLKBrowse.Name = "btnLoLKBrowse"
        Me.btnLoLKBrowse.UseVisualStyleBackColor = True
        '
        'txtLoLK
        '
        Me.txtLoLK.AllowDrop = True
        resources.ApplyResources(Me.txtLoLK, "txtLoLK")
        Me.txtLoLK.Name = "txtLoLK"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'btnNPIIBrowse
        '
        Me.btnNPIIBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnNPIIBrowse, "btnNPIIBrowse")
        Me.btnNPIIBrowse.Name = "btnNPIIBrowse"
        Me.btnNPIIBrowse.UseVisualStyleBackColor = True
        '
        'btnDDCbrowse
        '
        Me.btnDDCbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnDDCbrowse, "btnDDCbrowse")
        Me.btnDDCbrowse.Name = "btnDDCbrowse"
        Me.btnDDCbrowse.UseVisualStyleBackColor = True
        '
        'txtNPII
        '
        Me.txtNPII.AllowDrop = True
        resources.ApplyResources(Me.txtNPII, "txtNPII")
        Me.txtNPII.Name = "txtNPII"
        '
        'txtDDC
        '
        Me.txtDDC.AllowDrop = True
        resources.ApplyResources(Me.txtDDC, "txtDDC")
        Me.txtDDC.Name = "txtDDC"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'btnTDbrowse
        '
        Me.btnTDbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnTDbrowse, "btnTDbrowse")
        Me.btnTDbrowse.Name = "btnTDbrowse"
        Me.btnTDbrowse.UseVisualStyleBackColor = True
        '
        'btnPC98Browse
        '
        Me.btnPC98Browse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnPC98Browse, "btnPC98Browse")
        Me.btnPC98Browse.Name = "btnPC98Browse"
        Me.btnPC98Browse.UseVisualStyleBackColor = True
        '
        'txtTD
        '
        Me.txtTD.AllowDrop = True
        resources.ApplyResources(Me.txtTD, "txtTD")
        Me.txtTD.Name = "txtTD"
        '
        'txtPC98
        '
        Me.txtPC98.AllowDrop = True
        resources.ApplyResources(Me.txtPC98, "txtPC98")
        Me.txtPC98.Name = "txtPC98"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'btnUFObrowse
        '
        Me.btnUFObrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnUFObrowse, "btnUFObrowse")
        Me.btnUFObrowse.Name = "btnUFObrowse"
        Me.btnUFObrowse.UseVisualStyleBackColor = True
        '
        'txtUFO
        '
        Me.txtUFO.AllowDrop = True
        resources.ApplyResources(Me.txtUFO, "txtUFO")
        Me.txtUFO.Name = "txtUFO"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'btnSAbrowse
        '
        Me.btnSAbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnSAbrowse, "btnSAbrowse")
        Me.btnSAbrowse.Name = "btnSAbrowse"
        Me.btnSAbrowse.UseVisualStyleBackColor = True
        '
        'txtSA
        '
        Me.txtSA.AllowDrop = True
        resources.ApplyResources(Me.txtSA, "txtSA")
        Me.txtSA.Name = "txtSA"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'btnMoFbrowse
        '
        Me.btnMoFbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnMoFbrowse, "btnMoFbrowse")
        Me.btnMoFbrowse.Name = "btnMoFbrowse"
        Me.btnMoFbrowse.UseVisualStyleBackColor = True
        '
        'txtMoF
        '
        Me.txtMoF.AllowDrop = True
        resources.ApplyResources(Me.txtMoF, "txtMoF")
        Me.txtMoF.Name = "txtMoF"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'btnPoFVbrowse
        '
        Me.btnPoFVbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnPoFVbrowse, "btnPoFVbrowse")
        Me.btnPoFVbrowse.Name = "btnPoFVbrowse"
        Me.btnPoFVbrowse.UseVisualStyleBackColor = True
        '
        'txtPoFV
        '
        Me.txtPoFV.AllowDrop = True
        resources.ApplyResources(Me.txtPoFV, "txtPoFV")
        Me.txtPoFV.Name = "txtPoFV"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'btnINbrowse
        '
        Me.btnINbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnINbrowse, "btnINbrowse")
        Me.btnINbrowse.Name = "btnINbrowse"
        Me.btnINbrowse.UseVisualStyleBackColor = True
        '
        'txtIN
        '
        Me.txtIN.AllowDrop = True
        resources.ApplyResources(Me.txtIN, "txtIN")
        Me.txtIN.Name = "txtIN"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'btnPCBbrowse
        '
        Me.btnPCBbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnPCBbrowse, "btnPCBbrowse")
        Me.btnPCBbrowse.Name = "btnPCBbrowse"
        Me.btnPCBbrowse.UseVisualStyleBackColor = True
        '
        'txtPCB
        '
        Me.txtPCB.AllowDrop = True
        resources.ApplyResources(Me.txtPCB, "txtPCB")
        Me.txtPCB.Name = "txtPCB"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btnEoSDbrowse
        '
        Me.btnEoSDbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnEoSDbrowse, "btnEoSDbrowse")
        Me.btnEoSDbrowse.Name = "btnEoSDbrowse"
        Me.btnEoSDbrowse.UseVisualStyleBackColor = True
        '
        'txtEoSD
        '
        Me.txtEoSD.AllowDrop = True
        resources.ApplyResources(Me.txtEoSD, "txtEoSD")
        Me.txtEoSD.Name = "txtEoSD"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnULILbrowse)
        Me.GroupBox6.Controls.Add(Me.txtULIL)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.btnHMbrowse)
        Me.GroupBox6.Controls.Add(Me.txtHM)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.btnUNLbrowse)
        Me.GroupBox6.Controls.Add(Me.txtUNL)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.btnSWRbrowse)
        Me.GroupBox6.Controls.Add(Me.txtSWR)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.btnIaMPbrowse)
        Me.GroupBox6.Controls.Add(Me.txtIaMP)
        Me.GroupBox6.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'btnULILbrowse
        '
        Me.btnULILbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnULILbrowse, "btnULILbrowse")
        Me.btnULILbrowse.Name = "btnULILbrowse"
        Me.btnULILbrowse.UseVisualStyleBackColor = True
        '
        'txtULIL
        '
        Me.txtULIL.AllowDrop = True
        resources.ApplyResources(Me.txtULIL, "txtULIL")
        Me.txtULIL.Name = "txtULIL"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'btnHMbrowse
        '
        Me.btnHMbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnHMbrowse, "btnHMbrowse")
        Me.btnHMbrowse.Name = "btnHMbrowse"
        Me.btnHMbrowse.UseVisualStyleBackColor = True
        '
        'txtHM
        '
        Me.txtHM.AllowDrop = True
        resources.ApplyResources(Me.txtHM, "txtHM")
        Me.txtHM.Name = "txtHM"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'btnUNLbrowse
        '
        Me.btnUNLbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnUNLbrowse, "btnUNLbrowse")
        Me.btnUNLbrowse.Name = "btnUNLbrowse"
        Me.btnUNLbrowse.UseVisualStyleBackColor = True
        '
        'txtUNL
        '
        Me.txtUNL.AllowDrop = True
        resources.ApplyResources(Me.txtUNL, "txtUNL")
        Me.txtUNL.Name = "txtUNL"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'btnSWRbrowse
        '
        Me.btnSWRbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnSWRbrowse, "btnSWRbrowse")
        Me.btnSWRbrowse.Name = "btnSWRbrowse"
        Me.btnSWRbrowse.UseVisualStyleBackColor = True
        '
        'txtSWR
        '
        Me.txtSWR.AllowDrop = True
        resources.ApplyResources(Me.txtSWR, "txtSWR")
        Me.txtSWR.Name = "txtSWR"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'btnIaMPbrowse
        '
        Me.btnIaMPbrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnIaMPbrowse, "btnIaMPbrowse")
        Me.btnIaMPbrowse.Name = "btnIaMPbrowse"
        Me.btnIaMPbrowse.UseVisualStyleBackColor = True
        '
        'txtIaMP
        '
        Me.txtIaMP.AllowDrop = True
        resources.ApplyResources(Me.txtIaMP, "txtIaMP")
        Me.txtIaMP.Name = "txtIaMP"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.btnFanShortcuts)
        Me.TabPage4.Controls.Add(Me.btnAdd)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lstFan)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'lstFan
        '
        resources.ApplyResources(Me.lstFan, "lstFan")
        Me.lstFan.FormattingEnabled = True
        Me.lstFan.Name = "lstFan"
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Controls.Add(Me.TabControl2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.WebBrowser2)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        resources.ApplyResources(Me.WebBrowser2, "WebBrowser2")
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Url = New System.Uri("", System.UriKind.Relative)
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.WebBrowser3)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'WebBrowser3
        '
        resources.ApplyResources(Me.WebBrowser3, "WebBrowser3")
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Url = New System.Uri("", System.UriKind.Relative)
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.WebBrowser4)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'WebBrowser4
        '
        resources.ApplyResources(Me.WebBrowser4, "WebBrowser4")
        Me.WebBrowser4.Name = "WebBrowser4"
        Me.WebBrowser4.Url = New System.Uri("", System.UriKind.Relative)
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.ListBox1)
        Me.TabPage11.Controls.Add(Me.TextBox1)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.Name = "ListBox1"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.GroupBox9)
        Me.TabPage6.Controls.Add(Me.btnRestart)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.GroupBox8)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnChkNone)
        Me.GroupBox9.Controls.Add(Me.btnChkAll)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Controls.Add(Me.GroupBox13)
        Me.GroupBox9.Controls.Add(Me.GroupBox12)
        Me.GroupBox9.Controls.Add(Me.GroupBox11)
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'btnChkNone
        '
        resources.ApplyResources(Me.btnChkNone, "btnChkNone")
        Me.btnChkNone.Name = "btnChkNone"
        Me.Tooltip.SetToolTip(Me.btnChkNone, resources.GetString("btnChkNone.ToolTip"))
        Me.btnChkNone.UseVisualStyleBackColor = True
        '
        'btnChkAll
        '
        resources.ApplyResources(Me.btnChkAll, "btnChkAll")
        Me.btnChkAll.Name = "btnChkAll"
        Me.Tooltip.SetToolTip(Me.btnChkAll, resources.GetString("btnChkAll.ToolTip"))
        Me.btnChkAll.UseVisualStyleBackColor = True
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.chkISC)
        Me.GroupBox13.Controls.Add(Me.chkGFW)
        Me.GroupBox13.Controls.Add(Me.chkDS)
        Me.GroupBox13.Controls.Add(Me.chkStB)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'chkISC
        '
        resources.ApplyResources(Me.chkISC, "chkISC")
        Me.chkISC.Name = "chkISC"
        Me.chkISC.UseVisualStyleBackColor = True
        '
        'chkGFW
        '
        resources.ApplyResources(Me.chkGFW, "chkGFW")
        Me.chkGFW.Name = "chkGFW"
        Me.chkGFW.UseVisualStyleBackColor = True
        '
        'chkDS
        '
        resources.ApplyResources(Me.chkDS, "chkDS")
        Me.chkDS.Name = "chkDS"
        Me.chkDS.UseVisualStyleBackColor = True
        '
        'chkStB
        '
        resources.ApplyResources(Me.chkStB, "chkStB")
        Me.chkStB.Name = "chkStB"
        Me.chkStB.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.chkULIL)
        Me.GroupBox12.Controls.Add(Me.chkHM)
        Me.GroupBox12.Controls.Add(Me.chkSoku)
        Me.GroupBox12.Controls.Add(Me.chkSWR)
        Me.GroupBox12.Controls.Add(Me.chkIaMP)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'chkULIL
        '
        resources.ApplyResources(Me.chkULIL, "chkULIL")
        Me.chkULIL.Name = "chkULIL"
        Me.chkULIL.UseVisualStyleBackColor = True
        '
        'chkHM
        '
        resources.ApplyResources(Me.chkHM, "chkHM")
        Me.chkHM.Name = "chkHM"
        Me.chkHM.UseVisualStyleBackColor = True
        '
        'chkSoku
        '
        resources.ApplyResources(Me.chkSoku, "chkSoku")
        Me.chkSoku.Name = "chkSoku"
        Me.chkSoku.UseVisualStyleBackColor = True
        '
        'chkSWR
        '
        resources.ApplyResources(Me.chkSWR, "chkSWR")
        Me.chkSWR.Name = "chkSWR"
        Me.chkSWR.UseVisualStyleBackColor = True
        '
        'chkIaMP
        '
        resources.ApplyResources(Me.chkIaMP, "chkIaMP")
        Me.chkIaMP.Name = "chkIaMP"
        Me.chkIaMP.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.chkLoLK)
        Me.GroupBox11.Controls.Add(Me.chkDDC)
        Me.GroupBox11.Controls.Add(Me.chkTD)
        Me.GroupBox11.Controls.Add(Me.chkUFO)
        Me.GroupBox11.Controls.Add(Me.chkSA)
        Me.GroupBox11.Controls.Add(Me.chkMoF)
        Me.GroupBox11.Controls.Add(Me.chkPoFV)
        Me.GroupBox11.Controls.Add(Me.chkIN)
        Me.GroupBox11.Controls.Add(Me.chkPCB)
        Me.GroupBox11.Controls.Add(Me.chkEoSD)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'chkLoLK
        '
        resources.ApplyResources(Me.chkLoLK, "chkLoLK")
        Me.chkLoLK.Name = "chkLoLK"
        Me.chkLoLK.UseVisualStyleBackColor = True
        '
        'chkDDC
        '
        resources.ApplyResources(Me.chkDDC, "chkDDC")
        Me.chkDDC.Name = "chkDDC"
        Me.chkDDC.UseVisualStyleBackColor = True
        '
        'chkTD
        '
        resources.ApplyResources(Me.chkTD, "chkTD")
        Me.chkTD.Name = "chkTD"
        Me.chkTD.UseVisualStyleBackColor = True
        '
        'chkUFO
        '
        resources.ApplyResources(Me.chkUFO, "chkUFO")
        Me.chkUFO.Name = "chkUFO"
        Me.chkUFO.UseVisualStyleBackColor = True
        '
        'chkSA
        '
        resources.ApplyResources(Me.chkSA, "chkSA")
        Me.chkSA.Name = "chkSA"
        Me.chkSA.UseVisualStyleBackColor = True
        '
        'chkMoF
        '
        resources.ApplyResources(Me.chkMoF, "chkMoF")
        Me.chkMoF.Name = "chkMoF"
        Me.chkMoF.UseVisualStyleBackColor = True
        '
        'chkPoFV
        '
        resources.ApplyResources(Me.chkPoFV, "chkPoFV")
        Me.chkPoFV.Name = "chkPoFV"
        Me.chkPoFV.UseVisualStyleBackColor = True
        '
        'chkIN
        '
        resources.ApplyResources(Me.chkIN, "chkIN")
        Me.chkIN.Name = "chkIN"
        Me.chkIN.UseVisualStyleBackColor = True
        '
        'chkPCB
        '
        resources.ApplyResources(Me.chkPCB, "chkPCB")
        Me.chkPCB.Name = "chkPCB"
        Me.chkPCB.UseVisualStyleBackColor = True
        '
        'chkEoSD
        '
        resources.ApplyResources(Me.chkEoSD, "chkEoSD")
        Me.chkEoSD.Name = "chkEoSD"
        Me.chkEoSD.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkMS)
        Me.GroupBox10.Controls.Add(Me.chkLLS)
        Me.GroupBox10.Controls.Add(Me.chkPoDD)
        Me.GroupBox10.Controls.Add(Me.chkSoEW)
        Me.GroupBox10.Controls.Add(Me.chkHRtP)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'chkMS
        '
        resources.ApplyResources(Me.chkMS, "chkMS")
        Me.chkMS.Name = "chkMS"
        Me.chkMS.UseVisualStyleBackColor = True
        '
        'chkLLS
        '
        resources.ApplyResources(Me.chkLLS, "chkLLS")
        Me.chkLLS.Name = "chkLLS"
        Me.chkLLS.UseVisualStyleBackColor = True
        '
        'chkPoDD
        '
        resources.ApplyResources(Me.chkPoDD, "chkPoDD")
        Me.chkPoDD.Name = "chkPoDD"
        Me.chkPoDD.UseVisualStyleBackColor = True
        '
        'chkSoEW
        '
        resources.ApplyResources(Me.chkSoEW, "chkSoEW")
        Me.chkSoEW.Name = "chkSoEW"
        Me.chkSoEW.UseVisualStyleBackColor = True
        '
        'chkHRtP
        '
        resources.ApplyResources(Me.chkHRtP, "chkHRtP")
        Me.chkHRtP.Name = "chkHRtP"
        Me.chkHRtP.UseVisualStyleBackColor = True
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkAlwaysTray)
        Me.GroupBox8.Controls.Add(Me.chkTray)
        Me.GroupBox8.Controls.Add(Me.chkCstmImg)
        Me.GroupBox8.Controls.Add(Me.chkGreyOut)
        Me.GroupBox8.Controls.Add(Me.chkFilePath)
        Me.GroupBox8.Controls.Add(Me.cmbChar)
        Me.GroupBox8.Controls.Add(Me.chkUpdateCheck)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.cmbTheme)
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.cmbLang)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Controls.Add(Me.cmbImgTxt)
        Me.GroupBox8.Controls.Add(Me.chkAutoClose)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'chkAlwaysTray
        '
        resources.ApplyResources(Me.chkAlwaysTray, "chkAlwaysTray")
        Me.chkAlwaysTray.Name = "chkAlwaysTray"
        Me.chkAlwaysTray.UseVisualStyleBackColor = True
        '
        'chkTray
        '
        resources.ApplyResources(Me.chkTray, "chkTray")
        Me.chkTray.Name = "chkTray"
        Me.chkTray.UseVisualStyleBackColor = True
        '
        'chkCstmImg
        '
        resources.ApplyResources(Me.chkCstmImg, "chkCstmImg")
        Me.chkCstmImg.Name = "chkCstmImg"
        Me.Tooltip.SetToolTip(Me.chkCstmImg, resources.GetString("chkCstmImg.ToolTip"))
        Me.chkCstmImg.UseVisualStyleBackColor = True
        '
        'chkGreyOut
        '
        resources.ApplyResources(Me.chkGreyOut, "chkGreyOut")
        Me.chkGreyOut.Name = "chkGreyOut"
        Me.Tooltip.SetToolTip(Me.chkGreyOut, resources.GetString("chkGreyOut.ToolTip"))
        Me.chkGreyOut.UseVisualStyleBackColor = True
        '
        'cmbChar
        '
        Me.cmbChar.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbChar.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbChar.DropDownHeight = 199
        Me.cmbChar.DropDownWidth = 121
        Me.cmbChar.FormattingEnabled = True
        resources.ApplyResources(Me.cmbChar, "cmbChar")
        Me.cmbChar.Items.AddRange(New Object() {resources.GetString("cmbChar.Items"), resources.GetString("cmbChar.Items1"), resources.GetString("cmbChar.Items2"), resources.GetString("cmbChar.Items3"), resources.GetString("cmbChar.Items4"), resources.GetString("cmbChar.Items5"), resources.GetString("cmbChar.Items6"), resources.GetString("cmbChar.Items7"), resources.GetString("cmbChar.Items8"), resources.GetString("cmbChar.Items9"), resources.GetString("cmbChar.Items10"), resources.GetString("cmbChar.Items11"), resources.GetString("cmbChar.Items12"), resources.GetString("cmbChar.Items13"), resources.GetString("cmbChar.Items14"), resources.GetString("cmbChar.Items15"), resources.GetString("cmbChar.Items16"), resources.GetString("cmbChar.Items17"), resources.GetString("cmbChar.Items18"), resources.GetString("cmbChar.Items19"), resources.GetString("cmbChar.Items20"), resources.GetString("cmbChar.Items21"), resources.GetString("cmbChar.Items22"), resources.GetString("cmbChar.Items23"), resources.GetString("cmbChar.Items24"), resources.GetString("cmbChar.Items25"), resources.GetString("cmbChar.Items26"), resources.GetString("cmbChar.Items27"), resources.GetString("cmbChar.Items28"), resources.GetString("cmbChar.Items29"), resources.GetString("cmbChar.Items30"), resources.GetString("cmbChar.Items31"), resources.GetString("cmbChar.Items32"), resources.GetString("cmbChar.Items33"), resources.GetString("cmbChar.Items34"), resources.GetString("cmbChar.Items35"), resources.GetString("cmbChar.Items36"), resources.GetString("cmbChar.Items37"), resources.GetString("cmbChar.Items38"), resources.GetString("cmbChar.Items39"), resources.GetString("cmbChar.Items40"), resources.GetString("cmbChar.Items41"), resources.GetString("cmbChar.Items42"), resources.GetString("cmbChar.Items43"), resources.GetString("cmbChar.Items44"), resources.GetString("cmbChar.Items45"), resources.GetString("cmbChar.Items46"), resources.GetString("cmbChar.Items47"), resources.GetString("cmbChar.Items48"), resources.GetString("cmbChar.Items49"), resources.GetString("cmbChar.Items50"), resources.GetString("cmbChar.Items51"), resources.GetString("cmbChar.Items52"), resources.GetString("cmbChar.Items53"), resources.GetString("cmbChar.Items54"), resources.GetString("cmbChar.Items55"), resources.GetString("cmbChar.Items56"), resources.GetString("cmbChar.Items57"), resources.GetString("cmbChar.Items58"), resources.GetString("cmbChar.Items59"), resources.GetString("cmbChar.Items60"), resources.GetString("cmbChar.Items61"), resources.GetString("cmbChar.Items62"), resources.GetString("cmbChar.Items63"), resources.GetString("cmbChar.Items64"), resources.GetString("cmbChar.Items65"), resources.GetString("cmbChar.Items66"), resources.GetString("cmbChar.Items67"), resources.GetString("cmbChar.Items68"), resources.GetString("cmbChar.Items69"), resources.GetString("cmbChar.Items70"), resources.GetString("cmbChar.Items71"), resources.GetString("cmbChar.Items72"), resources.GetString("cmbChar.Items73"), resources.GetString("cmbChar.Items74"), resources.GetString("cmbChar.Items75"), resources.GetString("cmbChar.Items76"), resources.GetString("cmbChar.Items77"), resources.GetString("cmbChar.Items78"), resources.GetString("cmbChar.Items79"), resources.GetString("cmbChar.Items80"), resources.GetString("cmbChar.Items81"), resources.GetString("cmbChar.Items82"), resources.GetString("cmbChar.Items83"), resources.GetString("cmbChar.Items84"), resources.GetString("cmbChar.Items85")})
        Me.cmbChar.Name = "cmbChar"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'cmbTheme
        '
        Me.cmbTheme.DropDownHeight = 130
        Me.cmbTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTheme.FormattingEnabled = True
        resources.ApplyResources(Me.cmbTheme, "cmbTheme")
        Me.cmbTheme.Items.AddRange(New Object() {resources.GetString("cmbTheme.Items"), resources.GetString("cmbTheme.Items1"), resources.GetString("cmbTheme.Items2")})
        Me.cmbTheme.Name = "cmbTheme"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'cmbLang
        '
        Me.cmbLang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLang.FormattingEnabled = True
        Me.cmbLang.Items.AddRange(New Object() {resources.GetString("cmbLang.Items"), resources.GetString("cmbLang.Items1")})
        resources.ApplyResources(Me.cmbLang, "cmbLang")
        Me.cmbLang.Name = "cmbLang"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'cmbImgTxt
        '
        Me.cmbImgTxt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbImgTxt.FormattingEnabled = True
        Me.cmbImgTxt.Items.AddRange(New Object() {resources.GetString("cmbImgTxt.Items"), resources.GetString("cmbImgTxt.Items1"), resources.GetString("cmbImgTxt.Items2")})
        resources.ApplyResources(Me.cmbImgTxt, "cmbImgTxt")
        Me.cmbImgTxt.Name = "cmbImgTxt"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.LinkLabel4)
        Me.TabPage5.Controls.Add(Me.LinkLabel3)
        Me.TabPage5.Controls.Add(Me.WebBrowser7)
        Me.TabPage5.Controls.Add(Me.WebBrowser5)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.LinkLabel2)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.WebBrowser1)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.LinkLabel1)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.Label25)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.Label21)
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.Controls.Add(Me.Label20)
        Me.TabPage5.Name = "TabPage5"
        '
        'LinkLabel4
        '
        resources.ApplyResources(Me.LinkLabel4, "LinkLabel4")
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.TabStop = True
        '
        'LinkLabel3
        '
        resources.ApplyResources(Me.LinkLabel3, "LinkLabel3")
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.TabStop = True
        '
        'WebBrowser7
        '
        Me.WebBrowser7.AllowWebBrowserDrop = False
        Me.WebBrowser7.IsWebBrowserContextMenuEnabled = False
        resources.ApplyResources(Me.WebBrowser7, "WebBrowser7")
        Me.WebBrowser7.Name = "WebBrowser7"
        Me.WebBrowser7.ScrollBarsEnabled = False
        Me.WebBrowser7.Url = New System.Uri("http://www.maker-site.example/thcount.html", System.UriKind.Absolute)
        Me.WebBrowser7.WebBrowserShortcutsEnabled = False
        '
        'WebBrowser5
        '
        resources.ApplyResources(Me.WebBrowser5, "WebBrowser5")
        Me.WebBrowser5.Name = "WebBrowser5"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Name = "Label41"
        '
        'LinkLabel2
        '
        resources.ApplyResources(Me.LinkLabel2, "LinkLabel2")
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Name = "Label40"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Url = New System.Uri("http://www.maker-site.example/thver.html", System.UriKind.Absolute)
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Name = "Label31"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Name = "Label32"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Name = "Label30"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Name = "Label29"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Name = "Label27"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Name = "Label26"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Name = "Label25"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Name = "Label24"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Name = "Label23"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Name = "Label21"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Name = "Label22"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Name = "Label20"
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        resources.ApplyResources(Me.ImageList2, "ImageList2")
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'mnuTray
        '
        Me.mnuTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RandomGameToolStripMenuItem, Me.MainGamesToolStripMenuItem, Me.FightingGamesToolStripMenuItem, Me.OtherGamesToolStripMenuItem, Me.FanGamesToolStripMenuItem, Me.ToolStripSeparator3, Me.OpenToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.mnuTray.Name = "mnuTray"
        resources.ApplyResources(Me.mnuTray, "mnuTray")
        '
        'RandomGameToolStripMenuItem
        '
        Me.RandomGameToolStripMenuItem.Name = "RandomGameToolStripMenuItem"
        resources.ApplyResources(Me.RandomGameToolStripMenuItem, "RandomGameToolStripMenuItem")
        '
        'MainGamesToolStripMenuItem
        '
        Me.MainGamesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HighlyResponsiveToPrayersToolStripMenuItem, Me.StoryOfEasternWonderlandToolStripMenuItem, Me.PhantasmagoriaOdDimDreamToolStripMenuItem, Me.LotusLandStoryToolStripMenuItem, Me.MysticSquareToolStripMenuItem, Me.EmbodimentOfScarletDevilToolStripMenuItem, Me.PerfectCherryBlossomToolStripMenuItem, Me.ImperishableNightToolStripMenuItem, Me.PhantasmagoriaOfFlowerViewToolStripMenuItem, Me.MountainOfFaithToolStripMenuItem, Me.SubterraneanAnimismToolStripMenuItem, Me.UndefinedFantasticObjectToolStripMenuItem, Me.TenDesiresToolStripMenuItem, Me.DoubleDealingCharacterToolStripMenuItem, Me.LegacyOfLunaticKingdomToolStripMenuItem})
        Me.MainGamesToolStripMenuItem.Name = "MainGamesToolStripMenuItem"
        resources.ApplyResources(Me.MainGamesToolStripMenuItem, "MainGamesToolStripMenuItem")
        '
        'HighlyResponsiveToPrayersToolStripMenuItem
        '
        Me.HighlyResponsiveToPrayersToolStripMenuItem.Image = My.Resources.Resources.Icon_th01
        resources.ApplyResources(Me.HighlyResponsiveToPrayersToolStripMenuItem, "HighlyResponsiveToPrayersToolStripMenuItem")
        Me.HighlyResponsiveToPrayersToolStripMenuItem.Name = "HighlyResponsiveToPrayersToolStripMenuItem"
        '
        'StoryOfEasternWonderlandToolStripMenuItem
        '
        Me.StoryOfEasternWonderlandToolStripMenuItem.Image = My.Resources.Resources.Icon_th02
        resources.ApplyResources(Me.StoryOfEasternWonderlandToolStripMenuItem, "StoryOfEasternWonderlandToolStripMenuItem")
        Me.StoryOfEasternWonderlandToolStripMenuItem.Name = "StoryOfEasternWonderlandToolStripMenuItem"
        '
        'PhantasmagoriaOdDimDreamToolStripMenuItem
        '
        Me.PhantasmagoriaOdDimDreamToolStripMenuItem.Image = My.Resources.Resources.Icon_th03
        resources.ApplyResources(Me.PhantasmagoriaOdDimDreamToolStripMenuItem, "PhantasmagoriaOdDimDreamToolStripMenuItem")
        Me.PhantasmagoriaOdDimDreamToolStripMenuItem.Name = "PhantasmagoriaOdDimDreamToolStripMenuItem"
        '
        'LotusLandStoryToolStripMenuItem
        '
        Me.LotusLandStoryToolStripMenuItem.Image = My.Resources.Resources.Icon_th04
        resources.ApplyResources(Me.LotusLandStoryToolStripMenuItem, "LotusLandStoryToolStripMenuItem")
        Me.LotusLandStoryToolStripMenuItem.Name = "LotusLandStoryToolStripMenuItem"
        '
        'MysticSquareToolStripMenuItem
        '
        Me.MysticSquareToolStripMenuItem.Image = My.Resources.Resources.Icon_th05
        resources.ApplyResources(Me.MysticSquareToolStripMenuItem, "MysticSquareToolStripMenuItem")
        Me.MysticSquareToolStripMenuItem.Name = "MysticSquareToolStripMenuItem"
        '
        'EmbodimentOfScarletDevilToolStripMenuItem
        '
        Me.EmbodimentOfScarletDevilToolStripMenuItem.Image = My.Resources.Resources.Icon_th06
        resources.ApplyResources(Me.EmbodimentOfScarletDevilToolStripMenuItem, "EmbodimentOfScarletDevilToolStripMenuItem")
        Me.EmbodimentOfScarletDevilToolStripMenuItem.Name = "EmbodimentOfScarletDevilToolStripMenuItem"
        '
        'PerfectCherryBlossomToolStripMenuItem
        '
        Me.PerfectCherryBlossomToolStripMenuItem.Image = My.Resources.Resources.Icon_th07
        resources.ApplyResources(Me.PerfectCherryBlossomToolStripMenuItem, "PerfectCherryBlossomToolStripMenuItem")
        Me.PerfectCherryBlossomToolStripMenuItem.Name = "PerfectCherryBlossomToolStripMenuItem"
        '
        'ImperishableNightToolStripMenuItem
        '
        Me.ImperishableNightToolStripMenuItem.Image = My.Resources.Resources.Icon_th08
        resources.ApplyResources(Me.ImperishableNightToolStripMenuItem, "ImperishableNightToolStripMenuItem")
        Me.ImperishableNightToolStripMenuItem.Name = "ImperishableNightToolStripMenuItem"
        '
        'PhantasmagoriaOfFlowerViewToolStripMenuItem
        '
        Me.PhantasmagoriaOfFlowerViewToolStripMenuItem.Image = My.Resources.Resources.Icon_th09
        resources.ApplyResources(Me.PhantasmagoriaOfFlowerViewToolStripMenuItem, "PhantasmagoriaOfFlowerViewToolStripMenuItem")
        Me.PhantasmagoriaOfFlowerViewToolStripMenuItem.Name = "PhantasmagoriaOfFlowerViewToolStripMenuItem"
        '
        'MountainOfFaithToolStripMenuItem
        '
        Me.MountainOfFaithToolStripMenuItem.Image = My.Resources.Resources.Icon_th10
        resources.ApplyResources(Me.MountainOfFaithToolStripMenuItem, "MountainOfFaithToolStripMenuItem")
        Me.MountainOfFaithToolStripMenuItem.Name = "MountainOfFaithToolStripMenuItem"
        '
        'SubterraneanAnimismToolStripMenuItem
        '
        Me.SubterraneanAnimismToolStripMenuItem.Image = My.Resources.Resources.Icon_th11
        resources.ApplyResources(Me.SubterraneanAnimismToolStripMenuItem, "SubterraneanAnimismToolStripMenuItem")
        Me.SubterraneanAnimismToolStripMenuItem.Name = "SubterraneanAnimismToolStripMenuItem"
        '
        'UndefinedFantasticObjectToolStripMenuItem
        '
        Me.UndefinedFantasticObjectToolStripMenuItem.Image = My.Resources.Resources.Icon_th12
        resources.ApplyResources(Me.UndefinedFantasticObjectToolStripMenuItem, "UndefinedFantasticObjectToolStripMenuItem")
        Me.UndefinedFantasticObjectToolStripMenuItem.Name = "UndefinedFantasticObjectToolStripMenuItem"
        '
        'TenDesiresToolStripMenuItem
        '
        Me.TenDesiresToolStripMenuItem.Image = My.Resources.Resources.Icon_th13
        resources.ApplyResources(Me.TenDesiresToolStripMenuItem, "TenDesiresToolStripMenuItem")
        Me.TenDesiresToolStripMenuItem.Name = "TenDesiresToolStripMenuItem"
        '
        'DoubleDealingCharacterToolStripMenuItem
        '
        Me.DoubleDealingCharacterToolStripMenuItem.Image = My.Resources.Resources.Icon_th14
        resources.ApplyResources(Me.DoubleDealingCharacterToolStripMenuItem, "DoubleDealingCharacterToolStripMenuItem")
        Me.DoubleDealingCharacterToolStripMenuItem.Name = "DoubleDealingCharacterToolStripMenuItem"
        '
        'LegacyOfLunaticKingdomToolStripMenuItem
        '
        Me.LegacyOfLunaticKingdomToolStripMenuItem.Image = My.Resources.Resources.Icon_th15
        resources.ApplyResources(Me.LegacyOfLunaticKingdomToolStripMenuItem, "LegacyOfLunaticKingdomToolStripMenuItem")
        Me.LegacyOfLunaticKingdomToolStripMenuItem.Name = "LegacyOfLunaticKingdomToolStripMenuItem"
        '
        'FightingGamesToolStripMenuItem
        '
        Me.FightingGamesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImmaterialAndMissingPowerToolStripMenuItem, Me.ScarletWeatherRhapsodyToolStripMenuItem, Me.HisoutensokuToolStripMenuItem, Me.HopelessMasqueradeToolStripMenuItem, Me.UrbanLegendInLimboToolStripMenuItem})
        Me.FightingGamesToolStripMenuItem.Name = "FightingGamesToolStripMenuItem"
        resources.ApplyResources(Me.FightingGamesToolStripMenuItem, "FightingGamesToolStripMenuItem")
        '
        'ImmaterialAndMissingPowerToolStripMenuItem
        '
        Me.ImmaterialAndMissingPowerToolStripMenuItem.Image = My.Resources.Resources.Icon_th075
        resources.ApplyResources(Me.ImmaterialAndMissingPowerToolStripMenuItem, "ImmaterialAndMissingPowerToolStripMenuItem")
        Me.ImmaterialAndMissingPowerToolStripMenuItem.Name = "ImmaterialAndMissingPowerToolStripMenuItem"
        '
        'ScarletWeatherRhapsodyToolStripMenuItem
        '
        Me.ScarletWeatherRhapsodyToolStripMenuItem.Image = My.Resources.Resources.Icon_th105
        resources.ApplyResources(Me.ScarletWeatherRhapsodyToolStripMenuItem, "ScarletWeatherRhapsodyToolStripMenuItem")
        Me.ScarletWeatherRhapsodyToolStripMenuItem.Name = "ScarletWeatherRhapsodyToolStripMenuItem"
        '
        'HisoutensokuToolStripMenuItem
        '
        Me.HisoutensokuToolStripMenuItem.Image = My.Resources.Resources.Icon_th123
        resources.ApplyResources(Me.HisoutensokuToolStripMenuItem, "HisoutensokuToolStripMenuItem")
        Me.HisoutensokuToolStripMenuItem.Name = "HisoutensokuToolStripMenuItem"
        '
        'HopelessMasqueradeToolStripMenuItem
        '
        Me.HopelessMasqueradeToolStripMenuItem.Image = My.Resources.Resources.Icon_th135
        resources.ApplyResources(Me.HopelessMasqueradeToolStripMenuItem, "HopelessMasqueradeToolStripMenuItem")
        Me.HopelessMasqueradeToolStripMenuItem.Name = "HopelessMasqueradeToolStripMenuItem"
        '
        'UrbanLegendInLimboToolStripMenuItem
        '
        Me.UrbanLegendInLimboToolStripMenuItem.Image = My.Resources.Resources.Icon_th145
        resources.ApplyResources(Me.UrbanLegendInLimboToolStripMenuItem, "UrbanLegendInLimboToolStripMenuItem")
        Me.UrbanLegendInLimboToolStripMenuItem.Name = "UrbanLegendInLimboToolStripMenuItem"
        '
        'OtherGamesToolStripMenuItem
        '
        Me.OtherGamesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShootTheBulletToolStripMenuItem, Me.DoubleSpoilerToolStripMenuItem, Me.GreatFairyWarsToolStripMenuItem, Me.ImpossibleSpellCardToolStripMenuItem})
        Me.OtherGamesToolStripMenuItem.Name = "OtherGamesToolStripMenuItem"
        resources.ApplyResources(Me.OtherGamesToolStripMenuItem, "OtherGamesToolStripMenuItem")
        '
        'ShootTheBulletToolStripMenuItem
        '
        Me.ShootTheBulletToolStripMenuItem.Image = My.Resources.Resources.Icon_th0951
        resources.ApplyResources(Me.ShootTheBulletToolStripMenuItem, "ShootTheBulletToolStripMenuItem")
        Me.ShootTheBulletToolStripMenuItem.Name = "ShootTheBulletToolStripMenuItem"
        '
        'DoubleSpoilerToolStripMenuItem
        '
        Me.DoubleSpoilerToolStripMenuItem.Image = My.Resources.Resources.Icon_th125
        resources.ApplyResources(Me.DoubleSpoilerToolStripMenuItem, "DoubleSpoilerToolStripMenuItem")
        Me.DoubleSpoilerToolStripMenuItem.Name = "DoubleSpoilerToolStripMenuItem"
        '
        'GreatFairyWarsToolStripMenuItem
        '
        Me.GreatFairyWarsToolStripMenuItem.Image = My.Resources.Resources.Icon_th128
        resources.ApplyResources(Me.GreatFairyWarsToolStripMenuItem, "GreatFairyWarsToolStripMenuItem")
        Me.GreatFairyWarsToolStripMenuItem.Name = "GreatFairyWarsToolStripMenuItem"
        '
        'ImpossibleSpellCardToolStripMenuItem
        '
        Me.ImpossibleSpellCardToolStripMenuItem.Image = My.Resources.Resources.Icon_th143
        resources.ApplyResources(Me.ImpossibleSpellCardToolStripMenuItem, "ImpossibleSpellCardToolStripMenuItem")
        Me.ImpossibleSpellCardToolStripMenuItem.Name = "ImpossibleSpellCardToolStripMenuItem"
        '
        'FanGamesToolStripMenuItem
        '
        Me.FanGamesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RandomGameToolStripMenuItem1})
        Me.FanGamesToolStripMenuItem.Name = "FanGamesToolStripMenuItem"
        resources.ApplyResources(Me.FanGamesToolStripMenuItem, "FanGamesToolStripMenuItem")
        '
        'RandomGameToolStripMenuItem1
        '
        Me.RandomGameToolStripMenuItem1.Name = "RandomGameToolStripMenuItem1"
        resources.ApplyResources(Me.RandomGameToolStripMenuItem1, "RandomGameToolStripMenuItem1")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        resources.ApplyResources(Me.AToolStripMenuItem, "AToolStripMenuItem")
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.mnuTray
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.mnuFanTree.ResumeLayout(False)
        Me.mnuFan.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.mnuLoLK.ResumeLayout(False)
        Me.mnuDDC.ResumeLayout(False)
        Me.mnuTD.ResumeLayout(False)
        Me.mnuUFO.ResumeLayout(False)
        Me.mnuSA.ResumeLayout(False)
        Me.mnuMoF.ResumeLayout(False)
        Me.mnuPoFV.ResumeLayout(False)
        Me.mnuIN.ResumeLayout(False)
        Me.mnuPCB.ResumeLayout(False)
        Me.mnuEoSD.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.mnuISC.ResumeLayout(False)
        Me.mnuGFW.ResumeLayout(False)
        Me.mnuDS.ResumeLayout(False)
        Me.mnuStB.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.mnuULIL.ResumeLayout(False)
        Me.mnuHM.ResumeLayout(False)
        Me.mnuUNL.ResumeLayout(False)
        Me.mnuSWR.ResumeLayout(False)
        Me.mnuIaMP.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.mnuTray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
