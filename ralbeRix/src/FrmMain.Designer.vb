Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.lblStn1 = New System.Windows.Forms.Label()
        Me.cmnuPhoneRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuImportData = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSendProfiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuPhoneProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblStn2 = New System.Windows.Forms.Label()
        Me.lblStn3 = New System.Windows.Forms.Label()
        Me.lblStn4 = New System.Windows.Forms.Label()
        Me.lblStn5 = New System.Windows.Forms.Label()
        Me.lblStn6 = New System.Windows.Forms.Label()
        Me.lblStn7 = New System.Windows.Forms.Label()
        Me.lblStn8 = New System.Windows.Forms.Label()
        Me.lblStn9 = New System.Windows.Forms.Label()
        Me.lblStn10 = New System.Windows.Forms.Label()
        Me.lblStn11 = New System.Windows.Forms.Label()
        Me.lblStn12 = New System.Windows.Forms.Label()
        Me.lblStn13 = New System.Windows.Forms.Label()
        Me.lblStn14 = New System.Windows.Forms.Label()
        Me.lblStn19 = New System.Windows.Forms.Label()
        Me.lblStn18 = New System.Windows.Forms.Label()
        Me.lblStn17 = New System.Windows.Forms.Label()
        Me.lblStn16 = New System.Windows.Forms.Label()
        Me.lblStn15 = New System.Windows.Forms.Label()
        Me.lblStn0 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.fswDropBox = New System.IO.FileSystemWatcher()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSysSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineSysSettings = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFindImportData = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineFindImportData = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInitializeUSB2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineInitializeUSB = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTest1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTest2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIconView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuListView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewLine = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuViewByName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewByNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewByLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConnectionCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClockWizard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAddExtreme = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddBririnia = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineServiceInstall = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuServiceInstall = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuService = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBririniaService = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEnableCloudAutoCollection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewServiceLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCheckForUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlProgress = New System.Windows.Forms.Panel()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.pbarImport = New System.Windows.Forms.ProgressBar()
        Me.PanelNoDevices = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LLabelCloudFolder = New System.Windows.Forms.LinkLabel()
        Me.LLabelLearnCloud = New System.Windows.Forms.LinkLabel()
        Me.lblNoDevices = New System.Windows.Forms.Label()
        Me.cmnuTapRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuGetTapTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineGetTapTrans = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuDeleteTap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuTapProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblStn39 = New System.Windows.Forms.Label()
        Me.lblStn38 = New System.Windows.Forms.Label()
        Me.lblStn37 = New System.Windows.Forms.Label()
        Me.lblStn29 = New System.Windows.Forms.Label()
        Me.lblStn36 = New System.Windows.Forms.Label()
        Me.lblStn35 = New System.Windows.Forms.Label()
        Me.lblStn34 = New System.Windows.Forms.Label()
        Me.lblStn33 = New System.Windows.Forms.Label()
        Me.lblStn32 = New System.Windows.Forms.Label()
        Me.lblStn31 = New System.Windows.Forms.Label()
        Me.lblStn30 = New System.Windows.Forms.Label()
        Me.lblStn28 = New System.Windows.Forms.Label()
        Me.lblStn27 = New System.Windows.Forms.Label()
        Me.lblStn26 = New System.Windows.Forms.Label()
        Me.lblStn25 = New System.Windows.Forms.Label()
        Me.lblStn24 = New System.Windows.Forms.Label()
        Me.lblStn21 = New System.Windows.Forms.Label()
        Me.lblStn23 = New System.Windows.Forms.Label()
        Me.lblStn22 = New System.Windows.Forms.Label()
        Me.lblStn20 = New System.Windows.Forms.Label()
        Me.cmnuExtremeRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuGetExtremeTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineGetExtremeTrans = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuSetExtremeName = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSetDateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuDeleteExtreme = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSendProfileLine = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuSendProfileToCloud = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuExtremeSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrUSBScan = New System.Windows.Forms.Timer(Me.components)
        Me.dgvClocks = New System.Windows.Forms.DataGridView()
        Me.colIdx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClockType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClkName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClkNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClkLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoTrans = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmnuPCRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuGetPCTransactions = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineGetPCTransactions = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuRemovePCClock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuPCSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuBririniaRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuGetBririniaTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineGetBririniaTransactions = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuUSBFunctions = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuTransferEmployeeSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuChangeClockSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuChangeNetworkSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNetworkFunctions = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNetSetDateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNetSetClockName = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNetSetPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuNetGetUserSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuNetTransferUserSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuGetNOfTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuDeleteClock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuSendBririniaClockProfiletoCloud = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuBririniaSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblServiceStatus = New System.Windows.Forms.Label()
        Me.cmnuBririniaService = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuStartService = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuStopService = New System.Windows.Forms.ToolStripMenuItem()
        Me.BririniaServiceController = New System.ServiceProcess.ServiceController()
        Me.tmrServiceStatus = New System.Windows.Forms.Timer(Me.components)
        Me.lblServiceStatusHeader = New System.Windows.Forms.Label()
        Me.fswNew = New System.IO.FileSystemWatcher()
        Me.fswCloudNew = New System.IO.FileSystemWatcher()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.lblConn2 = New System.Windows.Forms.Label()
        Me.lblConn4 = New System.Windows.Forms.Label()
        Me.lblConn3 = New System.Windows.Forms.Label()
        Me.lblConn0 = New System.Windows.Forms.Label()
        Me.lblConn1 = New System.Windows.Forms.Label()
        Me.lblConn5 = New System.Windows.Forms.Label()
        Me.lblConn6 = New System.Windows.Forms.Label()
        Me.lblConn7 = New System.Windows.Forms.Label()
        Me.lblConn8 = New System.Windows.Forms.Label()
        Me.lblConn9 = New System.Windows.Forms.Label()
        Me.lblConn10 = New System.Windows.Forms.Label()
        Me.lblConn11 = New System.Windows.Forms.Label()
        Me.lblConn12 = New System.Windows.Forms.Label()
        Me.lblConn13 = New System.Windows.Forms.Label()
        Me.lblConn14 = New System.Windows.Forms.Label()
        Me.lblConn15 = New System.Windows.Forms.Label()
        Me.lblConn16 = New System.Windows.Forms.Label()
        Me.lblConn17 = New System.Windows.Forms.Label()
        Me.lblConn18 = New System.Windows.Forms.Label()
        Me.lblConn19 = New System.Windows.Forms.Label()
        Me.lblConn20 = New System.Windows.Forms.Label()
        Me.lblConn21 = New System.Windows.Forms.Label()
        Me.lblConn22 = New System.Windows.Forms.Label()
        Me.lblConn23 = New System.Windows.Forms.Label()
        Me.lblConn24 = New System.Windows.Forms.Label()
        Me.lblConn25 = New System.Windows.Forms.Label()
        Me.lblConn26 = New System.Windows.Forms.Label()
        Me.lblConn27 = New System.Windows.Forms.Label()
        Me.lblConn28 = New System.Windows.Forms.Label()
        Me.lblConn29 = New System.Windows.Forms.Label()
        Me.lblConn30 = New System.Windows.Forms.Label()
        Me.lblConn31 = New System.Windows.Forms.Label()
        Me.lblConn32 = New System.Windows.Forms.Label()
        Me.lblConn33 = New System.Windows.Forms.Label()
        Me.lblConn34 = New System.Windows.Forms.Label()
        Me.lblConn35 = New System.Windows.Forms.Label()
        Me.lblConn36 = New System.Windows.Forms.Label()
        Me.lblConn37 = New System.Windows.Forms.Label()
        Me.lblConn38 = New System.Windows.Forms.Label()
        Me.lblConn39 = New System.Windows.Forms.Label()
        Me.fswConnection = New System.IO.FileSystemWatcher()
        Me.picStn39 = New System.Windows.Forms.PictureBox()
        Me.picStn38 = New System.Windows.Forms.PictureBox()
        Me.picStn37 = New System.Windows.Forms.PictureBox()
        Me.picStn36 = New System.Windows.Forms.PictureBox()
        Me.picStn25 = New System.Windows.Forms.PictureBox()
        Me.picStn33 = New System.Windows.Forms.PictureBox()
        Me.picStn32 = New System.Windows.Forms.PictureBox()
        Me.picStn31 = New System.Windows.Forms.PictureBox()
        Me.picStn30 = New System.Windows.Forms.PictureBox()
        Me.picStn29 = New System.Windows.Forms.PictureBox()
        Me.picStn28 = New System.Windows.Forms.PictureBox()
        Me.picStn27 = New System.Windows.Forms.PictureBox()
        Me.picStn23 = New System.Windows.Forms.PictureBox()
        Me.picStn26 = New System.Windows.Forms.PictureBox()
        Me.picStn21 = New System.Windows.Forms.PictureBox()
        Me.picStn24 = New System.Windows.Forms.PictureBox()
        Me.picStn22 = New System.Windows.Forms.PictureBox()
        Me.picStn20 = New System.Windows.Forms.PictureBox()
        Me.picStn19 = New System.Windows.Forms.PictureBox()
        Me.picStn15 = New System.Windows.Forms.PictureBox()
        Me.picStn14 = New System.Windows.Forms.PictureBox()
        Me.picStn18 = New System.Windows.Forms.PictureBox()
        Me.picStn17 = New System.Windows.Forms.PictureBox()
        Me.picStn16 = New System.Windows.Forms.PictureBox()
        Me.picStn5 = New System.Windows.Forms.PictureBox()
        Me.picStn13 = New System.Windows.Forms.PictureBox()
        Me.picStn12 = New System.Windows.Forms.PictureBox()
        Me.picStn11 = New System.Windows.Forms.PictureBox()
        Me.picStn10 = New System.Windows.Forms.PictureBox()
        Me.picStn9 = New System.Windows.Forms.PictureBox()
        Me.picStn8 = New System.Windows.Forms.PictureBox()
        Me.picStn7 = New System.Windows.Forms.PictureBox()
        Me.picStn6 = New System.Windows.Forms.PictureBox()
        Me.picStn4 = New System.Windows.Forms.PictureBox()
        Me.picStn1 = New System.Windows.Forms.PictureBox()
        Me.picStn0 = New System.Windows.Forms.PictureBox()
        Me.picStn34 = New System.Windows.Forms.PictureBox()
        Me.picStn35 = New System.Windows.Forms.PictureBox()
        Me.picStn2 = New System.Windows.Forms.PictureBox()
        Me.picStn3 = New System.Windows.Forms.PictureBox()
        Me.fswiPhone = New System.IO.FileSystemWatcher()
        Me.fswaPhone = New System.IO.FileSystemWatcher()
        Me.fswaXPhone = New System.IO.FileSystemWatcher()
        Me.fswiXPhone = New System.IO.FileSystemWatcher()
        Me.cmnuPhoneRightClick.SuspendLayout()
        CType(Me.fswDropBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuMain.SuspendLayout()
        Me.pnlProgress.SuspendLayout()
        Me.PanelNoDevices.SuspendLayout()
        Me.cmnuTapRightClick.SuspendLayout()
        Me.cmnuExtremeRightClick.SuspendLayout()
        CType(Me.dgvClocks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuPCRightClick.SuspendLayout()
        Me.cmnuBririniaRightClick.SuspendLayout()
        Me.cmnuBririniaService.SuspendLayout()
        CType(Me.fswNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswCloudNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswConnection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswiPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswaPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswaXPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswiXPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStn1
        '
        Me.lblStn1.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn1.Location = New System.Drawing.Point(112, 138)
        Me.lblStn1.Name = "lblStn1"
        Me.lblStn1.Size = New System.Drawing.Size(93, 40)
        Me.lblStn1.TabIndex = 35
        Me.lblStn1.Text = "New Phone"
        Me.lblStn1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn1.Visible = False
        '
        'cmnuPhoneRightClick
        '
        Me.cmnuPhoneRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuImportData, Me.cmnuSendProfiles, Me.ToolStripSeparator2, Me.cmnDelete, Me.ToolStripSeparator4, Me.cmnuPhoneProperties})
        Me.cmnuPhoneRightClick.Name = "cmnuRightClick"
        Me.cmnuPhoneRightClick.Size = New System.Drawing.Size(231, 104)
        '
        'cmnuImportData
        '
        Me.cmnuImportData.Name = "cmnuImportData"
        Me.cmnuImportData.Size = New System.Drawing.Size(230, 22)
        Me.cmnuImportData.Text = "Get Transactions From Phone"
        '
        'cmnuSendProfiles
        '
        Me.cmnuSendProfiles.Name = "cmnuSendProfiles"
        Me.cmnuSendProfiles.Size = New System.Drawing.Size(230, 22)
        Me.cmnuSendProfiles.Text = "Send Profiles to Phone"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(227, 6)
        '
        'cmnDelete
        '
        Me.cmnDelete.Name = "cmnDelete"
        Me.cmnDelete.Size = New System.Drawing.Size(230, 22)
        Me.cmnDelete.Text = "Remove Phone..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(227, 6)
        '
        'cmnuPhoneProperties
        '
        Me.cmnuPhoneProperties.Name = "cmnuPhoneProperties"
        Me.cmnuPhoneProperties.Size = New System.Drawing.Size(230, 22)
        Me.cmnuPhoneProperties.Text = "Settings..."
        '
        'lblStn2
        '
        Me.lblStn2.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn2.Location = New System.Drawing.Point(212, 138)
        Me.lblStn2.Name = "lblStn2"
        Me.lblStn2.Size = New System.Drawing.Size(93, 40)
        Me.lblStn2.TabIndex = 37
        Me.lblStn2.Text = "New Phone"
        Me.lblStn2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn2.Visible = False
        '
        'lblStn3
        '
        Me.lblStn3.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn3.Location = New System.Drawing.Point(312, 138)
        Me.lblStn3.Name = "lblStn3"
        Me.lblStn3.Size = New System.Drawing.Size(93, 40)
        Me.lblStn3.TabIndex = 39
        Me.lblStn3.Text = "New Phone"
        Me.lblStn3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn3.Visible = False
        '
        'lblStn4
        '
        Me.lblStn4.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn4.Location = New System.Drawing.Point(412, 138)
        Me.lblStn4.Name = "lblStn4"
        Me.lblStn4.Size = New System.Drawing.Size(93, 40)
        Me.lblStn4.TabIndex = 41
        Me.lblStn4.Text = "New Phone"
        Me.lblStn4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn4.Visible = False
        '
        'lblStn5
        '
        Me.lblStn5.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn5.Location = New System.Drawing.Point(512, 138)
        Me.lblStn5.Name = "lblStn5"
        Me.lblStn5.Size = New System.Drawing.Size(93, 40)
        Me.lblStn5.TabIndex = 45
        Me.lblStn5.Text = "New Phone"
        Me.lblStn5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn5.Visible = False
        '
        'lblStn6
        '
        Me.lblStn6.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn6.Location = New System.Drawing.Point(612, 138)
        Me.lblStn6.Name = "lblStn6"
        Me.lblStn6.Size = New System.Drawing.Size(93, 40)
        Me.lblStn6.TabIndex = 47
        Me.lblStn6.Text = "New Phone"
        Me.lblStn6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn6.Visible = False
        '
        'lblStn7
        '
        Me.lblStn7.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn7.Location = New System.Drawing.Point(712, 138)
        Me.lblStn7.Name = "lblStn7"
        Me.lblStn7.Size = New System.Drawing.Size(93, 40)
        Me.lblStn7.TabIndex = 49
        Me.lblStn7.Text = "New Phone"
        Me.lblStn7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn7.Visible = False
        '
        'lblStn8
        '
        Me.lblStn8.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn8.Location = New System.Drawing.Point(812, 138)
        Me.lblStn8.Name = "lblStn8"
        Me.lblStn8.Size = New System.Drawing.Size(93, 40)
        Me.lblStn8.TabIndex = 51
        Me.lblStn8.Text = "New Phone"
        Me.lblStn8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn8.Visible = False
        '
        'lblStn9
        '
        Me.lblStn9.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn9.Location = New System.Drawing.Point(912, 138)
        Me.lblStn9.Name = "lblStn9"
        Me.lblStn9.Size = New System.Drawing.Size(93, 40)
        Me.lblStn9.TabIndex = 53
        Me.lblStn9.Text = "New Phone"
        Me.lblStn9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn9.Visible = False
        '
        'lblStn10
        '
        Me.lblStn10.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn10.Location = New System.Drawing.Point(12, 288)
        Me.lblStn10.Name = "lblStn10"
        Me.lblStn10.Size = New System.Drawing.Size(93, 40)
        Me.lblStn10.TabIndex = 55
        Me.lblStn10.Text = "New Phone"
        Me.lblStn10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn10.Visible = False
        '
        'lblStn11
        '
        Me.lblStn11.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn11.Location = New System.Drawing.Point(112, 288)
        Me.lblStn11.Name = "lblStn11"
        Me.lblStn11.Size = New System.Drawing.Size(93, 40)
        Me.lblStn11.TabIndex = 57
        Me.lblStn11.Text = "New Phone"
        Me.lblStn11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn11.Visible = False
        '
        'lblStn12
        '
        Me.lblStn12.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn12.Location = New System.Drawing.Point(212, 288)
        Me.lblStn12.Name = "lblStn12"
        Me.lblStn12.Size = New System.Drawing.Size(93, 40)
        Me.lblStn12.TabIndex = 59
        Me.lblStn12.Text = "New Phone"
        Me.lblStn12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn12.Visible = False
        '
        'lblStn13
        '
        Me.lblStn13.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn13.Location = New System.Drawing.Point(312, 288)
        Me.lblStn13.Name = "lblStn13"
        Me.lblStn13.Size = New System.Drawing.Size(93, 40)
        Me.lblStn13.TabIndex = 61
        Me.lblStn13.Text = "New Phone"
        Me.lblStn13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn13.Visible = False
        '
        'lblStn14
        '
        Me.lblStn14.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn14.Location = New System.Drawing.Point(412, 288)
        Me.lblStn14.Name = "lblStn14"
        Me.lblStn14.Size = New System.Drawing.Size(93, 40)
        Me.lblStn14.TabIndex = 63
        Me.lblStn14.Text = "New Phone"
        Me.lblStn14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn14.Visible = False
        '
        'lblStn19
        '
        Me.lblStn19.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn19.Location = New System.Drawing.Point(912, 288)
        Me.lblStn19.Name = "lblStn19"
        Me.lblStn19.Size = New System.Drawing.Size(93, 40)
        Me.lblStn19.TabIndex = 73
        Me.lblStn19.Text = "New Phone"
        Me.lblStn19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn19.Visible = False
        '
        'lblStn18
        '
        Me.lblStn18.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn18.Location = New System.Drawing.Point(812, 288)
        Me.lblStn18.Name = "lblStn18"
        Me.lblStn18.Size = New System.Drawing.Size(93, 40)
        Me.lblStn18.TabIndex = 71
        Me.lblStn18.Text = "New Phone"
        Me.lblStn18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn18.Visible = False
        '
        'lblStn17
        '
        Me.lblStn17.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn17.Location = New System.Drawing.Point(712, 288)
        Me.lblStn17.Name = "lblStn17"
        Me.lblStn17.Size = New System.Drawing.Size(93, 40)
        Me.lblStn17.TabIndex = 69
        Me.lblStn17.Text = "New Phone"
        Me.lblStn17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn17.Visible = False
        '
        'lblStn16
        '
        Me.lblStn16.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn16.Location = New System.Drawing.Point(612, 288)
        Me.lblStn16.Name = "lblStn16"
        Me.lblStn16.Size = New System.Drawing.Size(93, 40)
        Me.lblStn16.TabIndex = 67
        Me.lblStn16.Text = "New Phone"
        Me.lblStn16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn16.Visible = False
        '
        'lblStn15
        '
        Me.lblStn15.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn15.Location = New System.Drawing.Point(512, 288)
        Me.lblStn15.Name = "lblStn15"
        Me.lblStn15.Size = New System.Drawing.Size(93, 40)
        Me.lblStn15.TabIndex = 65
        Me.lblStn15.Text = "New Phone"
        Me.lblStn15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn15.Visible = False
        '
        'lblStn0
        '
        Me.lblStn0.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn0.Location = New System.Drawing.Point(12, 138)
        Me.lblStn0.Name = "lblStn0"
        Me.lblStn0.Size = New System.Drawing.Size(93, 40)
        Me.lblStn0.TabIndex = 75
        Me.lblStn0.Text = "New Phone"
        Me.lblStn0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn0.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClose.Location = New System.Drawing.Point(961, 540)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 29)
        Me.btnClose.TabIndex = 77
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'fswDropBox
        '
        Me.fswDropBox.EnableRaisingEvents = True
        Me.fswDropBox.IncludeSubdirectories = True
        Me.fswDropBox.NotifyFilter = System.IO.NotifyFilters.LastWrite
        Me.fswDropBox.SynchronizingObject = Me
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuSetup, Me.mnuService, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(1044, 24)
        Me.mnuMain.TabIndex = 78
        Me.mnuMain.Text = "Main"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSysSettings, Me.LineSysSettings, Me.mnuFindImportData, Me.LineFindImportData, Me.mnuInitializeUSB2, Me.LineInitializeUSB, Me.mnuExit, Me.mnuTest1, Me.mnuTest2})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuSysSettings
        '
        Me.mnuSysSettings.Name = "mnuSysSettings"
        Me.mnuSysSettings.Size = New System.Drawing.Size(219, 22)
        Me.mnuSysSettings.Text = "System Settings..."
        '
        'LineSysSettings
        '
        Me.LineSysSettings.Name = "LineSysSettings"
        Me.LineSysSettings.Size = New System.Drawing.Size(216, 6)
        '
        'mnuFindImportData
        '
        Me.mnuFindImportData.Name = "mnuFindImportData"
        Me.mnuFindImportData.Size = New System.Drawing.Size(219, 22)
        Me.mnuFindImportData.Text = "Locate Data File to Import..."
        '
        'LineFindImportData
        '
        Me.LineFindImportData.Name = "LineFindImportData"
        Me.LineFindImportData.Size = New System.Drawing.Size(216, 6)
        '
        'mnuInitializeUSB2
        '
        Me.mnuInitializeUSB2.Name = "mnuInitializeUSB2"
        Me.mnuInitializeUSB2.Size = New System.Drawing.Size(219, 22)
        Me.mnuInitializeUSB2.Text = "Initialize USB Drive..."
        '
        'LineInitializeUSB
        '
        Me.LineInitializeUSB.Name = "LineInitializeUSB"
        Me.LineInitializeUSB.Size = New System.Drawing.Size(216, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(219, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuTest1
        '
        Me.mnuTest1.Name = "mnuTest1"
        Me.mnuTest1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuTest1.Size = New System.Drawing.Size(219, 22)
        Me.mnuTest1.Text = "Test ... Add Extreme"
        Me.mnuTest1.Visible = False
        '
        'mnuTest2
        '
        Me.mnuTest2.Name = "mnuTest2"
        Me.mnuTest2.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuTest2.ShowShortcutKeys = False
        Me.mnuTest2.Size = New System.Drawing.Size(219, 22)
        Me.mnuTest2.Text = "Test2"
        Me.mnuTest2.Visible = False
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIconView, Me.mnuListView, Me.mnuViewLine, Me.mnuViewByName, Me.mnuViewByNumber, Me.mnuViewByLocation, Me.ToolStripSeparator17, Me.mnuConnectionCheck, Me.mnuRefresh})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(44, 20)
        Me.mnuView.Text = "View"
        '
        'mnuIconView
        '
        Me.mnuIconView.Checked = True
        Me.mnuIconView.CheckOnClick = True
        Me.mnuIconView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuIconView.Name = "mnuIconView"
        Me.mnuIconView.Size = New System.Drawing.Size(261, 22)
        Me.mnuIconView.Text = "Icon View"
        '
        'mnuListView
        '
        Me.mnuListView.CheckOnClick = True
        Me.mnuListView.Name = "mnuListView"
        Me.mnuListView.Size = New System.Drawing.Size(261, 22)
        Me.mnuListView.Text = "List View"
        '
        'mnuViewLine
        '
        Me.mnuViewLine.Name = "mnuViewLine"
        Me.mnuViewLine.Size = New System.Drawing.Size(258, 6)
        '
        'mnuViewByName
        '
        Me.mnuViewByName.Checked = True
        Me.mnuViewByName.CheckOnClick = True
        Me.mnuViewByName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewByName.Name = "mnuViewByName"
        Me.mnuViewByName.Size = New System.Drawing.Size(261, 22)
        Me.mnuViewByName.Text = "View By Name"
        '
        'mnuViewByNumber
        '
        Me.mnuViewByNumber.CheckOnClick = True
        Me.mnuViewByNumber.Name = "mnuViewByNumber"
        Me.mnuViewByNumber.Size = New System.Drawing.Size(261, 22)
        Me.mnuViewByNumber.Text = "View By Serial Number"
        '
        'mnuViewByLocation
        '
        Me.mnuViewByLocation.CheckOnClick = True
        Me.mnuViewByLocation.Name = "mnuViewByLocation"
        Me.mnuViewByLocation.Size = New System.Drawing.Size(261, 22)
        Me.mnuViewByLocation.Text = "View By Location"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(258, 6)
        '
        'mnuConnectionCheck
        '
        Me.mnuConnectionCheck.Name = "mnuConnectionCheck"
        Me.mnuConnectionCheck.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnuConnectionCheck.Size = New System.Drawing.Size(261, 22)
        Me.mnuConnectionCheck.Text = "Check All Network Connections"
        Me.mnuConnectionCheck.Visible = False
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuRefresh.Size = New System.Drawing.Size(261, 22)
        Me.mnuRefresh.Text = "Refresh"
        '
        'mnuSetup
        '
        Me.mnuSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClockWizard, Me.ToolStripSeparator1, Me.mnuAddExtreme, Me.mnuAddBririnia, Me.LineServiceInstall, Me.mnuServiceInstall})
        Me.mnuSetup.Name = "mnuSetup"
        Me.mnuSetup.Size = New System.Drawing.Size(49, 20)
        Me.mnuSetup.Text = "Setup"
        '
        'mnuClockWizard
        '
        Me.mnuClockWizard.Name = "mnuClockWizard"
        Me.mnuClockWizard.Size = New System.Drawing.Size(208, 22)
        Me.mnuClockWizard.Text = "New Clock Wizard..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(205, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'mnuAddExtreme
        '
        Me.mnuAddExtreme.Name = "mnuAddExtreme"
        Me.mnuAddExtreme.Size = New System.Drawing.Size(208, 22)
        Me.mnuAddExtreme.Text = "Add Extreme Clock..."
        Me.mnuAddExtreme.Visible = False
        '
        'mnuAddBririnia
        '
        Me.mnuAddBririnia.Name = "mnuAddBririnia"
        Me.mnuAddBririnia.Size = New System.Drawing.Size(208, 22)
        Me.mnuAddBririnia.Text = "Add Bririnia Clock..."
        Me.mnuAddBririnia.Visible = False
        '
        'LineServiceInstall
        '
        Me.LineServiceInstall.Name = "LineServiceInstall"
        Me.LineServiceInstall.Size = New System.Drawing.Size(205, 6)
        '
        'mnuServiceInstall
        '
        Me.mnuServiceInstall.Name = "mnuServiceInstall"
        Me.mnuServiceInstall.Size = New System.Drawing.Size(208, 22)
        Me.mnuServiceInstall.Text = "Install ZalvaRex Service..."
        '
        'mnuService
        '
        Me.mnuService.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBririniaService, Me.mnuEnableCloudAutoCollection, Me.mnuViewServiceLog})
        Me.mnuService.Name = "mnuService"
        Me.mnuService.Size = New System.Drawing.Size(56, 20)
        Me.mnuService.Text = "Service"
        '
        'mnuBririniaService
        '
        Me.mnuBririniaService.Name = "mnuBririniaService"
        Me.mnuBririniaService.Size = New System.Drawing.Size(365, 22)
        Me.mnuBririniaService.Text = "Bririnia Service"
        '
        'mnuEnableCloudAutoCollection
        '
        Me.mnuEnableCloudAutoCollection.Name = "mnuEnableCloudAutoCollection"
        Me.mnuEnableCloudAutoCollection.Size = New System.Drawing.Size(365, 22)
        Me.mnuEnableCloudAutoCollection.Tag = "Col"
        Me.mnuEnableCloudAutoCollection.Text = "Enable service to automatically collect data from Cloud"
        Me.mnuEnableCloudAutoCollection.Visible = False
        '
        'mnuViewServiceLog
        '
        Me.mnuViewServiceLog.Name = "mnuViewServiceLog"
        Me.mnuViewServiceLog.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuViewServiceLog.Size = New System.Drawing.Size(365, 22)
        Me.mnuViewServiceLog.Text = "View ZalvaRex Service Log..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCheckForUpdates, Me.ToolStripSeparator3, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuCheckForUpdates
        '
        Me.mnuCheckForUpdates.Name = "mnuCheckForUpdates"
        Me.mnuCheckForUpdates.Size = New System.Drawing.Size(180, 22)
        Me.mnuCheckForUpdates.Text = "Check for Updates..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(180, 22)
        Me.mnuAbout.Text = "About"
        '
        'pnlProgress
        '
        Me.pnlProgress.BackColor = System.Drawing.Color.LightGray
        Me.pnlProgress.Controls.Add(Me.lblProgress)
        Me.pnlProgress.Controls.Add(Me.pbarImport)
        Me.pnlProgress.Location = New System.Drawing.Point(98, 38)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Size = New System.Drawing.Size(284, 78)
        Me.pnlProgress.TabIndex = 79
        Me.pnlProgress.Visible = False
        '
        'lblProgress
        '
        Me.lblProgress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProgress.Location = New System.Drawing.Point(26, 17)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(241, 18)
        Me.lblProgress.TabIndex = 76
        Me.lblProgress.Text = "..."
        '
        'pbarImport
        '
        Me.pbarImport.Location = New System.Drawing.Point(29, 38)
        Me.pbarImport.Name = "pbarImport"
        Me.pbarImport.Size = New System.Drawing.Size(226, 8)
        Me.pbarImport.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbarImport.TabIndex = 0
        '
        'PanelNoDevices
        '
        Me.PanelNoDevices.Controls.Add(Me.Label2)
        Me.PanelNoDevices.Controls.Add(Me.LLabelCloudFolder)
        Me.PanelNoDevices.Controls.Add(Me.LLabelLearnCloud)
        Me.PanelNoDevices.Controls.Add(Me.lblNoDevices)
        Me.PanelNoDevices.Location = New System.Drawing.Point(21, 45)
        Me.PanelNoDevices.Name = "PanelNoDevices"
        Me.PanelNoDevices.Size = New System.Drawing.Size(442, 127)
        Me.PanelNoDevices.TabIndex = 80
        Me.PanelNoDevices.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(74, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select Setup from the menu above to add clocks" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LLabelCloudFolder
        '
        Me.LLabelCloudFolder.AutoSize = True
        Me.LLabelCloudFolder.Location = New System.Drawing.Point(141, 74)
        Me.LLabelCloudFolder.Name = "LLabelCloudFolder"
        Me.LLabelCloudFolder.Size = New System.Drawing.Size(156, 16)
        Me.LLabelCloudFolder.TabIndex = 2
        Me.LLabelCloudFolder.TabStop = True
        Me.LLabelCloudFolder.Text = "Select a different cloud folder"
        '
        'LLabelLearnCloud
        '
        Me.LLabelLearnCloud.AutoSize = True
        Me.LLabelLearnCloud.Location = New System.Drawing.Point(117, 53)
        Me.LLabelLearnCloud.Name = "LLabelLearnCloud"
        Me.LLabelLearnCloud.Size = New System.Drawing.Size(218, 16)
        Me.LLabelLearnCloud.TabIndex = 1
        Me.LLabelLearnCloud.TabStop = True
        Me.LLabelLearnCloud.Text = "Learn  more about ZalvaRex and the Cloud"
        '
        'lblNoDevices
        '
        Me.lblNoDevices.AutoSize = True
        Me.lblNoDevices.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoDevices.Location = New System.Drawing.Point(90, 7)
        Me.lblNoDevices.Name = "lblNoDevices"
        Me.lblNoDevices.Size = New System.Drawing.Size(275, 18)
        Me.lblNoDevices.TabIndex = 0
        Me.lblNoDevices.Text = "There are currently no devices configured."
        '
        'cmnuTapRightClick
        '
        Me.cmnuTapRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuGetTapTrans, Me.LineGetTapTrans, Me.cmnuDeleteTap, Me.ToolStripSeparator5, Me.cmnuTapProperties})
        Me.cmnuTapRightClick.Name = "cmnuRightClick"
        Me.cmnuTapRightClick.Size = New System.Drawing.Size(250, 82)
        '
        'cmnuGetTapTrans
        '
        Me.cmnuGetTapTrans.Name = "cmnuGetTapTrans"
        Me.cmnuGetTapTrans.Size = New System.Drawing.Size(249, 22)
        Me.cmnuGetTapTrans.Text = "Get Transactions From Tap Clock"
        '
        'LineGetTapTrans
        '
        Me.LineGetTapTrans.Name = "LineGetTapTrans"
        Me.LineGetTapTrans.Size = New System.Drawing.Size(246, 6)
        '
        'cmnuDeleteTap
        '
        Me.cmnuDeleteTap.Name = "cmnuDeleteTap"
        Me.cmnuDeleteTap.Size = New System.Drawing.Size(249, 22)
        Me.cmnuDeleteTap.Text = "Remove Tap Clock..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(246, 6)
        '
        'cmnuTapProperties
        '
        Me.cmnuTapProperties.Name = "cmnuTapProperties"
        Me.cmnuTapProperties.Size = New System.Drawing.Size(249, 22)
        Me.cmnuTapProperties.Text = "Settings..."
        '
        'lblStn39
        '
        Me.lblStn39.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn39.Location = New System.Drawing.Point(912, 588)
        Me.lblStn39.Name = "lblStn39"
        Me.lblStn39.Size = New System.Drawing.Size(93, 40)
        Me.lblStn39.TabIndex = 117
        Me.lblStn39.Text = "New Phone"
        Me.lblStn39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn39.Visible = False
        '
        'lblStn38
        '
        Me.lblStn38.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn38.Location = New System.Drawing.Point(812, 588)
        Me.lblStn38.Name = "lblStn38"
        Me.lblStn38.Size = New System.Drawing.Size(93, 40)
        Me.lblStn38.TabIndex = 115
        Me.lblStn38.Text = "New Phone"
        Me.lblStn38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn38.Visible = False
        '
        'lblStn37
        '
        Me.lblStn37.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn37.Location = New System.Drawing.Point(712, 588)
        Me.lblStn37.Name = "lblStn37"
        Me.lblStn37.Size = New System.Drawing.Size(93, 40)
        Me.lblStn37.TabIndex = 113
        Me.lblStn37.Text = "New Phone"
        Me.lblStn37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn37.Visible = False
        '
        'lblStn29
        '
        Me.lblStn29.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn29.Location = New System.Drawing.Point(912, 438)
        Me.lblStn29.Name = "lblStn29"
        Me.lblStn29.Size = New System.Drawing.Size(93, 40)
        Me.lblStn29.TabIndex = 97
        Me.lblStn29.Text = "New Phone"
        Me.lblStn29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn29.Visible = False
        '
        'lblStn36
        '
        Me.lblStn36.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn36.Location = New System.Drawing.Point(612, 588)
        Me.lblStn36.Name = "lblStn36"
        Me.lblStn36.Size = New System.Drawing.Size(93, 40)
        Me.lblStn36.TabIndex = 111
        Me.lblStn36.Text = "New Phone"
        Me.lblStn36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn36.Visible = False
        '
        'lblStn35
        '
        Me.lblStn35.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn35.Location = New System.Drawing.Point(512, 588)
        Me.lblStn35.Name = "lblStn35"
        Me.lblStn35.Size = New System.Drawing.Size(93, 40)
        Me.lblStn35.TabIndex = 109
        Me.lblStn35.Text = "New Phone"
        Me.lblStn35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn35.Visible = False
        '
        'lblStn34
        '
        Me.lblStn34.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn34.Location = New System.Drawing.Point(412, 588)
        Me.lblStn34.Name = "lblStn34"
        Me.lblStn34.Size = New System.Drawing.Size(93, 40)
        Me.lblStn34.TabIndex = 107
        Me.lblStn34.Text = "New Phone"
        Me.lblStn34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn34.Visible = False
        '
        'lblStn33
        '
        Me.lblStn33.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn33.Location = New System.Drawing.Point(312, 588)
        Me.lblStn33.Name = "lblStn33"
        Me.lblStn33.Size = New System.Drawing.Size(93, 40)
        Me.lblStn33.TabIndex = 105
        Me.lblStn33.Text = "New Phone"
        Me.lblStn33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn33.Visible = False
        '
        'lblStn32
        '
        Me.lblStn32.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn32.Location = New System.Drawing.Point(212, 588)
        Me.lblStn32.Name = "lblStn32"
        Me.lblStn32.Size = New System.Drawing.Size(93, 40)
        Me.lblStn32.TabIndex = 103
        Me.lblStn32.Text = "New Phone"
        Me.lblStn32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn32.Visible = False
        '
        'lblStn31
        '
        Me.lblStn31.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn31.Location = New System.Drawing.Point(112, 588)
        Me.lblStn31.Name = "lblStn31"
        Me.lblStn31.Size = New System.Drawing.Size(93, 40)
        Me.lblStn31.TabIndex = 101
        Me.lblStn31.Text = "New Phone"
        Me.lblStn31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn31.Visible = False
        '
        'lblStn30
        '
        Me.lblStn30.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn30.Location = New System.Drawing.Point(12, 588)
        Me.lblStn30.Name = "lblStn30"
        Me.lblStn30.Size = New System.Drawing.Size(93, 40)
        Me.lblStn30.TabIndex = 99
        Me.lblStn30.Text = "New Phone"
        Me.lblStn30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn30.Visible = False
        '
        'lblStn28
        '
        Me.lblStn28.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn28.Location = New System.Drawing.Point(812, 438)
        Me.lblStn28.Name = "lblStn28"
        Me.lblStn28.Size = New System.Drawing.Size(93, 40)
        Me.lblStn28.TabIndex = 95
        Me.lblStn28.Text = "New Phone"
        Me.lblStn28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn28.Visible = False
        '
        'lblStn27
        '
        Me.lblStn27.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn27.Location = New System.Drawing.Point(712, 438)
        Me.lblStn27.Name = "lblStn27"
        Me.lblStn27.Size = New System.Drawing.Size(93, 40)
        Me.lblStn27.TabIndex = 93
        Me.lblStn27.Text = "New Phone"
        Me.lblStn27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn27.Visible = False
        '
        'lblStn26
        '
        Me.lblStn26.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn26.Location = New System.Drawing.Point(612, 438)
        Me.lblStn26.Name = "lblStn26"
        Me.lblStn26.Size = New System.Drawing.Size(93, 40)
        Me.lblStn26.TabIndex = 91
        Me.lblStn26.Text = "New Phone"
        Me.lblStn26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn26.Visible = False
        '
        'lblStn25
        '
        Me.lblStn25.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn25.Location = New System.Drawing.Point(512, 438)
        Me.lblStn25.Name = "lblStn25"
        Me.lblStn25.Size = New System.Drawing.Size(93, 40)
        Me.lblStn25.TabIndex = 89
        Me.lblStn25.Text = "New Phone"
        Me.lblStn25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn25.Visible = False
        '
        'lblStn24
        '
        Me.lblStn24.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn24.Location = New System.Drawing.Point(412, 438)
        Me.lblStn24.Name = "lblStn24"
        Me.lblStn24.Size = New System.Drawing.Size(93, 40)
        Me.lblStn24.TabIndex = 87
        Me.lblStn24.Text = "New Phone"
        Me.lblStn24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn24.Visible = False
        '
        'lblStn21
        '
        Me.lblStn21.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn21.Location = New System.Drawing.Point(112, 438)
        Me.lblStn21.Name = "lblStn21"
        Me.lblStn21.Size = New System.Drawing.Size(93, 40)
        Me.lblStn21.TabIndex = 81
        Me.lblStn21.Text = "New Phone"
        Me.lblStn21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn21.Visible = False
        '
        'lblStn23
        '
        Me.lblStn23.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn23.Location = New System.Drawing.Point(312, 438)
        Me.lblStn23.Name = "lblStn23"
        Me.lblStn23.Size = New System.Drawing.Size(93, 40)
        Me.lblStn23.TabIndex = 85
        Me.lblStn23.Text = "New Phone"
        Me.lblStn23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn23.Visible = False
        '
        'lblStn22
        '
        Me.lblStn22.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn22.Location = New System.Drawing.Point(212, 438)
        Me.lblStn22.Name = "lblStn22"
        Me.lblStn22.Size = New System.Drawing.Size(93, 40)
        Me.lblStn22.TabIndex = 83
        Me.lblStn22.Text = "New Phone"
        Me.lblStn22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn22.Visible = False
        '
        'lblStn20
        '
        Me.lblStn20.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.lblStn20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStn20.Location = New System.Drawing.Point(12, 438)
        Me.lblStn20.Name = "lblStn20"
        Me.lblStn20.Size = New System.Drawing.Size(93, 40)
        Me.lblStn20.TabIndex = 119
        Me.lblStn20.Text = "New Phone"
        Me.lblStn20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStn20.Visible = False
        '
        'cmnuExtremeRightClick
        '
        Me.cmnuExtremeRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuGetExtremeTrans, Me.LineGetExtremeTrans, Me.cmnuSetExtremeName, Me.cmnuSetDateTime, Me.ToolStripSeparator6, Me.cmnuDeleteExtreme, Me.cmnuSendProfileLine, Me.cmnuSendProfileToCloud, Me.ToolStripSeparator7, Me.cmnuExtremeSettings})
        Me.cmnuExtremeRightClick.Name = "cmnuRightClick"
        Me.cmnuExtremeRightClick.Size = New System.Drawing.Size(272, 160)
        '
        'cmnuGetExtremeTrans
        '
        Me.cmnuGetExtremeTrans.Name = "cmnuGetExtremeTrans"
        Me.cmnuGetExtremeTrans.Size = New System.Drawing.Size(271, 22)
        Me.cmnuGetExtremeTrans.Text = "Get Transactions From Extreme Clock"
        '
        'LineGetExtremeTrans
        '
        Me.LineGetExtremeTrans.Name = "LineGetExtremeTrans"
        Me.LineGetExtremeTrans.Size = New System.Drawing.Size(268, 6)
        '
        'cmnuSetExtremeName
        '
        Me.cmnuSetExtremeName.Name = "cmnuSetExtremeName"
        Me.cmnuSetExtremeName.Size = New System.Drawing.Size(271, 22)
        Me.cmnuSetExtremeName.Text = "Change Clock Name..."
        '
        'cmnuSetDateTime
        '
        Me.cmnuSetDateTime.Name = "cmnuSetDateTime"
        Me.cmnuSetDateTime.Size = New System.Drawing.Size(271, 22)
        Me.cmnuSetDateTime.Text = "Set Clock Date and Time..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(268, 6)
        '
        'cmnuDeleteExtreme
        '
        Me.cmnuDeleteExtreme.Name = "cmnuDeleteExtreme"
        Me.cmnuDeleteExtreme.Size = New System.Drawing.Size(271, 22)
        Me.cmnuDeleteExtreme.Text = "Remove Extreme Clock..."
        '
        'cmnuSendProfileLine
        '
        Me.cmnuSendProfileLine.Name = "cmnuSendProfileLine"
        Me.cmnuSendProfileLine.Size = New System.Drawing.Size(268, 6)
        Me.cmnuSendProfileLine.Visible = False
        '
        'cmnuSendProfileToCloud
        '
        Me.cmnuSendProfileToCloud.Name = "cmnuSendProfileToCloud"
        Me.cmnuSendProfileToCloud.Size = New System.Drawing.Size(271, 22)
        Me.cmnuSendProfileToCloud.Text = "Send Clock Profile to Cloud..."
        Me.cmnuSendProfileToCloud.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(268, 6)
        '
        'cmnuExtremeSettings
        '
        Me.cmnuExtremeSettings.Name = "cmnuExtremeSettings"
        Me.cmnuExtremeSettings.Size = New System.Drawing.Size(271, 22)
        Me.cmnuExtremeSettings.Text = "Settings..."
        '
        'tmrUSBScan
        '
        Me.tmrUSBScan.Interval = 2000
        '
        'dgvClocks
        '
        Me.dgvClocks.AllowUserToAddRows = False
        Me.dgvClocks.AllowUserToDeleteRows = False
        Me.dgvClocks.AllowUserToResizeRows = False
        Me.dgvClocks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvClocks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClocks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIdx, Me.colIndex, Me.colClockType, Me.colClkName, Me.colClkNumber, Me.colClkLocation, Me.colNoTrans})
        Me.dgvClocks.Location = New System.Drawing.Point(0, 27)
        Me.dgvClocks.MultiSelect = False
        Me.dgvClocks.Name = "dgvClocks"
        Me.dgvClocks.ReadOnly = True
        Me.dgvClocks.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvClocks.RowHeadersVisible = False
        Me.dgvClocks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvClocks.Size = New System.Drawing.Size(1044, 637)
        Me.dgvClocks.TabIndex = 121
        Me.dgvClocks.Visible = False
        '
        'colIdx
        '
        Me.colIdx.HeaderText = ""
        Me.colIdx.Name = "colIdx"
        Me.colIdx.ReadOnly = True
        Me.colIdx.Visible = False
        '
        'colIndex
        '
        Me.colIndex.HeaderText = ""
        Me.colIndex.Name = "colIndex"
        Me.colIndex.ReadOnly = True
        Me.colIndex.Visible = False
        '
        'colClockType
        '
        Me.colClockType.HeaderText = "Model"
        Me.colClockType.Name = "colClockType"
        Me.colClockType.ReadOnly = True
        '
        'colClkName
        '
        Me.colClkName.HeaderText = "Name"
        Me.colClkName.Name = "colClkName"
        Me.colClkName.ReadOnly = True
        Me.colClkName.Width = 150
        '
        'colClkNumber
        '
        Me.colClkNumber.HeaderText = "Serial Number"
        Me.colClkNumber.Name = "colClkNumber"
        Me.colClkNumber.ReadOnly = True
        '
        'colClkLocation
        '
        Me.colClkLocation.HeaderText = "Location"
        Me.colClkLocation.Name = "colClkLocation"
        Me.colClkLocation.ReadOnly = True
        Me.colClkLocation.Width = 150
        '
        'colNoTrans
        '
        Me.colNoTrans.HeaderText = "# Trans"
        Me.colNoTrans.Name = "colNoTrans"
        Me.colNoTrans.ReadOnly = True
        Me.colNoTrans.Width = 70
        '
        'cmnuPCRightClick
        '
        Me.cmnuPCRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuGetPCTransactions, Me.LineGetPCTransactions, Me.cmnuRemovePCClock, Me.ToolStripSeparator11, Me.cmnuPCSettings})
        Me.cmnuPCRightClick.Name = "cmnuRightClick"
        Me.cmnuPCRightClick.Size = New System.Drawing.Size(245, 82)
        '
        'cmnuGetPCTransactions
        '
        Me.cmnuGetPCTransactions.Name = "cmnuGetPCTransactions"
        Me.cmnuGetPCTransactions.Size = New System.Drawing.Size(244, 22)
        Me.cmnuGetPCTransactions.Text = "Get Transactions From PC Clock"
        '
        'LineGetPCTransactions
        '
        Me.LineGetPCTransactions.Name = "LineGetPCTransactions"
        Me.LineGetPCTransactions.Size = New System.Drawing.Size(241, 6)
        '
        'cmnuRemovePCClock
        '
        Me.cmnuRemovePCClock.Name = "cmnuRemovePCClock"
        Me.cmnuRemovePCClock.Size = New System.Drawing.Size(244, 22)
        Me.cmnuRemovePCClock.Text = "Remove PC Clock..."
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(241, 6)
        '
        'cmnuPCSettings
        '
        Me.cmnuPCSettings.Name = "cmnuPCSettings"
        Me.cmnuPCSettings.Size = New System.Drawing.Size(244, 22)
        Me.cmnuPCSettings.Text = "Settings..."
        '
        'cmnuBririniaRightClick
        '
        Me.cmnuBririniaRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuGetBririniaTrans, Me.LineGetBririniaTransactions, Me.cmnuUSBFunctions, Me.cmnuNetworkFunctions, Me.ToolStripSeparator12, Me.cmnuDeleteClock, Me.ToolStripSeparator13, Me.cmnuSendBririniaClockProfiletoCloud, Me.ToolStripSeparator14, Me.cmnuBririniaSettings})
        Me.cmnuBririniaRightClick.Name = "cmnuRightClick"
        Me.cmnuBririniaRightClick.Size = New System.Drawing.Size(258, 160)
        '
        'cmnuGetBririniaTrans
        '
        Me.cmnuGetBririniaTrans.Name = "cmnuGetBririniaTrans"
        Me.cmnuGetBririniaTrans.Size = New System.Drawing.Size(257, 22)
        Me.cmnuGetBririniaTrans.Text = "Get Transactions From Bririnia Clock"
        '
        'LineGetBririniaTransactions
        '
        Me.LineGetBririniaTransactions.Name = "LineGetBririniaTransactions"
        Me.LineGetBririniaTransactions.Size = New System.Drawing.Size(254, 6)
        '
        'cmnuUSBFunctions
        '
        Me.cmnuUSBFunctions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuTransferEmployeeSetup, Me.cmnuChangeClockSettings, Me.cmnuChangeNetworkSettings})
        Me.cmnuUSBFunctions.Name = "cmnuUSBFunctions"
        Me.cmnuUSBFunctions.Size = New System.Drawing.Size(257, 22)
        Me.cmnuUSBFunctions.Text = "USB Functions"
        '
        'cmnuTransferEmployeeSetup
        '
        Me.cmnuTransferEmployeeSetup.Name = "cmnuTransferEmployeeSetup"
        Me.cmnuTransferEmployeeSetup.Size = New System.Drawing.Size(217, 22)
        Me.cmnuTransferEmployeeSetup.Text = "Transfer Employee Setup..."
        '
        'cmnuChangeClockSettings
        '
        Me.cmnuChangeClockSettings.Name = "cmnuChangeClockSettings"
        Me.cmnuChangeClockSettings.Size = New System.Drawing.Size(217, 22)
        Me.cmnuChangeClockSettings.Text = "Change Clock Settings..."
        '
        'cmnuChangeNetworkSettings
        '
        Me.cmnuChangeNetworkSettings.Name = "cmnuChangeNetworkSettings"
        Me.cmnuChangeNetworkSettings.Size = New System.Drawing.Size(217, 22)
        Me.cmnuChangeNetworkSettings.Text = "Change Network Settings..."
        Me.cmnuChangeNetworkSettings.Visible = False
        '
        'cmnuNetworkFunctions
        '
        Me.cmnuNetworkFunctions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuNetSetDateTime, Me.cmnuNetSetClockName, Me.cmnuNetSetPassword, Me.ToolStripSeparator15, Me.cmnuNetGetUserSetup, Me.ToolStripSeparator16, Me.cmnuNetTransferUserSetup, Me.cmnuGetNOfTrans})
        Me.cmnuNetworkFunctions.Name = "cmnuNetworkFunctions"
        Me.cmnuNetworkFunctions.Size = New System.Drawing.Size(257, 22)
        Me.cmnuNetworkFunctions.Text = "Network Functions"
        '
        'cmnuNetSetDateTime
        '
        Me.cmnuNetSetDateTime.Name = "cmnuNetSetDateTime"
        Me.cmnuNetSetDateTime.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNetSetDateTime.Text = "Set Date and Time..."
        '
        'cmnuNetSetClockName
        '
        Me.cmnuNetSetClockName.Name = "cmnuNetSetClockName"
        Me.cmnuNetSetClockName.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNetSetClockName.Text = "Set Clock Name..."
        '
        'cmnuNetSetPassword
        '
        Me.cmnuNetSetPassword.Name = "cmnuNetSetPassword"
        Me.cmnuNetSetPassword.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNetSetPassword.Text = "Set Clock Password..."
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(253, 6)
        '
        'cmnuNetGetUserSetup
        '
        Me.cmnuNetGetUserSetup.Name = "cmnuNetGetUserSetup"
        Me.cmnuNetGetUserSetup.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNetGetUserSetup.Text = "Update User iButtons from Clock..."
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(253, 6)
        '
        'cmnuNetTransferUserSetup
        '
        Me.cmnuNetTransferUserSetup.Name = "cmnuNetTransferUserSetup"
        Me.cmnuNetTransferUserSetup.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNetTransferUserSetup.Text = "Transfer User Setup to Clock..."
        '
        'cmnuGetNOfTrans
        '
        Me.cmnuGetNOfTrans.Name = "cmnuGetNOfTrans"
        Me.cmnuGetNOfTrans.Size = New System.Drawing.Size(256, 22)
        Me.cmnuGetNOfTrans.Text = "Get No of Transactions"
        Me.cmnuGetNOfTrans.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(254, 6)
        '
        'cmnuDeleteClock
        '
        Me.cmnuDeleteClock.Name = "cmnuDeleteClock"
        Me.cmnuDeleteClock.Size = New System.Drawing.Size(257, 22)
        Me.cmnuDeleteClock.Text = "Remove Bririnia Clock..."
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(254, 6)
        '
        'cmnuSendBririniaClockProfiletoCloud
        '
        Me.cmnuSendBririniaClockProfiletoCloud.Name = "cmnuSendBririniaClockProfiletoCloud"
        Me.cmnuSendBririniaClockProfiletoCloud.Size = New System.Drawing.Size(257, 22)
        Me.cmnuSendBririniaClockProfiletoCloud.Text = "Send Clock Profile to Cloud..."
        Me.cmnuSendBririniaClockProfiletoCloud.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(254, 6)
        Me.ToolStripSeparator14.Visible = False
        '
        'cmnuBririniaSettings
        '
        Me.cmnuBririniaSettings.Name = "cmnuBririniaSettings"
        Me.cmnuBririniaSettings.Size = New System.Drawing.Size(257, 22)
        Me.cmnuBririniaSettings.Text = "Settings..."
        '
        'lblServiceStatus
        '
        Me.lblServiceStatus.AutoSize = True
        Me.lblServiceStatus.BackColor = System.Drawing.SystemColors.Menu
        Me.lblServiceStatus.ContextMenuStrip = Me.cmnuBririniaService
        Me.lblServiceStatus.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceStatus.Location = New System.Drawing.Point(401, 4)
        Me.lblServiceStatus.Name = "lblServiceStatus"
        Me.lblServiceStatus.Size = New System.Drawing.Size(24, 16)
        Me.lblServiceStatus.TabIndex = 123
        Me.lblServiceStatus.Text = "----"
        '
        'cmnuBririniaService
        '
        Me.cmnuBririniaService.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuStartService, Me.cmnuStopService})
        Me.cmnuBririniaService.Name = "cmnuBririniaService"
        Me.cmnuBririniaService.Size = New System.Drawing.Size(139, 48)
        '
        'cmnuStartService
        '
        Me.cmnuStartService.Name = "cmnuStartService"
        Me.cmnuStartService.Size = New System.Drawing.Size(138, 22)
        Me.cmnuStartService.Text = "Start Service"
        '
        'cmnuStopService
        '
        Me.cmnuStopService.Name = "cmnuStopService"
        Me.cmnuStopService.Size = New System.Drawing.Size(138, 22)
        Me.cmnuStopService.Text = "Stop Service"
        '
        'BririniaServiceController
        '
        '
        'tmrServiceStatus
        '
        Me.tmrServiceStatus.Interval = 10000
        '
        'lblServiceStatusHeader
        '
        Me.lblServiceStatusHeader.BackColor = System.Drawing.SystemColors.Menu
        Me.lblServiceStatusHeader.ContextMenuStrip = Me.cmnuBririniaService
        Me.lblServiceStatusHeader.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceStatusHeader.Location = New System.Drawing.Point(255, 4)
        Me.lblServiceStatusHeader.Name = "lblServiceStatusHeader"
        Me.lblServiceStatusHeader.Size = New System.Drawing.Size(140, 16)
        Me.lblServiceStatusHeader.TabIndex = 124
        Me.lblServiceStatusHeader.Text = "ZalvaRex Service Status:"
        '
        'fswNew
        '
        Me.fswNew.EnableRaisingEvents = True
        Me.fswNew.SynchronizingObject = Me
        '
        'fswCloudNew
        '
        Me.fswCloudNew.EnableRaisingEvents = True
        Me.fswCloudNew.SynchronizingObject = Me
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 5000
        '
        'lblConn2
        '
        Me.lblConn2.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn2.ForeColor = System.Drawing.Color.Red
        Me.lblConn2.Location = New System.Drawing.Point(212, 107)
        Me.lblConn2.Name = "lblConn2"
        Me.lblConn2.Size = New System.Drawing.Size(17, 15)
        Me.lblConn2.TabIndex = 127
        Me.lblConn2.Text = "˜"
        '
        'lblConn4
        '
        Me.lblConn4.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn4.ForeColor = System.Drawing.Color.Red
        Me.lblConn4.Location = New System.Drawing.Point(412, 107)
        Me.lblConn4.Name = "lblConn4"
        Me.lblConn4.Size = New System.Drawing.Size(17, 15)
        Me.lblConn4.TabIndex = 128
        Me.lblConn4.Text = "˜"
        '
        'lblConn3
        '
        Me.lblConn3.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn3.ForeColor = System.Drawing.Color.Red
        Me.lblConn3.Location = New System.Drawing.Point(315, 107)
        Me.lblConn3.Name = "lblConn3"
        Me.lblConn3.Size = New System.Drawing.Size(17, 15)
        Me.lblConn3.TabIndex = 129
        Me.lblConn3.Text = "˜"
        '
        'lblConn0
        '
        Me.lblConn0.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn0.ForeColor = System.Drawing.Color.Red
        Me.lblConn0.Location = New System.Drawing.Point(15, 107)
        Me.lblConn0.Name = "lblConn0"
        Me.lblConn0.Size = New System.Drawing.Size(17, 15)
        Me.lblConn0.TabIndex = 130
        Me.lblConn0.Text = "˜"
        '
        'lblConn1
        '
        Me.lblConn1.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn1.ForeColor = System.Drawing.Color.Red
        Me.lblConn1.Location = New System.Drawing.Point(115, 107)
        Me.lblConn1.Name = "lblConn1"
        Me.lblConn1.Size = New System.Drawing.Size(17, 15)
        Me.lblConn1.TabIndex = 131
        Me.lblConn1.Text = "˜"
        '
        'lblConn5
        '
        Me.lblConn5.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn5.ForeColor = System.Drawing.Color.Red
        Me.lblConn5.Location = New System.Drawing.Point(515, 107)
        Me.lblConn5.Name = "lblConn5"
        Me.lblConn5.Size = New System.Drawing.Size(17, 15)
        Me.lblConn5.TabIndex = 132
        Me.lblConn5.Text = "˜"
        '
        'lblConn6
        '
        Me.lblConn6.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn6.ForeColor = System.Drawing.Color.Red
        Me.lblConn6.Location = New System.Drawing.Point(615, 107)
        Me.lblConn6.Name = "lblConn6"
        Me.lblConn6.Size = New System.Drawing.Size(17, 15)
        Me.lblConn6.TabIndex = 133
        Me.lblConn6.Text = "˜"
        '
        'lblConn7
        '
        Me.lblConn7.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn7.ForeColor = System.Drawing.Color.Red
        Me.lblConn7.Location = New System.Drawing.Point(715, 107)
        Me.lblConn7.Name = "lblConn7"
        Me.lblConn7.Size = New System.Drawing.Size(17, 15)
        Me.lblConn7.TabIndex = 134
        Me.lblConn7.Text = "˜"
        '
        'lblConn8
        '
        Me.lblConn8.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn8.ForeColor = System.Drawing.Color.Red
        Me.lblConn8.Location = New System.Drawing.Point(815, 107)
        Me.lblConn8.Name = "lblConn8"
        Me.lblConn8.Size = New System.Drawing.Size(17, 15)
        Me.lblConn8.TabIndex = 135
        Me.lblConn8.Text = "˜"
        '
        'lblConn9
        '
        Me.lblConn9.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn9.ForeColor = System.Drawing.Color.Red
        Me.lblConn9.Location = New System.Drawing.Point(915, 107)
        Me.lblConn9.Name = "lblConn9"
        Me.lblConn9.Size = New System.Drawing.Size(17, 15)
        Me.lblConn9.TabIndex = 136
        Me.lblConn9.Text = "˜"
        '
        'lblConn10
        '
        Me.lblConn10.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn10.ForeColor = System.Drawing.Color.Red
        Me.lblConn10.Location = New System.Drawing.Point(15, 257)
        Me.lblConn10.Name = "lblConn10"
        Me.lblConn10.Size = New System.Drawing.Size(17, 15)
        Me.lblConn10.TabIndex = 137
        Me.lblConn10.Text = "˜"
        '
        'lblConn11
        '
        Me.lblConn11.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn11.ForeColor = System.Drawing.Color.Red
        Me.lblConn11.Location = New System.Drawing.Point(115, 257)
        Me.lblConn11.Name = "lblConn11"
        Me.lblConn11.Size = New System.Drawing.Size(17, 15)
        Me.lblConn11.TabIndex = 138
        Me.lblConn11.Text = "˜"
        '
        'lblConn12
        '
        Me.lblConn12.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn12.ForeColor = System.Drawing.Color.Red
        Me.lblConn12.Location = New System.Drawing.Point(215, 257)
        Me.lblConn12.Name = "lblConn12"
        Me.lblConn12.Size = New System.Drawing.Size(17, 15)
        Me.lblConn12.TabIndex = 139
        Me.lblConn12.Text = "˜"
        '
        'lblConn13
        '
        Me.lblConn13.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn13.ForeColor = System.Drawing.Color.Red
        Me.lblConn13.Location = New System.Drawing.Point(315, 257)
        Me.lblConn13.Name = "lblConn13"
        Me.lblConn13.Size = New System.Drawing.Size(17, 15)
        Me.lblConn13.TabIndex = 140
        Me.lblConn13.Text = "˜"
        '
        'lblConn14
        '
        Me.lblConn14.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn14.ForeColor = System.Drawing.Color.Red
        Me.lblConn14.Location = New System.Drawing.Point(415, 257)
        Me.lblConn14.Name = "lblConn14"
        Me.lblConn14.Size = New System.Drawing.Size(17, 15)
        Me.lblConn14.TabIndex = 141
        Me.lblConn14.Text = "˜"
        '
        'lblConn15
        '
        Me.lblConn15.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn15.ForeColor = System.Drawing.Color.Red
        Me.lblConn15.Location = New System.Drawing.Point(515, 257)
        Me.lblConn15.Name = "lblConn15"
        Me.lblConn15.Size = New System.Drawing.Size(17, 15)
        Me.lblConn15.TabIndex = 142
        Me.lblConn15.Text = "˜"
        '
        'lblConn16
        '
        Me.lblConn16.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn16.ForeColor = System.Drawing.Color.Red
        Me.lblConn16.Location = New System.Drawing.Point(615, 257)
        Me.lblConn16.Name = "lblConn16"
        Me.lblConn16.Size = New System.Drawing.Size(17, 15)
        Me.lblConn16.TabIndex = 143
        Me.lblConn16.Text = "˜"
        '
        'lblConn17
        '
        Me.lblConn17.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn17.ForeColor = System.Drawing.Color.Red
        Me.lblConn17.Location = New System.Drawing.Point(715, 257)
        Me.lblConn17.Name = "lblConn17"
        Me.lblConn17.Size = New System.Drawing.Size(17, 15)
        Me.lblConn17.TabIndex = 144
        Me.lblConn17.Text = "˜"
        '
        'lblConn18
        '
        Me.lblConn18.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn18.ForeColor = System.Drawing.Color.Red
        Me.lblConn18.Location = New System.Drawing.Point(815, 257)
        Me.lblConn18.Name = "lblConn18"
        Me.lblConn18.Size = New System.Drawing.Size(17, 15)
        Me.lblConn18.TabIndex = 145
        Me.lblConn18.Text = "˜"
        '
        'lblConn19
        '
        Me.lblConn19.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn19.ForeColor = System.Drawing.Color.Red
        Me.lblConn19.Location = New System.Drawing.Point(915, 257)
        Me.lblConn19.Name = "lblConn19"
        Me.lblConn19.Size = New System.Drawing.Size(17, 15)
        Me.lblConn19.TabIndex = 146
        Me.lblConn19.Text = "˜"
        '
        'lblConn20
        '
        Me.lblConn20.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn20.ForeColor = System.Drawing.Color.Red
        Me.lblConn20.Location = New System.Drawing.Point(15, 407)
        Me.lblConn20.Name = "lblConn20"
        Me.lblConn20.Size = New System.Drawing.Size(17, 15)
        Me.lblConn20.TabIndex = 147
        Me.lblConn20.Text = "˜"
        '
        'lblConn21
        '
        Me.lblConn21.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn21.ForeColor = System.Drawing.Color.Red
        Me.lblConn21.Location = New System.Drawing.Point(115, 407)
        Me.lblConn21.Name = "lblConn21"
        Me.lblConn21.Size = New System.Drawing.Size(17, 15)
        Me.lblConn21.TabIndex = 148
        Me.lblConn21.Text = "˜"
        '
        'lblConn22
        '
        Me.lblConn22.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn22.ForeColor = System.Drawing.Color.Red
        Me.lblConn22.Location = New System.Drawing.Point(215, 407)
        Me.lblConn22.Name = "lblConn22"
        Me.lblConn22.Size = New System.Drawing.Size(17, 15)
        Me.lblConn22.TabIndex = 149
        Me.lblConn22.Text = "˜"
        '
        'lblConn23
        '
        Me.lblConn23.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn23.ForeColor = System.Drawing.Color.Red
        Me.lblConn23.Location = New System.Drawing.Point(315, 407)
        Me.lblConn23.Name = "lblConn23"
        Me.lblConn23.Size = New System.Drawing.Size(17, 15)
        Me.lblConn23.TabIndex = 150
        Me.lblConn23.Text = "˜"
        '
        'lblConn24
        '
        Me.lblConn24.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn24.ForeColor = System.Drawing.Color.Red
        Me.lblConn24.Location = New System.Drawing.Point(415, 407)
        Me.lblConn24.Name = "lblConn24"
        Me.lblConn24.Size = New System.Drawing.Size(17, 15)
        Me.lblConn24.TabIndex = 151
        Me.lblConn24.Text = "˜"
        '
        'lblConn25
        '
        Me.lblConn25.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn25.ForeColor = System.Drawing.Color.Red
        Me.lblConn25.Location = New System.Drawing.Point(515, 407)
        Me.lblConn25.Name = "lblConn25"
        Me.lblConn25.Size = New System.Drawing.Size(17, 15)
        Me.lblConn25.TabIndex = 152
        Me.lblConn25.Text = "˜"
        '
        'lblConn26
        '
        Me.lblConn26.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn26.ForeColor = System.Drawing.Color.Red
        Me.lblConn26.Location = New System.Drawing.Point(615, 407)
        Me.lblConn26.Name = "lblConn26"
        Me.lblConn26.Size = New System.Drawing.Size(17, 15)
        Me.lblConn26.TabIndex = 153
        Me.lblConn26.Text = "˜"
        '
        'lblConn27
        '
        Me.lblConn27.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn27.ForeColor = System.Drawing.Color.Red
        Me.lblConn27.Location = New System.Drawing.Point(715, 407)
        Me.lblConn27.Name = "lblConn27"
        Me.lblConn27.Size = New System.Drawing.Size(17, 15)
        Me.lblConn27.TabIndex = 154
        Me.lblConn27.Text = "˜"
        '
        'lblConn28
        '
        Me.lblConn28.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn28.ForeColor = System.Drawing.Color.Red
        Me.lblConn28.Location = New System.Drawing.Point(815, 407)
        Me.lblConn28.Name = "lblConn28"
        Me.lblConn28.Size = New System.Drawing.Size(17, 15)
        Me.lblConn28.TabIndex = 155
        Me.lblConn28.Text = "˜"
        '
        'lblConn29
        '
        Me.lblConn29.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn29.ForeColor = System.Drawing.Color.Red
        Me.lblConn29.Location = New System.Drawing.Point(915, 407)
        Me.lblConn29.Name = "lblConn29"
        Me.lblConn29.Size = New System.Drawing.Size(17, 15)
        Me.lblConn29.TabIndex = 156
        Me.lblConn29.Text = "˜"
        '
        'lblConn30
        '
        Me.lblConn30.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn30.ForeColor = System.Drawing.Color.Red
        Me.lblConn30.Location = New System.Drawing.Point(15, 547)
        Me.lblConn30.Name = "lblConn30"
        Me.lblConn30.Size = New System.Drawing.Size(17, 15)
        Me.lblConn30.TabIndex = 157
        Me.lblConn30.Text = "˜"
        '
        'lblConn31
        '
        Me.lblConn31.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn31.ForeColor = System.Drawing.Color.Red
        Me.lblConn31.Location = New System.Drawing.Point(115, 547)
        Me.lblConn31.Name = "lblConn31"
        Me.lblConn31.Size = New System.Drawing.Size(17, 15)
        Me.lblConn31.TabIndex = 158
        Me.lblConn31.Text = "˜"
        '
        'lblConn32
        '
        Me.lblConn32.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn32.ForeColor = System.Drawing.Color.Red
        Me.lblConn32.Location = New System.Drawing.Point(215, 547)
        Me.lblConn32.Name = "lblConn32"
        Me.lblConn32.Size = New System.Drawing.Size(17, 15)
        Me.lblConn32.TabIndex = 159
        Me.lblConn32.Text = "˜"
        '
        'lblConn33
        '
        Me.lblConn33.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn33.ForeColor = System.Drawing.Color.Red
        Me.lblConn33.Location = New System.Drawing.Point(315, 547)
        Me.lblConn33.Name = "lblConn33"
        Me.lblConn33.Size = New System.Drawing.Size(17, 15)
        Me.lblConn33.TabIndex = 160
        Me.lblConn33.Text = "˜"
        '
        'lblConn34
        '
        Me.lblConn34.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn34.ForeColor = System.Drawing.Color.Red
        Me.lblConn34.Location = New System.Drawing.Point(415, 547)
        Me.lblConn34.Name = "lblConn34"
        Me.lblConn34.Size = New System.Drawing.Size(17, 15)
        Me.lblConn34.TabIndex = 161
        Me.lblConn34.Text = "˜"
        '
        'lblConn35
        '
        Me.lblConn35.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn35.ForeColor = System.Drawing.Color.Red
        Me.lblConn35.Location = New System.Drawing.Point(515, 547)
        Me.lblConn35.Name = "lblConn35"
        Me.lblConn35.Size = New System.Drawing.Size(17, 15)
        Me.lblConn35.TabIndex = 162
        Me.lblConn35.Text = "˜"
        '
        'lblConn36
        '
        Me.lblConn36.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn36.ForeColor = System.Drawing.Color.Red
        Me.lblConn36.Location = New System.Drawing.Point(615, 547)
        Me.lblConn36.Name = "lblConn36"
        Me.lblConn36.Size = New System.Drawing.Size(17, 15)
        Me.lblConn36.TabIndex = 163
        Me.lblConn36.Text = "˜"
        '
        'lblConn37
        '
        Me.lblConn37.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn37.ForeColor = System.Drawing.Color.Red
        Me.lblConn37.Location = New System.Drawing.Point(715, 547)
        Me.lblConn37.Name = "lblConn37"
        Me.lblConn37.Size = New System.Drawing.Size(17, 15)
        Me.lblConn37.TabIndex = 164
        Me.lblConn37.Text = "˜"
        '
        'lblConn38
        '
        Me.lblConn38.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn38.ForeColor = System.Drawing.Color.Red
        Me.lblConn38.Location = New System.Drawing.Point(815, 547)
        Me.lblConn38.Name = "lblConn38"
        Me.lblConn38.Size = New System.Drawing.Size(17, 15)
        Me.lblConn38.TabIndex = 165
        Me.lblConn38.Text = "˜"
        '
        'lblConn39
        '
        Me.lblConn39.Font = New System.Drawing.Font("Wingdings 2", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConn39.ForeColor = System.Drawing.Color.Red
        Me.lblConn39.Location = New System.Drawing.Point(915, 547)
        Me.lblConn39.Name = "lblConn39"
        Me.lblConn39.Size = New System.Drawing.Size(17, 15)
        Me.lblConn39.TabIndex = 166
        Me.lblConn39.Text = "˜"
        '
        'fswConnection
        '
        Me.fswConnection.EnableRaisingEvents = True
        Me.fswConnection.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.fswConnection.SynchronizingObject = Me
        '
        'picStn39
        '
        Me.picStn39.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn39.Location = New System.Drawing.Point(914, 478)
        Me.picStn39.Name = "picStn39"
        Me.picStn39.Size = New System.Drawing.Size(90, 111)
        Me.picStn39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn39.TabIndex = 118
        Me.picStn39.TabStop = False
        Me.picStn39.Visible = False
        '
        'picStn38
        '
        Me.picStn38.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn38.Location = New System.Drawing.Point(814, 478)
        Me.picStn38.Name = "picStn38"
        Me.picStn38.Size = New System.Drawing.Size(90, 111)
        Me.picStn38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn38.TabIndex = 116
        Me.picStn38.TabStop = False
        Me.picStn38.Visible = False
        '
        'picStn37
        '
        Me.picStn37.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn37.Location = New System.Drawing.Point(714, 478)
        Me.picStn37.Name = "picStn37"
        Me.picStn37.Size = New System.Drawing.Size(90, 111)
        Me.picStn37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn37.TabIndex = 114
        Me.picStn37.TabStop = False
        Me.picStn37.Visible = False
        '
        'picStn36
        '
        Me.picStn36.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn36.Location = New System.Drawing.Point(614, 478)
        Me.picStn36.Name = "picStn36"
        Me.picStn36.Size = New System.Drawing.Size(90, 111)
        Me.picStn36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn36.TabIndex = 112
        Me.picStn36.TabStop = False
        Me.picStn36.Visible = False
        '
        'picStn25
        '
        Me.picStn25.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn25.Location = New System.Drawing.Point(514, 328)
        Me.picStn25.Name = "picStn25"
        Me.picStn25.Size = New System.Drawing.Size(90, 111)
        Me.picStn25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn25.TabIndex = 90
        Me.picStn25.TabStop = False
        Me.picStn25.Visible = False
        '
        'picStn33
        '
        Me.picStn33.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn33.Location = New System.Drawing.Point(314, 478)
        Me.picStn33.Name = "picStn33"
        Me.picStn33.Size = New System.Drawing.Size(90, 111)
        Me.picStn33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn33.TabIndex = 106
        Me.picStn33.TabStop = False
        Me.picStn33.Visible = False
        '
        'picStn32
        '
        Me.picStn32.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn32.Location = New System.Drawing.Point(214, 478)
        Me.picStn32.Name = "picStn32"
        Me.picStn32.Size = New System.Drawing.Size(90, 111)
        Me.picStn32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn32.TabIndex = 104
        Me.picStn32.TabStop = False
        Me.picStn32.Visible = False
        '
        'picStn31
        '
        Me.picStn31.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn31.Location = New System.Drawing.Point(114, 478)
        Me.picStn31.Name = "picStn31"
        Me.picStn31.Size = New System.Drawing.Size(90, 111)
        Me.picStn31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn31.TabIndex = 102
        Me.picStn31.TabStop = False
        Me.picStn31.Visible = False
        '
        'picStn30
        '
        Me.picStn30.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn30.Location = New System.Drawing.Point(14, 478)
        Me.picStn30.Name = "picStn30"
        Me.picStn30.Size = New System.Drawing.Size(90, 111)
        Me.picStn30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn30.TabIndex = 100
        Me.picStn30.TabStop = False
        Me.picStn30.Visible = False
        '
        'picStn29
        '
        Me.picStn29.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn29.Location = New System.Drawing.Point(914, 328)
        Me.picStn29.Name = "picStn29"
        Me.picStn29.Size = New System.Drawing.Size(90, 111)
        Me.picStn29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn29.TabIndex = 98
        Me.picStn29.TabStop = False
        Me.picStn29.Visible = False
        '
        'picStn28
        '
        Me.picStn28.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn28.Location = New System.Drawing.Point(814, 328)
        Me.picStn28.Name = "picStn28"
        Me.picStn28.Size = New System.Drawing.Size(90, 111)
        Me.picStn28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn28.TabIndex = 96
        Me.picStn28.TabStop = False
        Me.picStn28.Visible = False
        '
        'picStn27
        '
        Me.picStn27.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn27.Location = New System.Drawing.Point(714, 328)
        Me.picStn27.Name = "picStn27"
        Me.picStn27.Size = New System.Drawing.Size(90, 111)
        Me.picStn27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn27.TabIndex = 94
        Me.picStn27.TabStop = False
        Me.picStn27.Visible = False
        '
        'picStn23
        '
        Me.picStn23.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn23.Location = New System.Drawing.Point(314, 328)
        Me.picStn23.Name = "picStn23"
        Me.picStn23.Size = New System.Drawing.Size(90, 111)
        Me.picStn23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn23.TabIndex = 86
        Me.picStn23.TabStop = False
        Me.picStn23.Visible = False
        '
        'picStn26
        '
        Me.picStn26.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn26.Location = New System.Drawing.Point(614, 328)
        Me.picStn26.Name = "picStn26"
        Me.picStn26.Size = New System.Drawing.Size(90, 111)
        Me.picStn26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn26.TabIndex = 92
        Me.picStn26.TabStop = False
        Me.picStn26.Visible = False
        '
        'picStn21
        '
        Me.picStn21.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn21.Location = New System.Drawing.Point(114, 328)
        Me.picStn21.Name = "picStn21"
        Me.picStn21.Size = New System.Drawing.Size(90, 111)
        Me.picStn21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn21.TabIndex = 82
        Me.picStn21.TabStop = False
        Me.picStn21.Visible = False
        '
        'picStn24
        '
        Me.picStn24.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn24.Location = New System.Drawing.Point(414, 328)
        Me.picStn24.Name = "picStn24"
        Me.picStn24.Size = New System.Drawing.Size(90, 111)
        Me.picStn24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn24.TabIndex = 88
        Me.picStn24.TabStop = False
        Me.picStn24.Visible = False
        '
        'picStn22
        '
        Me.picStn22.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn22.Location = New System.Drawing.Point(214, 328)
        Me.picStn22.Name = "picStn22"
        Me.picStn22.Size = New System.Drawing.Size(90, 111)
        Me.picStn22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn22.TabIndex = 84
        Me.picStn22.TabStop = False
        Me.picStn22.Visible = False
        '
        'picStn20
        '
        Me.picStn20.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn20.Location = New System.Drawing.Point(14, 328)
        Me.picStn20.Name = "picStn20"
        Me.picStn20.Size = New System.Drawing.Size(90, 111)
        Me.picStn20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn20.TabIndex = 120
        Me.picStn20.TabStop = False
        Me.picStn20.Visible = False
        '
        'picStn19
        '
        Me.picStn19.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn19.Location = New System.Drawing.Point(914, 178)
        Me.picStn19.Name = "picStn19"
        Me.picStn19.Size = New System.Drawing.Size(90, 111)
        Me.picStn19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn19.TabIndex = 74
        Me.picStn19.TabStop = False
        Me.picStn19.Visible = False
        '
        'picStn15
        '
        Me.picStn15.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn15.Location = New System.Drawing.Point(514, 178)
        Me.picStn15.Name = "picStn15"
        Me.picStn15.Size = New System.Drawing.Size(90, 111)
        Me.picStn15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn15.TabIndex = 66
        Me.picStn15.TabStop = False
        Me.picStn15.Visible = False
        '
        'picStn14
        '
        Me.picStn14.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn14.Location = New System.Drawing.Point(414, 178)
        Me.picStn14.Name = "picStn14"
        Me.picStn14.Size = New System.Drawing.Size(90, 111)
        Me.picStn14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn14.TabIndex = 64
        Me.picStn14.TabStop = False
        Me.picStn14.Visible = False
        '
        'picStn18
        '
        Me.picStn18.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn18.Location = New System.Drawing.Point(814, 178)
        Me.picStn18.Name = "picStn18"
        Me.picStn18.Size = New System.Drawing.Size(90, 111)
        Me.picStn18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn18.TabIndex = 72
        Me.picStn18.TabStop = False
        Me.picStn18.Visible = False
        '
        'picStn17
        '
        Me.picStn17.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn17.Location = New System.Drawing.Point(714, 178)
        Me.picStn17.Name = "picStn17"
        Me.picStn17.Size = New System.Drawing.Size(90, 111)
        Me.picStn17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn17.TabIndex = 70
        Me.picStn17.TabStop = False
        Me.picStn17.Visible = False
        '
        'picStn16
        '
        Me.picStn16.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn16.Location = New System.Drawing.Point(614, 178)
        Me.picStn16.Name = "picStn16"
        Me.picStn16.Size = New System.Drawing.Size(90, 111)
        Me.picStn16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn16.TabIndex = 68
        Me.picStn16.TabStop = False
        Me.picStn16.Visible = False
        '
        'picStn5
        '
        Me.picStn5.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn5.Image = My.Resources.Resources.Tap_Cloud_Icon
        Me.picStn5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn5.Location = New System.Drawing.Point(514, 27)
        Me.picStn5.Name = "picStn5"
        Me.picStn5.Size = New System.Drawing.Size(90, 111)
        Me.picStn5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn5.TabIndex = 46
        Me.picStn5.TabStop = False
        Me.picStn5.Visible = False
        '
        'picStn13
        '
        Me.picStn13.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn13.Image = My.Resources.Resources.PC_Cloud_Eval_Icon
        Me.picStn13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn13.Location = New System.Drawing.Point(314, 178)
        Me.picStn13.Name = "picStn13"
        Me.picStn13.Size = New System.Drawing.Size(90, 111)
        Me.picStn13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn13.TabIndex = 62
        Me.picStn13.TabStop = False
        Me.picStn13.Visible = False
        '
        'picStn12
        '
        Me.picStn12.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn12.Image = My.Resources.Resources.PC_Eval_Icon
        Me.picStn12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn12.Location = New System.Drawing.Point(214, 178)
        Me.picStn12.Name = "picStn12"
        Me.picStn12.Size = New System.Drawing.Size(90, 111)
        Me.picStn12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn12.TabIndex = 60
        Me.picStn12.TabStop = False
        Me.picStn12.Visible = False
        '
        'picStn11
        '
        Me.picStn11.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn11.Image = My.Resources.Resources.PC_Cloud_Expired_Icon
        Me.picStn11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn11.Location = New System.Drawing.Point(114, 178)
        Me.picStn11.Name = "picStn11"
        Me.picStn11.Size = New System.Drawing.Size(90, 111)
        Me.picStn11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn11.TabIndex = 58
        Me.picStn11.TabStop = False
        Me.picStn11.Visible = False
        '
        'picStn10
        '
        Me.picStn10.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn10.Image = My.Resources.Resources.PC_Expired_Icon
        Me.picStn10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn10.Location = New System.Drawing.Point(14, 178)
        Me.picStn10.Name = "picStn10"
        Me.picStn10.Size = New System.Drawing.Size(90, 111)
        Me.picStn10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn10.TabIndex = 56
        Me.picStn10.TabStop = False
        Me.picStn10.Visible = False
        '
        'picStn9
        '
        Me.picStn9.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn9.Image = My.Resources.Resources.PC_Cloud_Icon
        Me.picStn9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn9.Location = New System.Drawing.Point(914, 27)
        Me.picStn9.Name = "picStn9"
        Me.picStn9.Size = New System.Drawing.Size(90, 111)
        Me.picStn9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn9.TabIndex = 54
        Me.picStn9.TabStop = False
        Me.picStn9.Visible = False
        '
        'picStn8
        '
        Me.picStn8.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn8.Image = My.Resources.Resources.PC_Icon
        Me.picStn8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn8.Location = New System.Drawing.Point(814, 27)
        Me.picStn8.Name = "picStn8"
        Me.picStn8.Size = New System.Drawing.Size(90, 111)
        Me.picStn8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn8.TabIndex = 52
        Me.picStn8.TabStop = False
        Me.picStn8.Visible = False
        '
        'picStn7
        '
        Me.picStn7.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn7.Image = My.Resources.Resources.Bririnia_Cloud_Icon
        Me.picStn7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn7.Location = New System.Drawing.Point(714, 27)
        Me.picStn7.Name = "picStn7"
        Me.picStn7.Size = New System.Drawing.Size(90, 111)
        Me.picStn7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn7.TabIndex = 50
        Me.picStn7.TabStop = False
        Me.picStn7.Visible = False
        '
        'picStn6
        '
        Me.picStn6.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn6.Image = My.Resources.Resources.Bririnia_Icon
        Me.picStn6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn6.Location = New System.Drawing.Point(614, 27)
        Me.picStn6.Name = "picStn6"
        Me.picStn6.Size = New System.Drawing.Size(90, 111)
        Me.picStn6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn6.TabIndex = 48
        Me.picStn6.TabStop = False
        Me.picStn6.Visible = False
        '
        'picStn4
        '
        Me.picStn4.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn4.Image = My.Resources.Resources.Tap_Icon
        Me.picStn4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn4.Location = New System.Drawing.Point(414, 28)
        Me.picStn4.Name = "picStn4"
        Me.picStn4.Size = New System.Drawing.Size(90, 111)
        Me.picStn4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn4.TabIndex = 42
        Me.picStn4.TabStop = False
        Me.picStn4.Visible = False
        '
        'picStn1
        '
        Me.picStn1.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn1.Image = My.Resources.Resources.iPhone_Cloud_Icon
        Me.picStn1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn1.Location = New System.Drawing.Point(114, 27)
        Me.picStn1.Name = "picStn1"
        Me.picStn1.Size = New System.Drawing.Size(90, 111)
        Me.picStn1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn1.TabIndex = 36
        Me.picStn1.TabStop = False
        Me.picStn1.Visible = False
        '
        'picStn0
        '
        Me.picStn0.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn0.Image = My.Resources.Resources.iPhone_Icon
        Me.picStn0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn0.Location = New System.Drawing.Point(14, 28)
        Me.picStn0.Name = "picStn0"
        Me.picStn0.Size = New System.Drawing.Size(90, 111)
        Me.picStn0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn0.TabIndex = 76
        Me.picStn0.TabStop = False
        Me.picStn0.Visible = False
        '
        'picStn34
        '
        Me.picStn34.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn34.Location = New System.Drawing.Point(414, 478)
        Me.picStn34.Name = "picStn34"
        Me.picStn34.Size = New System.Drawing.Size(90, 111)
        Me.picStn34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn34.TabIndex = 108
        Me.picStn34.TabStop = False
        Me.picStn34.Visible = False
        '
        'picStn35
        '
        Me.picStn35.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn35.Location = New System.Drawing.Point(514, 478)
        Me.picStn35.Name = "picStn35"
        Me.picStn35.Size = New System.Drawing.Size(90, 111)
        Me.picStn35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn35.TabIndex = 110
        Me.picStn35.TabStop = False
        Me.picStn35.Visible = False
        '
        'picStn2
        '
        Me.picStn2.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn2.Image = My.Resources.Resources.Extreme_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(214, 28)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 38
        Me.picStn2.TabStop = False
        Me.picStn2.Visible = False
        '
        'picStn3
        '
        Me.picStn3.ContextMenuStrip = Me.cmnuPhoneRightClick
        Me.picStn3.Image = My.Resources.Resources.Extreme_Cloud_Icon
        Me.picStn3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn3.Location = New System.Drawing.Point(314, 29)
        Me.picStn3.Name = "picStn3"
        Me.picStn3.Size = New System.Drawing.Size(90, 111)
        Me.picStn3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn3.TabIndex = 40
        Me.picStn3.TabStop = False
        Me.picStn3.Visible = False
        '
        'fswiPhone
        '
        Me.fswiPhone.EnableRaisingEvents = True
        Me.fswiPhone.SynchronizingObject = Me
        '
        'fswaPhone
        '
        Me.fswaPhone.EnableRaisingEvents = True
        Me.fswaPhone.SynchronizingObject = Me
        '
        'fswaXPhone
        '
        Me.fswaXPhone.EnableRaisingEvents = True
        Me.fswaXPhone.SynchronizingObject = Me
        '
        'fswiXPhone
        '
        Me.fswiXPhone.EnableRaisingEvents = True
        Me.fswiXPhone.SynchronizingObject = Me
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1044, 639)
        Me.Controls.Add(Me.pnlProgress)
        Me.Controls.Add(Me.PanelNoDevices)
        Me.Controls.Add(Me.lblConn39)
        Me.Controls.Add(Me.lblConn38)
        Me.Controls.Add(Me.lblConn37)
        Me.Controls.Add(Me.lblConn36)
        Me.Controls.Add(Me.lblConn35)
        Me.Controls.Add(Me.lblConn34)
        Me.Controls.Add(Me.lblConn33)
        Me.Controls.Add(Me.lblConn32)
        Me.Controls.Add(Me.lblConn31)
        Me.Controls.Add(Me.lblConn30)
        Me.Controls.Add(Me.lblConn29)
        Me.Controls.Add(Me.lblConn28)
        Me.Controls.Add(Me.lblConn27)
        Me.Controls.Add(Me.lblConn26)
        Me.Controls.Add(Me.lblConn25)
        Me.Controls.Add(Me.lblConn24)
        Me.Controls.Add(Me.lblConn23)
        Me.Controls.Add(Me.lblConn22)
        Me.Controls.Add(Me.lblConn21)
        Me.Controls.Add(Me.lblConn20)
        Me.Controls.Add(Me.lblConn19)
        Me.Controls.Add(Me.lblConn18)
        Me.Controls.Add(Me.lblConn17)
        Me.Controls.Add(Me.lblConn16)
        Me.Controls.Add(Me.lblConn15)
        Me.Controls.Add(Me.lblConn14)
        Me.Controls.Add(Me.lblConn13)
        Me.Controls.Add(Me.lblConn12)
        Me.Controls.Add(Me.lblConn11)
        Me.Controls.Add(Me.lblConn10)
        Me.Controls.Add(Me.lblConn9)
        Me.Controls.Add(Me.lblConn8)
        Me.Controls.Add(Me.lblConn7)
        Me.Controls.Add(Me.lblConn6)
        Me.Controls.Add(Me.lblConn5)
        Me.Controls.Add(Me.lblConn1)
        Me.Controls.Add(Me.lblConn0)
        Me.Controls.Add(Me.lblConn3)
        Me.Controls.Add(Me.lblConn4)
        Me.Controls.Add(Me.lblConn2)
        Me.Controls.Add(Me.lblServiceStatusHeader)
        Me.Controls.Add(Me.picStn39)
        Me.Controls.Add(Me.lblStn39)
        Me.Controls.Add(Me.picStn38)
        Me.Controls.Add(Me.lblServiceStatus)
        Me.Controls.Add(Me.picStn37)
        Me.Controls.Add(Me.picStn36)
        Me.Controls.Add(Me.lblStn38)
        Me.Controls.Add(Me.picStn25)
        Me.Controls.Add(Me.lblStn37)
        Me.Controls.Add(Me.lblStn29)
        Me.Controls.Add(Me.lblStn36)
        Me.Controls.Add(Me.lblStn35)
        Me.Controls.Add(Me.picStn33)
        Me.Controls.Add(Me.lblStn34)
        Me.Controls.Add(Me.picStn32)
        Me.Controls.Add(Me.picStn31)
        Me.Controls.Add(Me.lblStn33)
        Me.Controls.Add(Me.picStn30)
        Me.Controls.Add(Me.lblStn32)
        Me.Controls.Add(Me.picStn29)
        Me.Controls.Add(Me.lblStn31)
        Me.Controls.Add(Me.picStn28)
        Me.Controls.Add(Me.lblStn30)
        Me.Controls.Add(Me.lblStn28)
        Me.Controls.Add(Me.picStn27)
        Me.Controls.Add(Me.lblStn27)
        Me.Controls.Add(Me.lblStn26)
        Me.Controls.Add(Me.lblStn25)
        Me.Controls.Add(Me.picStn23)
        Me.Controls.Add(Me.lblStn24)
        Me.Controls.Add(Me.picStn26)
        Me.Controls.Add(Me.picStn21)
        Me.Controls.Add(Me.picStn24)
        Me.Controls.Add(Me.picStn22)
        Me.Controls.Add(Me.lblStn21)
        Me.Controls.Add(Me.lblStn23)
        Me.Controls.Add(Me.lblStn22)
        Me.Controls.Add(Me.lblStn20)
        Me.Controls.Add(Me.picStn20)
        Me.Controls.Add(Me.picStn19)
        Me.Controls.Add(Me.picStn15)
        Me.Controls.Add(Me.picStn14)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStn19)
        Me.Controls.Add(Me.picStn18)
        Me.Controls.Add(Me.picStn17)
        Me.Controls.Add(Me.picStn16)
        Me.Controls.Add(Me.lblStn18)
        Me.Controls.Add(Me.picStn5)
        Me.Controls.Add(Me.lblStn17)
        Me.Controls.Add(Me.lblStn9)
        Me.Controls.Add(Me.lblStn16)
        Me.Controls.Add(Me.lblStn15)
        Me.Controls.Add(Me.picStn13)
        Me.Controls.Add(Me.lblStn14)
        Me.Controls.Add(Me.picStn12)
        Me.Controls.Add(Me.picStn11)
        Me.Controls.Add(Me.lblStn13)
        Me.Controls.Add(Me.picStn10)
        Me.Controls.Add(Me.lblStn12)
        Me.Controls.Add(Me.picStn9)
        Me.Controls.Add(Me.lblStn11)
        Me.Controls.Add(Me.picStn8)
        Me.Controls.Add(Me.lblStn10)
        Me.Controls.Add(Me.lblStn8)
        Me.Controls.Add(Me.picStn7)
        Me.Controls.Add(Me.lblStn7)
        Me.Controls.Add(Me.picStn6)
        Me.Controls.Add(Me.lblStn6)
        Me.Controls.Add(Me.picStn4)
        Me.Controls.Add(Me.lblStn5)
        Me.Controls.Add(Me.lblStn4)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.picStn1)
        Me.Controls.Add(Me.picStn0)
        Me.Controls.Add(Me.lblStn1)
        Me.Controls.Add(Me.lblStn3)
        Me.Controls.Add(Me.lblStn2)
        Me.Controls.Add(Me.lblStn0)
        Me.Controls.Add(Me.picStn34)
        Me.Controls.Add(Me.picStn35)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.picStn3)
        Me.Controls.Add(Me.dgvClocks)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMain
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "ZalvaRex LanriLin"
        Me.cmnuPhoneRightClick.ResumeLayout(False)
        CType(Me.fswDropBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.pnlProgress.ResumeLayout(False)
        Me.PanelNoDevices.ResumeLayout(False)
        Me.PanelNoDevices.PerformLayout()
        Me.cmnuTapRightClick.ResumeLayout(False)
        Me.cmnuExtremeRightClick.ResumeLayout(False)
        CType(Me.dgvClocks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuPCRightClick.ResumeLayout(False)
        Me.cmnuBririniaRightClick.ResumeLayout(False)
        Me.cmnuBririniaService.ResumeLayout(False)
        CType(Me.fswNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswCloudNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswConnection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswiPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswaPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswaXPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswiXPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
