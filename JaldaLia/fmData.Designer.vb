Partial Class fmData
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmData))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Border1 As ColorPack = New ColorPack()
        Dim Border1Button As ColorPack = New ColorPack()
        Dim Border2Button As ColorPack = New ColorPack()
        Dim Face1Button As ColorLinearGradient = New ColorLinearGradient()
        Dim Face2Button As ColorLinearGradient = New ColorLinearGradient()
        Me.dgAll = New System.Windows.Forms.DataGridView()
        Me.cmsEditDB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsSwitchJP = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsSwitchJB = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsSwitchJK = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsSwitchPB = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsSwitchPK = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsSwitchBK = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgPlayList = New System.Windows.Forms.DataGridView()
        Me.pnlKibod = New System.Windows.Forms.Panel()
        Me.bt9 = New System.Windows.Forms.Button()
        Me.bt8 = New System.Windows.Forms.Button()
        Me.btV = New System.Windows.Forms.Button()
        Me.bt7 = New System.Windows.Forms.Button()
        Me.btA = New System.Windows.Forms.Button()
        Me.bt6 = New System.Windows.Forms.Button()
        Me.btB = New System.Windows.Forms.Button()
        Me.bt5 = New System.Windows.Forms.Button()
        Me.btC = New System.Windows.Forms.Button()
        Me.bt4 = New System.Windows.Forms.Button()
        Me.btD = New System.Windows.Forms.Button()
        Me.bt3 = New System.Windows.Forms.Button()
        Me.btE = New System.Windows.Forms.Button()
        Me.bt2 = New System.Windows.Forms.Button()
        Me.btF = New System.Windows.Forms.Button()
        Me.bt1 = New System.Windows.Forms.Button()
        Me.btG = New System.Windows.Forms.Button()
        Me.bt0 = New System.Windows.Forms.Button()
        Me.btH = New System.Windows.Forms.Button()
        Me.btZ = New System.Windows.Forms.Button()
        Me.btI = New System.Windows.Forms.Button()
        Me.btY = New System.Windows.Forms.Button()
        Me.btJ = New System.Windows.Forms.Button()
        Me.btX = New System.Windows.Forms.Button()
        Me.btK = New System.Windows.Forms.Button()
        Me.btW = New System.Windows.Forms.Button()
        Me.btL = New System.Windows.Forms.Button()
        Me.btM = New System.Windows.Forms.Button()
        Me.btU = New System.Windows.Forms.Button()
        Me.btGaris = New System.Windows.Forms.Button()
        Me.btT = New System.Windows.Forms.Button()
        Me.btKutip = New System.Windows.Forms.Button()
        Me.btS = New System.Windows.Forms.Button()
        Me.btSpasi = New System.Windows.Forms.Button()
        Me.btR = New System.Windows.Forms.Button()
        Me.btBackspace = New System.Windows.Forms.Button()
        Me.btQ = New System.Windows.Forms.Button()
        Me.btN = New System.Windows.Forms.Button()
        Me.btP = New System.Windows.Forms.Button()
        Me.btO = New System.Windows.Forms.Button()
        Me.tmDurasi = New System.Windows.Forms.Timer(Me.components)
        Me.tmSembunyikan = New System.Windows.Forms.Timer(Me.components)
        Me.tmTampilkan = New System.Windows.Forms.Timer(Me.components)
        Me.pnlIconPlayList = New System.Windows.Forms.Panel()
        Me.lblPlaylist = New System.Windows.Forms.Label()
        Me.btnLock = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.btnDelPlayList = New System.Windows.Forms.Button()
        Me.btClearPlaylist = New System.Windows.Forms.Button()
        Me.cbAutoHideKeyboard = New System.Windows.Forms.CheckBox()
        Me.rbKibodQWERT = New System.Windows.Forms.RadioButton()
        Me.rbKibodABCDE = New System.Windows.Forms.RadioButton()
        Me.tmOnShow = New System.Windows.Forms.Timer(Me.components)
        Me.cbShowKibod = New System.Windows.Forms.CheckBox()
        Me.pnlOptionKibod = New System.Windows.Forms.Panel()
        Me.pnlAdmin = New System.Windows.Forms.Panel()
        Me.btnCallW = New System.Windows.Forms.Button()
        Me.btnFB = New System.Windows.Forms.Button()
        Me.lblCallW = New System.Windows.Forms.Label()
        Me.lblFB = New System.Windows.Forms.Label()
        Me.lblAdmin = New System.Windows.Forms.Label()
        Me.btnAdmin = New System.Windows.Forms.Button()
        Me.pnlKananBawah = New System.Windows.Forms.Panel()
        Me.pnlBalance = New JaldaLia.DoubleBufferPanel()
        Me.spinBalance = New JaldaLia.spinBtn()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.pnlTranspose = New JaldaLia.DoubleBufferPanel()
        Me.spinTranspose = New JaldaLia.spinBtn()
        Me.lblTranspose = New System.Windows.Forms.Label()
        Me.pnlVolume = New JaldaLia.DoubleBufferPanel()
        Me.spinVolume = New JaldaLia.spinBtn()
        Me.lblVolume = New System.Windows.Forms.Label()
        Me.pnlKategoriList = New System.Windows.Forms.Panel()
        Me.btnLanguage = New System.Windows.Forms.Button()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.btnRecentPlay = New System.Windows.Forms.Button()
        Me.btnTopHits = New System.Windows.Forms.Button()
        Me.btnNewEntry = New System.Windows.Forms.Button()
        Me.btnSortBy = New System.Windows.Forms.Button()
        Me.VideoPanel = New System.Windows.Forms.Panel()
        Me.mnUtama = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnDatabaseKaraoke = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTambahFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTambahFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTambahKomputer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnBackupDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnOptimasiDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnEditDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnLoadDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSimpanDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnKosongkanDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnSaveDBonExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnRemoteDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRemoteDBLoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPathRemoteDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPLaylist = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTambahOtomatis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnLoadPL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSimpanPL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnSimpanPlaylistExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnInterface = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBahasa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnCBBahasa = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnNamaFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFontName = New System.Windows.Forms.ToolStripComboBox()
        Me.mnStyleFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFontStyle = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBG01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBG02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBG03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBG = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnNoBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnDualMonitor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVidOnSecMonitor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnForceSinglePrimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnForceSingleSecunder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnAudio = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVol = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolumeAwal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolumeTB = New System.Windows.Forms.ToolStripTextBox()
        Me.mnVolMax = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolMakTB = New System.Windows.Forms.ToolStripTextBox()
        Me.mnVolMax10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolMax50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolMax100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolMax200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolMax300 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolMax500 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolMax1000 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PutarVideoDenganVolumeAwalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolResetStartup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolumeResetDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVolumeLastSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnSamplingRate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSROri = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSR441 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSR480 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSR960 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSR1920 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSR3200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVSubWoofer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnExtraStereo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRemoveNoise = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHeadphoneImprove = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHeadphoneDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHeadphoneCmoy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHeadphoneJMeier = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnBalance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBalanceLEFT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBalanceSTEREO = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBalanceRIGHT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBalanceDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnBalanceLastSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTranspose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTransposeNormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTransposeDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnTransposeLastSeting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcceleratorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnDirect3D = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnDirectX = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHardware = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerformanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnHighQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnMedQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnLowQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.BreakVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableBreakVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadBreakVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRunText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRText1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRTBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.mnRText2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRTBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.mnRText3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRTBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.mnDisableRunningText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPasswordOnExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSetPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.RequestCommercialModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPasswordProtected = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnDisableHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnDisableFB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnDisableCall = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnWInOsk = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.bgwIncludeSubFolder = New System.ComponentModel.BackgroundWorker()
        Me.tmLoadHDD = New System.Windows.Forms.Timer(Me.components)
        Me.bgwListFiles = New System.ComponentModel.BackgroundWorker()
        Me.fontDlg = New System.Windows.Forms.FontDialog()
        Me.pnlBawah = New System.Windows.Forms.Panel()
        Me.btnRecording = New System.Windows.Forms.Button()
        Me.btnEffect = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.btnRewind = New System.Windows.Forms.Button()
        Me.pnlToolBar = New System.Windows.Forms.Panel()
        Me.lblFilterFolder = New System.Windows.Forms.Label()
        Me.lblFilterKategori = New System.Windows.Forms.Label()
        Me.lblFilterBahasa = New System.Windows.Forms.Label()
        Me.btnFilterFolder = New System.Windows.Forms.Button()
        Me.btnFilterKategori = New System.Windows.Forms.Button()
        Me.btnFilterBahasa = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.tbSearch = New System.Windows.Forms.TextBox()
        Me.cbFolderD = New System.Windows.Forms.ComboBox()
        Me.cbFolder = New System.Windows.Forms.ComboBox()
        Me.cbKategoriD = New System.Windows.Forms.ComboBox()
        Me.cbKategori = New System.Windows.Forms.ComboBox()
        Me.cbBahasaD = New System.Windows.Forms.ComboBox()
        Me.cbBahasa = New System.Windows.Forms.ComboBox()
        Me.dgDownload = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.scrBarAll = New JaldaLia.VScrollBarKu()
        Me.lblPetunjuk = New System.Windows.Forms.Label()
        Me.tmrRecording = New System.Windows.Forms.Timer(Me.components)
        Me.bgwRecording = New System.ComponentModel.BackgroundWorker()
        Me.vidTrackBar = New LangitRsc2.gTrackBar()
        Me.scrBarPlaylist = New JaldaLia.VScrollBarKu()
        Me.spinBalance2 = New JaldaLia.spinBtn()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnVocalRemover = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.dgAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsEditDB.SuspendLayout()
        CType(Me.dgPlayList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKibod.SuspendLayout()
        Me.pnlIconPlayList.SuspendLayout()
        Me.pnlOptionKibod.SuspendLayout()
        Me.pnlAdmin.SuspendLayout()
        Me.pnlKananBawah.SuspendLayout()
        Me.pnlBalance.SuspendLayout()
        Me.pnlTranspose.SuspendLayout()
        Me.pnlVolume.SuspendLayout()
        Me.pnlKategoriList.SuspendLayout()
        Me.mnUtama.SuspendLayout()
        Me.pnlBawah.SuspendLayout()
        Me.pnlToolBar.SuspendLayout()
        CType(Me.dgDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgAll
        '
        Me.dgAll.AllowUserToAddRows = False
        Me.dgAll.AllowUserToDeleteRows = False
        Me.dgAll.AllowUserToOrderColumns = True
        Me.dgAll.AllowUserToResizeColumns = False
        Me.dgAll.AllowUserToResizeRows = False
        Me.dgAll.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgAll.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgAll.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Bisque
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAll.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgAll.ColumnHeadersHeight = 24
        Me.dgAll.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgAll.ContextMenuStrip = Me.cmsEditDB
        Me.dgAll.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.DarkOrange
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAll.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgAll.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgAll.EnableHeadersVisualStyles = False
        Me.dgAll.Location = New System.Drawing.Point(122, 283)
        Me.dgAll.MultiSelect = False
        Me.dgAll.Name = "dgAll"
        Me.dgAll.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgAll.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgAll.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAll.Size = New System.Drawing.Size(130, 98)
        Me.dgAll.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.dgAll, "Double klik atau drag kekanan untuk menambahkan lagu ke daftar putar")
        '
        'cmsEditDB
        '
        Me.cmsEditDB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsSwitchJP, Me.cmsSwitchJB, Me.cmsSwitchJK, Me.cmsSwitchPB, Me.cmsSwitchPK, Me.cmsSwitchBK, Me.ToolStripSeparator14, Me.cmsCopy, Me.cmsPaste, Me.ToolStripSeparator15, Me.cmsDelete})
        Me.cmsEditDB.Name = "cmsEditDB"
        Me.cmsEditDB.Size = New System.Drawing.Size(210, 214)
        '
        'cmsSwitchJP
        '
        Me.cmsSwitchJP.Name = "cmsSwitchJP"
        Me.cmsSwitchJP.Size = New System.Drawing.Size(209, 22)
        Me.cmsSwitchJP.Text = "Switch Judul - Penyanyi"
        '
        'cmsSwitchJB
        '
        Me.cmsSwitchJB.Name = "cmsSwitchJB"
        Me.cmsSwitchJB.Size = New System.Drawing.Size(209, 22)
        Me.cmsSwitchJB.Text = "Switch Judul - Bahasa"
        '
        'cmsSwitchJK
        '
        Me.cmsSwitchJK.Name = "cmsSwitchJK"
        Me.cmsSwitchJK.Size = New System.Drawing.Size(209, 22)
        Me.cmsSwitchJK.Text = "Switch Judul - Kategori"
        '
        'cmsSwitchPB
        '
        Me.cmsSwitchPB.Name = "cmsSwitchPB"
        Me.cmsSwitchPB.Size = New System.Drawing.Size(209, 22)
        Me.cmsSwitchPB.Text = "Switch Penyanyi - Bahasa"
        '
        'cmsSwitchPK
        '
        Me.cmsSwitchPK.Name = "cmsSwitchPK"
        Me.cmsSwitchPK.Size = New System.Drawing.Size(209, 22)
        Me.cmsSwitchPK.Text = "Switch Penyani - Kategori"
        '
        'cmsSwitchBK
        '
        Me.cmsSwitchBK.Name = "cmsSwitchBK"
        Me.cmsSwitchBK.Size = New System.Drawing.Size(209, 22)
        Me.cmsSwitchBK.Text = "Switch Bahasa - Kategori"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(206, 6)
        '
        'cmsCopy
        '
        Me.cmsCopy.Name = "cmsCopy"
        Me.cmsCopy.Size = New System.Drawing.Size(209, 22)
        Me.cmsCopy.Text = "Copy"
        '
        'cmsPaste
        '
        Me.cmsPaste.Name = "cmsPaste"
        Me.cmsPaste.Size = New System.Drawing.Size(209, 22)
        Me.cmsPaste.Text = "Paste"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(206, 6)
        '
        'cmsDelete
        '
        Me.cmsDelete.Name = "cmsDelete"
        Me.cmsDelete.Size = New System.Drawing.Size(209, 22)
        Me.cmsDelete.Text = "Delete"
        '
        'dgPlayList
        '
        Me.dgPlayList.AllowUserToAddRows = False
        Me.dgPlayList.AllowUserToDeleteRows = False
        Me.dgPlayList.AllowUserToOrderColumns = True
        Me.dgPlayList.AllowUserToResizeColumns = False
        Me.dgPlayList.AllowUserToResizeRows = False
        Me.dgPlayList.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgPlayList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgPlayList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgPlayList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPlayList.ColumnHeadersVisible = False
        Me.dgPlayList.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DarkOrange
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPlayList.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgPlayList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgPlayList.Location = New System.Drawing.Point(594, 148)
        Me.dgPlayList.MultiSelect = False
        Me.dgPlayList.Name = "dgPlayList"
        Me.dgPlayList.RowHeadersVisible = False
        Me.dgPlayList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPlayList.Size = New System.Drawing.Size(177, 83)
        Me.dgPlayList.TabIndex = 7
        '
        'pnlKibod
        '
        Me.pnlKibod.BackColor = System.Drawing.Color.Transparent
        Me.pnlKibod.Controls.Add(Me.bt9)
        Me.pnlKibod.Controls.Add(Me.bt8)
        Me.pnlKibod.Controls.Add(Me.btV)
        Me.pnlKibod.Controls.Add(Me.bt7)
        Me.pnlKibod.Controls.Add(Me.btA)
        Me.pnlKibod.Controls.Add(Me.bt6)
        Me.pnlKibod.Controls.Add(Me.btB)
        Me.pnlKibod.Controls.Add(Me.bt5)
        Me.pnlKibod.Controls.Add(Me.btC)
        Me.pnlKibod.Controls.Add(Me.bt4)
        Me.pnlKibod.Controls.Add(Me.btD)
        Me.pnlKibod.Controls.Add(Me.bt3)
        Me.pnlKibod.Controls.Add(Me.btE)
        Me.pnlKibod.Controls.Add(Me.bt2)
        Me.pnlKibod.Controls.Add(Me.btF)
        Me.pnlKibod.Controls.Add(Me.bt1)
        Me.pnlKibod.Controls.Add(Me.btG)
        Me.pnlKibod.Controls.Add(Me.bt0)
        Me.pnlKibod.Controls.Add(Me.btH)
        Me.pnlKibod.Controls.Add(Me.btZ)
        Me.pnlKibod.Controls.Add(Me.btI)
        Me.pnlKibod.Controls.Add(Me.btY)
        Me.pnlKibod.Controls.Add(Me.btJ)
        Me.pnlKibod.Controls.Add(Me.btX)
        Me.pnlKibod.Controls.Add(Me.btK)
        Me.pnlKibod.Controls.Add(Me.btW)
        Me.pnlKibod.Controls.Add(Me.btL)
        Me.pnlKibod.Controls.Add(Me.btM)
        Me.pnlKibod.Controls.Add(Me.btU)
        Me.pnlKibod.Controls.Add(Me.btGaris)
        Me.pnlKibod.Controls.Add(Me.btT)
        Me.pnlKibod.Controls.Add(Me.btKutip)
        Me.pnlKibod.Controls.Add(Me.btS)
        Me.pnlKibod.Controls.Add(Me.btSpasi)
        Me.pnlKibod.Controls.Add(Me.btR)
        Me.pnlKibod.Controls.Add(Me.btBackspace)
        Me.pnlKibod.Controls.Add(Me.btQ)
        Me.pnlKibod.Controls.Add(Me.btN)
        Me.pnlKibod.Controls.Add(Me.btP)
        Me.pnlKibod.Controls.Add(Me.btO)
        Me.pnlKibod.Location = New System.Drawing.Point(34, 200)
        Me.pnlKibod.Name = "pnlKibod"
        Me.pnlKibod.Size = New System.Drawing.Size(513, 62)
        Me.pnlKibod.TabIndex = 8
        '
        'bt9
        '
        Me.bt9.BackColor = System.Drawing.Color.Transparent
        Me.bt9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt9.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt9.FlatAppearance.BorderSize = 0
        Me.bt9.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt9.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt9.ForeColor = System.Drawing.Color.Black
        Me.bt9.Location = New System.Drawing.Point(465, 37)
        Me.bt9.Name = "bt9"
        Me.bt9.Size = New System.Drawing.Size(40, 40)
        Me.bt9.TabIndex = 1
        Me.bt9.Text = "9"
        Me.bt9.UseVisualStyleBackColor = False
        '
        'bt8
        '
        Me.bt8.BackColor = System.Drawing.Color.Transparent
        Me.bt8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt8.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt8.FlatAppearance.BorderSize = 0
        Me.bt8.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt8.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt8.ForeColor = System.Drawing.Color.Black
        Me.bt8.Location = New System.Drawing.Point(434, 37)
        Me.bt8.Name = "bt8"
        Me.bt8.Size = New System.Drawing.Size(40, 40)
        Me.bt8.TabIndex = 22
        Me.bt8.Text = "8"
        Me.bt8.UseVisualStyleBackColor = False
        '
        'btV
        '
        Me.btV.BackColor = System.Drawing.Color.Transparent
        Me.btV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btV.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btV.FlatAppearance.BorderSize = 0
        Me.btV.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btV.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btV.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btV.ForeColor = System.Drawing.Color.Black
        Me.btV.Location = New System.Drawing.Point(37, 37)
        Me.btV.Name = "btV"
        Me.btV.Size = New System.Drawing.Size(40, 40)
        Me.btV.TabIndex = 23
        Me.btV.Text = "V"
        Me.btV.UseVisualStyleBackColor = False
        '
        'bt7
        '
        Me.bt7.BackColor = System.Drawing.Color.Transparent
        Me.bt7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt7.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt7.FlatAppearance.BorderSize = 0
        Me.bt7.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt7.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt7.ForeColor = System.Drawing.Color.Black
        Me.bt7.Location = New System.Drawing.Point(402, 37)
        Me.bt7.Name = "bt7"
        Me.bt7.Size = New System.Drawing.Size(40, 40)
        Me.bt7.TabIndex = 24
        Me.bt7.Text = "7"
        Me.bt7.UseVisualStyleBackColor = False
        '
        'btA
        '
        Me.btA.BackColor = System.Drawing.Color.Transparent
        Me.btA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btA.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btA.FlatAppearance.BorderSize = 0
        Me.btA.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btA.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btA.ForeColor = System.Drawing.Color.Black
        Me.btA.Location = New System.Drawing.Point(0, 0)
        Me.btA.Name = "btA"
        Me.btA.Size = New System.Drawing.Size(40, 40)
        Me.btA.TabIndex = 25
        Me.btA.Text = "A"
        Me.btA.UseVisualStyleBackColor = False
        '
        'bt6
        '
        Me.bt6.BackColor = System.Drawing.Color.Transparent
        Me.bt6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt6.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt6.FlatAppearance.BorderSize = 0
        Me.bt6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt6.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt6.ForeColor = System.Drawing.Color.Black
        Me.bt6.Location = New System.Drawing.Point(365, 37)
        Me.bt6.Name = "bt6"
        Me.bt6.Size = New System.Drawing.Size(40, 40)
        Me.bt6.TabIndex = 26
        Me.bt6.Text = "6"
        Me.bt6.UseVisualStyleBackColor = False
        '
        'btB
        '
        Me.btB.BackColor = System.Drawing.Color.Transparent
        Me.btB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btB.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btB.FlatAppearance.BorderSize = 0
        Me.btB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btB.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btB.ForeColor = System.Drawing.Color.Black
        Me.btB.Location = New System.Drawing.Point(37, 0)
        Me.btB.Name = "btB"
        Me.btB.Size = New System.Drawing.Size(40, 40)
        Me.btB.TabIndex = 27
        Me.btB.Text = "B"
        Me.btB.UseVisualStyleBackColor = False
        '
        'bt5
        '
        Me.bt5.BackColor = System.Drawing.Color.Transparent
        Me.bt5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt5.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt5.FlatAppearance.BorderSize = 0
        Me.bt5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt5.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt5.ForeColor = System.Drawing.Color.Black
        Me.bt5.Location = New System.Drawing.Point(334, 37)
        Me.bt5.Name = "bt5"
        Me.bt5.Size = New System.Drawing.Size(40, 40)
        Me.bt5.TabIndex = 28
        Me.bt5.Text = "5"
        Me.bt5.UseVisualStyleBackColor = False
        '
        'btC
        '
        Me.btC.BackColor = System.Drawing.Color.Transparent
        Me.btC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btC.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btC.FlatAppearance.BorderSize = 0
        Me.btC.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btC.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btC.ForeColor = System.Drawing.Color.Black
        Me.btC.Location = New System.Drawing.Point(71, 0)
        Me.btC.Name = "btC"
        Me.btC.Size = New System.Drawing.Size(40, 40)
        Me.btC.TabIndex = 29
        Me.btC.Text = "C"
        Me.btC.UseVisualStyleBackColor = False
        '
        'bt4
        '
        Me.bt4.BackColor = System.Drawing.Color.Transparent
        Me.bt4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt4.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt4.FlatAppearance.BorderSize = 0
        Me.bt4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt4.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt4.ForeColor = System.Drawing.Color.Black
        Me.bt4.Location = New System.Drawing.Point(302, 37)
        Me.bt4.Name = "bt4"
        Me.bt4.Size = New System.Drawing.Size(40, 40)
        Me.bt4.TabIndex = 30
        Me.bt4.Text = "4"
        Me.bt4.UseVisualStyleBackColor = False
        '
        'btD
        '
        Me.btD.BackColor = System.Drawing.Color.Transparent
        Me.btD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btD.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btD.FlatAppearance.BorderSize = 0
        Me.btD.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btD.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btD.ForeColor = System.Drawing.Color.Black
        Me.btD.Location = New System.Drawing.Point(106, 0)
        Me.btD.Name = "btD"
        Me.btD.Size = New System.Drawing.Size(40, 40)
        Me.btD.TabIndex = 31
        Me.btD.Text = "D"
        Me.btD.UseVisualStyleBackColor = False
        '
        'bt3
        '
        Me.bt3.BackColor = System.Drawing.Color.Transparent
        Me.bt3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt3.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt3.FlatAppearance.BorderSize = 0
        Me.bt3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt3.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt3.ForeColor = System.Drawing.Color.Black
        Me.bt3.Location = New System.Drawing.Point(267, 37)
        Me.bt3.Name = "bt3"
        Me.bt3.Size = New System.Drawing.Size(40, 40)
        Me.bt3.TabIndex = 32
        Me.bt3.Text = "3"
        Me.bt3.UseVisualStyleBackColor = False
        '
        'btE
        '
        Me.btE.BackColor = System.Drawing.Color.Transparent
        Me.btE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btE.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btE.FlatAppearance.BorderSize = 0
        Me.btE.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btE.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btE.ForeColor = System.Drawing.Color.Black
        Me.btE.Location = New System.Drawing.Point(134, 0)
        Me.btE.Name = "btE"
        Me.btE.Size = New System.Drawing.Size(40, 40)
        Me.btE.TabIndex = 33
        Me.btE.Text = "E"
        Me.btE.UseVisualStyleBackColor = False
        '
        'bt2
        '
        Me.bt2.BackColor = System.Drawing.Color.Transparent
        Me.bt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt2.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt2.FlatAppearance.BorderSize = 0
        Me.bt2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt2.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt2.ForeColor = System.Drawing.Color.Black
        Me.bt2.Location = New System.Drawing.Point(231, 37)
        Me.bt2.Name = "bt2"
        Me.bt2.Size = New System.Drawing.Size(40, 40)
        Me.bt2.TabIndex = 34
        Me.bt2.Text = "2"
        Me.bt2.UseVisualStyleBackColor = False
        '
        'btF
        '
        Me.btF.BackColor = System.Drawing.Color.Transparent
        Me.btF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btF.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btF.FlatAppearance.BorderSize = 0
        Me.btF.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btF.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btF.ForeColor = System.Drawing.Color.Black
        Me.btF.Location = New System.Drawing.Point(167, 2)
        Me.btF.Name = "btF"
        Me.btF.Size = New System.Drawing.Size(40, 40)
        Me.btF.TabIndex = 35
        Me.btF.Text = "F"
        Me.btF.UseVisualStyleBackColor = False
        '
        'bt1
        '
        Me.bt1.BackColor = System.Drawing.Color.Transparent
        Me.bt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt1.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt1.FlatAppearance.BorderSize = 0
        Me.bt1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt1.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt1.ForeColor = System.Drawing.Color.Black
        Me.bt1.Location = New System.Drawing.Point(203, 37)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(40, 40)
        Me.bt1.TabIndex = 36
        Me.bt1.Text = "1"
        Me.bt1.UseVisualStyleBackColor = False
        '
        'btG
        '
        Me.btG.BackColor = System.Drawing.Color.Transparent
        Me.btG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btG.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btG.FlatAppearance.BorderSize = 0
        Me.btG.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btG.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btG.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btG.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG.ForeColor = System.Drawing.Color.Black
        Me.btG.Location = New System.Drawing.Point(203, 0)
        Me.btG.Name = "btG"
        Me.btG.Size = New System.Drawing.Size(40, 40)
        Me.btG.TabIndex = 37
        Me.btG.Text = "G"
        Me.btG.UseVisualStyleBackColor = False
        '
        'bt0
        '
        Me.bt0.BackColor = System.Drawing.Color.Transparent
        Me.bt0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt0.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.bt0.FlatAppearance.BorderSize = 0
        Me.bt0.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.bt0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt0.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt0.ForeColor = System.Drawing.Color.Black
        Me.bt0.Location = New System.Drawing.Point(502, 37)
        Me.bt0.Name = "bt0"
        Me.bt0.Size = New System.Drawing.Size(40, 40)
        Me.bt0.TabIndex = 38
        Me.bt0.Text = "0"
        Me.bt0.UseVisualStyleBackColor = False
        '
        'btH
        '
        Me.btH.BackColor = System.Drawing.Color.Transparent
        Me.btH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btH.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btH.FlatAppearance.BorderSize = 0
        Me.btH.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btH.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btH.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btH.ForeColor = System.Drawing.Color.Black
        Me.btH.Location = New System.Drawing.Point(231, 0)
        Me.btH.Name = "btH"
        Me.btH.Size = New System.Drawing.Size(40, 40)
        Me.btH.TabIndex = 21
        Me.btH.Text = "H"
        Me.btH.UseVisualStyleBackColor = False
        '
        'btZ
        '
        Me.btZ.BackColor = System.Drawing.Color.Transparent
        Me.btZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btZ.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btZ.FlatAppearance.BorderSize = 0
        Me.btZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btZ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btZ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btZ.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btZ.ForeColor = System.Drawing.Color.Black
        Me.btZ.Location = New System.Drawing.Point(167, 37)
        Me.btZ.Name = "btZ"
        Me.btZ.Size = New System.Drawing.Size(40, 40)
        Me.btZ.TabIndex = 20
        Me.btZ.Text = "Z"
        Me.btZ.UseVisualStyleBackColor = False
        '
        'btI
        '
        Me.btI.BackColor = System.Drawing.Color.Transparent
        Me.btI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btI.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btI.FlatAppearance.BorderSize = 0
        Me.btI.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btI.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btI.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btI.ForeColor = System.Drawing.Color.Black
        Me.btI.Location = New System.Drawing.Point(267, 0)
        Me.btI.Name = "btI"
        Me.btI.Size = New System.Drawing.Size(40, 40)
        Me.btI.TabIndex = 19
        Me.btI.Text = "I"
        Me.btI.UseVisualStyleBackColor = False
        '
        'btY
        '
        Me.btY.BackColor = System.Drawing.Color.Transparent
        Me.btY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btY.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btY.FlatAppearance.BorderSize = 0
        Me.btY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btY.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btY.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btY.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btY.ForeColor = System.Drawing.Color.Black
        Me.btY.Location = New System.Drawing.Point(134, 37)
        Me.btY.Name = "btY"
        Me.btY.Size = New System.Drawing.Size(40, 40)
        Me.btY.TabIndex = 9
        Me.btY.Text = "Y"
        Me.btY.UseVisualStyleBackColor = False
        '
        'btJ
        '
        Me.btJ.BackColor = System.Drawing.Color.Transparent
        Me.btJ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btJ.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btJ.FlatAppearance.BorderSize = 0
        Me.btJ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btJ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btJ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btJ.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btJ.ForeColor = System.Drawing.Color.Black
        Me.btJ.Location = New System.Drawing.Point(302, 0)
        Me.btJ.Name = "btJ"
        Me.btJ.Size = New System.Drawing.Size(40, 40)
        Me.btJ.TabIndex = 2
        Me.btJ.Text = "J"
        Me.btJ.UseVisualStyleBackColor = False
        '
        'btX
        '
        Me.btX.BackColor = System.Drawing.Color.Transparent
        Me.btX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btX.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btX.FlatAppearance.BorderSize = 0
        Me.btX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btX.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btX.ForeColor = System.Drawing.Color.Black
        Me.btX.Location = New System.Drawing.Point(106, 37)
        Me.btX.Name = "btX"
        Me.btX.Size = New System.Drawing.Size(40, 40)
        Me.btX.TabIndex = 3
        Me.btX.Text = "X"
        Me.btX.UseVisualStyleBackColor = False
        '
        'btK
        '
        Me.btK.BackColor = System.Drawing.Color.Transparent
        Me.btK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btK.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btK.FlatAppearance.BorderSize = 0
        Me.btK.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btK.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btK.ForeColor = System.Drawing.Color.Black
        Me.btK.Location = New System.Drawing.Point(334, 0)
        Me.btK.Name = "btK"
        Me.btK.Size = New System.Drawing.Size(40, 40)
        Me.btK.TabIndex = 4
        Me.btK.Text = "K"
        Me.btK.UseVisualStyleBackColor = False
        '
        'btW
        '
        Me.btW.BackColor = System.Drawing.Color.Transparent
        Me.btW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btW.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btW.FlatAppearance.BorderSize = 0
        Me.btW.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btW.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btW.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btW.ForeColor = System.Drawing.Color.Black
        Me.btW.Location = New System.Drawing.Point(71, 37)
        Me.btW.Name = "btW"
        Me.btW.Size = New System.Drawing.Size(40, 40)
        Me.btW.TabIndex = 5
        Me.btW.Text = "W"
        Me.btW.UseVisualStyleBackColor = False
        '
        'btL
        '
        Me.btL.BackColor = System.Drawing.Color.Transparent
        Me.btL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btL.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btL.FlatAppearance.BorderSize = 0
        Me.btL.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btL.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btL.ForeColor = System.Drawing.Color.Black
        Me.btL.Location = New System.Drawing.Point(365, 0)
        Me.btL.Name = "btL"
        Me.btL.Size = New System.Drawing.Size(40, 40)
        Me.btL.TabIndex = 6
        Me.btL.Text = "L"
        Me.btL.UseVisualStyleBackColor = False
        '
        'btM
        '
        Me.btM.BackColor = System.Drawing.Color.Transparent
        Me.btM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btM.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btM.FlatAppearance.BorderSize = 0
        Me.btM.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btM.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM.ForeColor = System.Drawing.Color.Black
        Me.btM.Location = New System.Drawing.Point(402, 0)
        Me.btM.Name = "btM"
        Me.btM.Size = New System.Drawing.Size(40, 40)
        Me.btM.TabIndex = 7
        Me.btM.Text = "M"
        Me.btM.UseVisualStyleBackColor = False
        '
        'btU
        '
        Me.btU.BackColor = System.Drawing.Color.Transparent
        Me.btU.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btU.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btU.FlatAppearance.BorderSize = 0
        Me.btU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btU.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btU.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btU.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btU.ForeColor = System.Drawing.Color.Black
        Me.btU.Location = New System.Drawing.Point(0, 37)
        Me.btU.Name = "btU"
        Me.btU.Size = New System.Drawing.Size(40, 40)
        Me.btU.TabIndex = 8
        Me.btU.Text = "U"
        Me.btU.UseVisualStyleBackColor = False
        '
        'btGaris
        '
        Me.btGaris.BackColor = System.Drawing.Color.Transparent
        Me.btGaris.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btGaris.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btGaris.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btGaris.FlatAppearance.BorderSize = 0
        Me.btGaris.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btGaris.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btGaris.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btGaris.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGaris.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGaris.ForeColor = System.Drawing.Color.Black
        Me.btGaris.Location = New System.Drawing.Point(534, 37)
        Me.btGaris.Name = "btGaris"
        Me.btGaris.Size = New System.Drawing.Size(40, 40)
        Me.btGaris.TabIndex = 10
        Me.btGaris.Text = "-"
        Me.btGaris.UseVisualStyleBackColor = False
        '
        'btT
        '
        Me.btT.BackColor = System.Drawing.Color.Transparent
        Me.btT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btT.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btT.FlatAppearance.BorderSize = 0
        Me.btT.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btT.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btT.ForeColor = System.Drawing.Color.Black
        Me.btT.Location = New System.Drawing.Point(650, 0)
        Me.btT.Name = "btT"
        Me.btT.Size = New System.Drawing.Size(40, 40)
        Me.btT.TabIndex = 18
        Me.btT.Text = "T"
        Me.btT.UseVisualStyleBackColor = False
        '
        'btKutip
        '
        Me.btKutip.BackColor = System.Drawing.Color.Transparent
        Me.btKutip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btKutip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btKutip.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btKutip.FlatAppearance.BorderSize = 0
        Me.btKutip.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btKutip.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btKutip.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btKutip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btKutip.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btKutip.ForeColor = System.Drawing.Color.Black
        Me.btKutip.Location = New System.Drawing.Point(567, 37)
        Me.btKutip.Name = "btKutip"
        Me.btKutip.Size = New System.Drawing.Size(40, 40)
        Me.btKutip.TabIndex = 11
        Me.btKutip.Text = "'"
        Me.btKutip.UseVisualStyleBackColor = False
        '
        'btS
        '
        Me.btS.BackColor = System.Drawing.Color.Transparent
        Me.btS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btS.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btS.FlatAppearance.BorderSize = 0
        Me.btS.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btS.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btS.ForeColor = System.Drawing.Color.Black
        Me.btS.Location = New System.Drawing.Point(613, 0)
        Me.btS.Name = "btS"
        Me.btS.Size = New System.Drawing.Size(40, 40)
        Me.btS.TabIndex = 12
        Me.btS.Text = "S"
        Me.btS.UseVisualStyleBackColor = False
        '
        'btSpasi
        '
        Me.btSpasi.BackColor = System.Drawing.Color.Transparent
        Me.btSpasi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btSpasi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btSpasi.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btSpasi.FlatAppearance.BorderSize = 0
        Me.btSpasi.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btSpasi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btSpasi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btSpasi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSpasi.Font = New System.Drawing.Font("Stencil", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSpasi.ForeColor = System.Drawing.Color.Black
        Me.btSpasi.Location = New System.Drawing.Point(613, 37)
        Me.btSpasi.Name = "btSpasi"
        Me.btSpasi.Size = New System.Drawing.Size(40, 40)
        Me.btSpasi.TabIndex = 13
        Me.btSpasi.Text = "SPASI"
        Me.btSpasi.UseVisualStyleBackColor = False
        '
        'btR
        '
        Me.btR.BackColor = System.Drawing.Color.Transparent
        Me.btR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btR.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btR.FlatAppearance.BorderSize = 0
        Me.btR.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btR.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btR.ForeColor = System.Drawing.Color.Black
        Me.btR.Location = New System.Drawing.Point(567, 0)
        Me.btR.Name = "btR"
        Me.btR.Size = New System.Drawing.Size(40, 40)
        Me.btR.TabIndex = 14
        Me.btR.Text = "R"
        Me.btR.UseVisualStyleBackColor = False
        '
        'btBackspace
        '
        Me.btBackspace.BackColor = System.Drawing.Color.Transparent
        Me.btBackspace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btBackspace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btBackspace.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btBackspace.FlatAppearance.BorderSize = 0
        Me.btBackspace.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btBackspace.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btBackspace.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btBackspace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBackspace.Font = New System.Drawing.Font("Stencil", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBackspace.ForeColor = System.Drawing.Color.Black
        Me.btBackspace.Location = New System.Drawing.Point(659, 37)
        Me.btBackspace.Name = "btBackspace"
        Me.btBackspace.Size = New System.Drawing.Size(40, 40)
        Me.btBackspace.TabIndex = 15
        Me.btBackspace.Text = "<---BACKSPACE"
        Me.btBackspace.UseVisualStyleBackColor = False
        '
        'btQ
        '
        Me.btQ.BackColor = System.Drawing.Color.Transparent
        Me.btQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btQ.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btQ.FlatAppearance.BorderSize = 0
        Me.btQ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btQ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btQ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btQ.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btQ.ForeColor = System.Drawing.Color.Black
        Me.btQ.Location = New System.Drawing.Point(538, 0)
        Me.btQ.Name = "btQ"
        Me.btQ.Size = New System.Drawing.Size(40, 40)
        Me.btQ.TabIndex = 16
        Me.btQ.Text = "Q"
        Me.btQ.UseVisualStyleBackColor = False
        '
        'btN
        '
        Me.btN.BackColor = System.Drawing.Color.Transparent
        Me.btN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btN.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btN.FlatAppearance.BorderSize = 0
        Me.btN.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btN.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btN.ForeColor = System.Drawing.Color.Black
        Me.btN.Location = New System.Drawing.Point(434, 0)
        Me.btN.Name = "btN"
        Me.btN.Size = New System.Drawing.Size(40, 40)
        Me.btN.TabIndex = 17
        Me.btN.Text = "N"
        Me.btN.UseVisualStyleBackColor = False
        '
        'btP
        '
        Me.btP.BackColor = System.Drawing.Color.Transparent
        Me.btP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btP.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btP.FlatAppearance.BorderSize = 0
        Me.btP.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btP.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btP.ForeColor = System.Drawing.Color.Black
        Me.btP.Location = New System.Drawing.Point(502, 0)
        Me.btP.Name = "btP"
        Me.btP.Size = New System.Drawing.Size(40, 40)
        Me.btP.TabIndex = 39
        Me.btP.Text = "P"
        Me.btP.UseVisualStyleBackColor = False
        '
        'btO
        '
        Me.btO.BackColor = System.Drawing.Color.Transparent
        Me.btO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btO.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btO.FlatAppearance.BorderSize = 0
        Me.btO.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btO.Font = New System.Drawing.Font("Stencil", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btO.ForeColor = System.Drawing.Color.Black
        Me.btO.Location = New System.Drawing.Point(465, 0)
        Me.btO.Name = "btO"
        Me.btO.Size = New System.Drawing.Size(40, 40)
        Me.btO.TabIndex = 40
        Me.btO.Text = "O"
        Me.btO.UseVisualStyleBackColor = False
        '
        'tmSembunyikan
        '
        Me.tmSembunyikan.Interval = 10
        '
        'tmTampilkan
        '
        Me.tmTampilkan.Interval = 10
        '
        'pnlIconPlayList
        '
        Me.pnlIconPlayList.BackColor = System.Drawing.Color.Transparent
        Me.pnlIconPlayList.Controls.Add(Me.lblPlaylist)
        Me.pnlIconPlayList.Controls.Add(Me.btnLock)
        Me.pnlIconPlayList.Controls.Add(Me.btnMoveUp)
        Me.pnlIconPlayList.Controls.Add(Me.btnMoveDown)
        Me.pnlIconPlayList.Controls.Add(Me.btnDelPlayList)
        Me.pnlIconPlayList.Controls.Add(Me.btClearPlaylist)
        Me.pnlIconPlayList.ForeColor = System.Drawing.Color.Maroon
        Me.pnlIconPlayList.Location = New System.Drawing.Point(539, 74)
        Me.pnlIconPlayList.Name = "pnlIconPlayList"
        Me.pnlIconPlayList.Size = New System.Drawing.Size(250, 47)
        Me.pnlIconPlayList.TabIndex = 9
        '
        'lblPlaylist
        '
        Me.lblPlaylist.AutoSize = True
        Me.lblPlaylist.ForeColor = System.Drawing.Color.White
        Me.lblPlaylist.Location = New System.Drawing.Point(6, 20)
        Me.lblPlaylist.Name = "lblPlaylist"
        Me.lblPlaylist.Size = New System.Drawing.Size(54, 13)
        Me.lblPlaylist.TabIndex = 13
        Me.lblPlaylist.Text = "Playlist (0)"
        '
        'btnLock
        '
        Me.btnLock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLock.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnLock.FlatAppearance.BorderSize = 0
        Me.btnLock.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnLock.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLock.Location = New System.Drawing.Point(83, 12)
        Me.btnLock.Name = "btnLock"
        Me.btnLock.Size = New System.Drawing.Size(30, 28)
        Me.btnLock.TabIndex = 12
        Me.btnLock.Tag = "unlock"
        Me.ToolTip1.SetToolTip(Me.btnLock, "Kunci playlist saat ini.")
        Me.btnLock.UseVisualStyleBackColor = True
        '
        'btnMoveUp
        '
        Me.btnMoveUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMoveUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveUp.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnMoveUp.FlatAppearance.BorderSize = 0
        Me.btnMoveUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMoveUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMoveUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMoveUp.Location = New System.Drawing.Point(117, 12)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(30, 28)
        Me.btnMoveUp.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnMoveUp, "Pindahkan daftar putar terpilih ke atas")
        Me.btnMoveUp.UseVisualStyleBackColor = True
        '
        'btnMoveDown
        '
        Me.btnMoveDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMoveDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveDown.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnMoveDown.FlatAppearance.BorderSize = 0
        Me.btnMoveDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMoveDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMoveDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMoveDown.Location = New System.Drawing.Point(142, 12)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(30, 28)
        Me.btnMoveDown.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnMoveDown, "Pindahkan daftar putar terpilih ke bawah")
        Me.btnMoveDown.UseVisualStyleBackColor = True
        '
        'btnDelPlayList
        '
        Me.btnDelPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelPlayList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelPlayList.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnDelPlayList.FlatAppearance.BorderSize = 0
        Me.btnDelPlayList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnDelPlayList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnDelPlayList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelPlayList.Location = New System.Drawing.Point(165, 12)
        Me.btnDelPlayList.Name = "btnDelPlayList"
        Me.btnDelPlayList.Size = New System.Drawing.Size(30, 28)
        Me.btnDelPlayList.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnDelPlayList, "Hapus daftar putar terpilih")
        Me.btnDelPlayList.UseVisualStyleBackColor = True
        '
        'btClearPlaylist
        '
        Me.btClearPlaylist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btClearPlaylist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btClearPlaylist.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btClearPlaylist.FlatAppearance.BorderSize = 0
        Me.btClearPlaylist.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btClearPlaylist.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btClearPlaylist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btClearPlaylist.Location = New System.Drawing.Point(202, 12)
        Me.btClearPlaylist.Name = "btClearPlaylist"
        Me.btClearPlaylist.Size = New System.Drawing.Size(30, 28)
        Me.btClearPlaylist.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btClearPlaylist, "Hapus keseluruhan daftar putar")
        Me.btClearPlaylist.UseVisualStyleBackColor = True
        '
        'cbAutoHideKeyboard
        '
        Me.cbAutoHideKeyboard.AutoSize = True
        Me.cbAutoHideKeyboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbAutoHideKeyboard.Location = New System.Drawing.Point(99, 3)
        Me.cbAutoHideKeyboard.Name = "cbAutoHideKeyboard"
        Me.cbAutoHideKeyboard.Size = New System.Drawing.Size(121, 17)
        Me.cbAutoHideKeyboard.TabIndex = 9
        Me.cbAutoHideKeyboard.Text = "Auto Hide Keyboard"
        Me.ToolTip1.SetToolTip(Me.cbAutoHideKeyboard, "Sembunyikan virtual keyboard secara otomatis jika tidak digunakan.")
        Me.cbAutoHideKeyboard.UseVisualStyleBackColor = True
        '
        'rbKibodQWERT
        '
        Me.rbKibodQWERT.AutoSize = True
        Me.rbKibodQWERT.Checked = True
        Me.rbKibodQWERT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbKibodQWERT.Location = New System.Drawing.Point(342, 3)
        Me.rbKibodQWERT.Name = "rbKibodQWERT"
        Me.rbKibodQWERT.Size = New System.Drawing.Size(114, 17)
        Me.rbKibodQWERT.TabIndex = 8
        Me.rbKibodQWERT.TabStop = True
        Me.rbKibodQWERT.Text = "Keyboard QWERT"
        Me.ToolTip1.SetToolTip(Me.rbKibodQWERT, "Susunan huruf virtual keyboard berdasarkan tombol pana keyboard regular")
        Me.rbKibodQWERT.UseVisualStyleBackColor = True
        '
        'rbKibodABCDE
        '
        Me.rbKibodABCDE.AutoSize = True
        Me.rbKibodABCDE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbKibodABCDE.Location = New System.Drawing.Point(224, 3)
        Me.rbKibodABCDE.Name = "rbKibodABCDE"
        Me.rbKibodABCDE.Size = New System.Drawing.Size(109, 17)
        Me.rbKibodABCDE.TabIndex = 8
        Me.rbKibodABCDE.Text = "Keyboard ABCDE"
        Me.ToolTip1.SetToolTip(Me.rbKibodABCDE, "Susunan keyboard berdasarkan abjad.")
        Me.rbKibodABCDE.UseVisualStyleBackColor = True
        '
        'tmOnShow
        '
        Me.tmOnShow.Interval = 1
        '
        'cbShowKibod
        '
        Me.cbShowKibod.AutoSize = True
        Me.cbShowKibod.Checked = True
        Me.cbShowKibod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowKibod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbShowKibod.Location = New System.Drawing.Point(3, 3)
        Me.cbShowKibod.Name = "cbShowKibod"
        Me.cbShowKibod.Size = New System.Drawing.Size(101, 17)
        Me.cbShowKibod.TabIndex = 9
        Me.cbShowKibod.Text = "Show Keyboard"
        Me.ToolTip1.SetToolTip(Me.cbShowKibod, "Tampilkan virtual keyboard")
        Me.cbShowKibod.UseVisualStyleBackColor = True
        '
        'pnlOptionKibod
        '
        Me.pnlOptionKibod.BackColor = System.Drawing.Color.Transparent
        Me.pnlOptionKibod.Controls.Add(Me.cbShowKibod)
        Me.pnlOptionKibod.Controls.Add(Me.rbKibodQWERT)
        Me.pnlOptionKibod.Controls.Add(Me.cbAutoHideKeyboard)
        Me.pnlOptionKibod.Controls.Add(Me.rbKibodABCDE)
        Me.pnlOptionKibod.Location = New System.Drawing.Point(12, 113)
        Me.pnlOptionKibod.Name = "pnlOptionKibod"
        Me.pnlOptionKibod.Size = New System.Drawing.Size(494, 27)
        Me.pnlOptionKibod.TabIndex = 11
        '
        'pnlAdmin
        '
        Me.pnlAdmin.BackColor = System.Drawing.Color.Transparent
        Me.pnlAdmin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlAdmin.Controls.Add(Me.btnCallW)
        Me.pnlAdmin.Controls.Add(Me.btnFB)
        Me.pnlAdmin.Controls.Add(Me.lblCallW)
        Me.pnlAdmin.Controls.Add(Me.lblFB)
        Me.pnlAdmin.Controls.Add(Me.lblAdmin)
        Me.pnlAdmin.Controls.Add(Me.btnAdmin)
        Me.pnlAdmin.Location = New System.Drawing.Point(15, 492)
        Me.pnlAdmin.Name = "pnlAdmin"
        Me.pnlAdmin.Size = New System.Drawing.Size(234, 96)
        Me.pnlAdmin.TabIndex = 15
        '
        'btnCallW
        '
        Me.btnCallW.BackColor = System.Drawing.Color.Transparent
        Me.btnCallW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCallW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCallW.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnCallW.FlatAppearance.BorderSize = 0
        Me.btnCallW.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnCallW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCallW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCallW.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCallW.ForeColor = System.Drawing.Color.White
        Me.btnCallW.Location = New System.Drawing.Point(146, 3)
        Me.btnCallW.Name = "btnCallW"
        Me.btnCallW.Size = New System.Drawing.Size(77, 52)
        Me.btnCallW.TabIndex = 7
        Me.btnCallW.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnCallW, "Panggil petugas (roomboy/waitress)")
        Me.btnCallW.UseVisualStyleBackColor = False
        '
        'btnFB
        '
        Me.btnFB.BackColor = System.Drawing.Color.Transparent
        Me.btnFB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFB.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnFB.FlatAppearance.BorderSize = 0
        Me.btnFB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFB.ForeColor = System.Drawing.Color.Blue
        Me.btnFB.Location = New System.Drawing.Point(73, 3)
        Me.btnFB.Name = "btnFB"
        Me.btnFB.Size = New System.Drawing.Size(77, 52)
        Me.btnFB.TabIndex = 7
        Me.btnFB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnFB, "Pesan makanan dan minuman.")
        Me.btnFB.UseVisualStyleBackColor = False
        '
        'lblCallW
        '
        Me.lblCallW.AutoSize = True
        Me.lblCallW.BackColor = System.Drawing.Color.Transparent
        Me.lblCallW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCallW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallW.Location = New System.Drawing.Point(173, 58)
        Me.lblCallW.Name = "lblCallW"
        Me.lblCallW.Size = New System.Drawing.Size(32, 13)
        Me.lblCallW.TabIndex = 6
        Me.lblCallW.Text = "Call "
        Me.ToolTip1.SetToolTip(Me.lblCallW, "Panggil petugas (roomboy/waitress)")
        '
        'lblFB
        '
        Me.lblFB.AutoSize = True
        Me.lblFB.BackColor = System.Drawing.Color.Transparent
        Me.lblFB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFB.Location = New System.Drawing.Point(80, 54)
        Me.lblFB.Name = "lblFB"
        Me.lblFB.Size = New System.Drawing.Size(37, 13)
        Me.lblFB.TabIndex = 6
        Me.lblFB.Text = "F && B"
        Me.ToolTip1.SetToolTip(Me.lblFB, "Pesan makanan dan minuman.")
        '
        'lblAdmin
        '
        Me.lblAdmin.AutoSize = True
        Me.lblAdmin.BackColor = System.Drawing.Color.Transparent
        Me.lblAdmin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdmin.Location = New System.Drawing.Point(2, 54)
        Me.lblAdmin.Name = "lblAdmin"
        Me.lblAdmin.Size = New System.Drawing.Size(41, 13)
        Me.lblAdmin.TabIndex = 6
        Me.lblAdmin.Text = "Admin"
        Me.ToolTip1.SetToolTip(Me.lblAdmin, "Pengaturan program")
        '
        'btnAdmin
        '
        Me.btnAdmin.BackColor = System.Drawing.Color.Transparent
        Me.btnAdmin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdmin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdmin.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnAdmin.FlatAppearance.BorderSize = 0
        Me.btnAdmin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAdmin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAdmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdmin.Font = New System.Drawing.Font("Stencil", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdmin.ForeColor = System.Drawing.Color.White
        Me.btnAdmin.Location = New System.Drawing.Point(3, 2)
        Me.btnAdmin.Name = "btnAdmin"
        Me.btnAdmin.Size = New System.Drawing.Size(53, 47)
        Me.btnAdmin.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.btnAdmin, "Pengaturan program")
        Me.btnAdmin.UseVisualStyleBackColor = False
        '
        'pnlKananBawah
        '
        Me.pnlKananBawah.BackColor = System.Drawing.Color.Transparent
        Me.pnlKananBawah.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlKananBawah.Controls.Add(Me.pnlBalance)
        Me.pnlKananBawah.Controls.Add(Me.pnlTranspose)
        Me.pnlKananBawah.Controls.Add(Me.pnlVolume)
        Me.pnlKananBawah.Location = New System.Drawing.Point(432, 419)
        Me.pnlKananBawah.Name = "pnlKananBawah"
        Me.pnlKananBawah.Size = New System.Drawing.Size(312, 169)
        Me.pnlKananBawah.TabIndex = 16
        '
        'pnlBalance
        '
        Me.pnlBalance.Controls.Add(Me.spinBalance)
        Me.pnlBalance.Controls.Add(Me.lblBalance)
        Me.pnlBalance.Location = New System.Drawing.Point(9, 69)
        Me.pnlBalance.Name = "pnlBalance"
        Me.pnlBalance.Size = New System.Drawing.Size(167, 84)
        Me.pnlBalance.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.pnlBalance, "Putar tombol balance untuk pengaturan audio channel. (-1 : Tanpa Vokal; 0 : Stere" & _
        "o;  1: Vokal)")
        '
        'spinBalance
        '
        Me.spinBalance.Awal = 0.0R
        Me.spinBalance.BackColor = System.Drawing.Color.Transparent
        Me.spinBalance.BackgroundImage = CType(resources.GetObject("spinBalance.BackgroundImage"), System.Drawing.Image)
        Me.spinBalance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spinBalance.BelakangKoma = 1
        Me.spinBalance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.spinBalance.Location = New System.Drawing.Point(17, 3)
        Me.spinBalance.Maksimum = 1
        Me.spinBalance.Minimum = -1
        Me.spinBalance.Name = "spinBalance"
        Me.spinBalance.Size = New System.Drawing.Size(54, 54)
        Me.spinBalance.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.spinBalance, "Putar tombol balance untuk pengaturan audio channel. (-1 : Tanpa Vokal; 0 : Stere" & _
        "o;  1: Vokal)")
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBalance.Font = New System.Drawing.Font("Magneto", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(44, 51)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(93, 24)
        Me.lblBalance.TabIndex = 13
        Me.lblBalance.Text = "Balance"
        Me.ToolTip1.SetToolTip(Me.lblBalance, "Putar tombol balance untuk pengaturan audio channel. (-1 : Tanpa Vokal; 0 : Stere" & _
        "o;  1: Vokal)")
        '
        'pnlTranspose
        '
        Me.pnlTranspose.Controls.Add(Me.spinTranspose)
        Me.pnlTranspose.Controls.Add(Me.lblTranspose)
        Me.pnlTranspose.Location = New System.Drawing.Point(194, 15)
        Me.pnlTranspose.Name = "pnlTranspose"
        Me.pnlTranspose.Size = New System.Drawing.Size(85, 71)
        Me.pnlTranspose.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.pnlTranspose, "Putar tombol transpose untuk menaikkan/menurunkan kunci (Pitch Up/PitchDown)")
        '
        'spinTranspose
        '
        Me.spinTranspose.Awal = 0.0R
        Me.spinTranspose.BackColor = System.Drawing.Color.Transparent
        Me.spinTranspose.BackgroundImage = CType(resources.GetObject("spinTranspose.BackgroundImage"), System.Drawing.Image)
        Me.spinTranspose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spinTranspose.BelakangKoma = 0
        Me.spinTranspose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.spinTranspose.Location = New System.Drawing.Point(10, 3)
        Me.spinTranspose.Maksimum = 5
        Me.spinTranspose.Minimum = -6
        Me.spinTranspose.Name = "spinTranspose"
        Me.spinTranspose.Size = New System.Drawing.Size(40, 40)
        Me.spinTranspose.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.spinTranspose, "Putar tombol transpose untuk menaikkan/menurunkan kunci (Pitch Up/PitchDown)")
        '
        'lblTranspose
        '
        Me.lblTranspose.AutoSize = True
        Me.lblTranspose.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTranspose.Location = New System.Drawing.Point(1, 46)
        Me.lblTranspose.Name = "lblTranspose"
        Me.lblTranspose.Size = New System.Drawing.Size(57, 13)
        Me.lblTranspose.TabIndex = 13
        Me.lblTranspose.Text = "Transpose"
        Me.ToolTip1.SetToolTip(Me.lblTranspose, "Putar tombol transpose untuk menaikkan/menurunkan kunci (Pitch Up/PitchDown)")
        '
        'pnlVolume
        '
        Me.pnlVolume.Controls.Add(Me.spinVolume)
        Me.pnlVolume.Controls.Add(Me.lblVolume)
        Me.pnlVolume.Location = New System.Drawing.Point(4, 3)
        Me.pnlVolume.Name = "pnlVolume"
        Me.pnlVolume.Size = New System.Drawing.Size(78, 59)
        Me.pnlVolume.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.pnlVolume, "Pengaturan volume")
        '
        'spinVolume
        '
        Me.spinVolume.Awal = 80.0R
        Me.spinVolume.BackColor = System.Drawing.Color.Transparent
        Me.spinVolume.BackgroundImage = CType(resources.GetObject("spinVolume.BackgroundImage"), System.Drawing.Image)
        Me.spinVolume.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spinVolume.BelakangKoma = 0
        Me.spinVolume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.spinVolume.Location = New System.Drawing.Point(19, 0)
        Me.spinVolume.Maksimum = 100
        Me.spinVolume.Minimum = 0
        Me.spinVolume.Name = "spinVolume"
        Me.spinVolume.Size = New System.Drawing.Size(43, 43)
        Me.spinVolume.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.spinVolume, "Pengaturan volume")
        '
        'lblVolume
        '
        Me.lblVolume.AutoSize = True
        Me.lblVolume.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVolume.Location = New System.Drawing.Point(20, 45)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(42, 13)
        Me.lblVolume.TabIndex = 13
        Me.lblVolume.Text = "Volume"
        Me.ToolTip1.SetToolTip(Me.lblVolume, "Pengaturan volume")
        '
        'pnlKategoriList
        '
        Me.pnlKategoriList.BackColor = System.Drawing.Color.Transparent
        Me.pnlKategoriList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlKategoriList.Controls.Add(Me.btnLanguage)
        Me.pnlKategoriList.Controls.Add(Me.btnDownload)
        Me.pnlKategoriList.Controls.Add(Me.btnRecentPlay)
        Me.pnlKategoriList.Controls.Add(Me.btnTopHits)
        Me.pnlKategoriList.Controls.Add(Me.btnNewEntry)
        Me.pnlKategoriList.Controls.Add(Me.btnSortBy)
        Me.pnlKategoriList.Location = New System.Drawing.Point(12, 146)
        Me.pnlKategoriList.Name = "pnlKategoriList"
        Me.pnlKategoriList.Size = New System.Drawing.Size(516, 48)
        Me.pnlKategoriList.TabIndex = 17
        '
        'btnLanguage
        '
        Me.btnLanguage.BackColor = System.Drawing.Color.Transparent
        Me.btnLanguage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLanguage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLanguage.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnLanguage.FlatAppearance.BorderSize = 0
        Me.btnLanguage.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnLanguage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnLanguage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLanguage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLanguage.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLanguage.ForeColor = System.Drawing.Color.White
        Me.btnLanguage.Location = New System.Drawing.Point(376, 5)
        Me.btnLanguage.Name = "btnLanguage"
        Me.btnLanguage.Size = New System.Drawing.Size(98, 31)
        Me.btnLanguage.TabIndex = 0
        Me.btnLanguage.Text = "HELP"
        Me.btnLanguage.UseVisualStyleBackColor = False
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.Color.Transparent
        Me.btnDownload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDownload.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnDownload.FlatAppearance.BorderSize = 0
        Me.btnDownload.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnDownload.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnDownload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownload.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.Location = New System.Drawing.Point(245, 3)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(81, 32)
        Me.btnDownload.TabIndex = 0
        Me.btnDownload.Text = "DOWNLOAD SONG"
        Me.ToolTip1.SetToolTip(Me.btnDownload, "Tampilkan daftar lagu di server (Downloadable)")
        Me.btnDownload.UseVisualStyleBackColor = False
        '
        'btnRecentPlay
        '
        Me.btnRecentPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnRecentPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRecentPlay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecentPlay.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnRecentPlay.FlatAppearance.BorderSize = 0
        Me.btnRecentPlay.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnRecentPlay.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRecentPlay.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRecentPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecentPlay.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecentPlay.Location = New System.Drawing.Point(195, 2)
        Me.btnRecentPlay.Name = "btnRecentPlay"
        Me.btnRecentPlay.Size = New System.Drawing.Size(81, 32)
        Me.btnRecentPlay.TabIndex = 0
        Me.btnRecentPlay.Text = "RECENT PLAY"
        Me.ToolTip1.SetToolTip(Me.btnRecentPlay, "Urutkan database berdasarkan yang baru-baru saja dimainkan/diputar.")
        Me.btnRecentPlay.UseVisualStyleBackColor = False
        '
        'btnTopHits
        '
        Me.btnTopHits.BackColor = System.Drawing.Color.Transparent
        Me.btnTopHits.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTopHits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTopHits.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnTopHits.FlatAppearance.BorderSize = 0
        Me.btnTopHits.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnTopHits.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTopHits.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTopHits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTopHits.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTopHits.Location = New System.Drawing.Point(127, 3)
        Me.btnTopHits.Name = "btnTopHits"
        Me.btnTopHits.Size = New System.Drawing.Size(81, 32)
        Me.btnTopHits.TabIndex = 0
        Me.btnTopHits.Text = "TOP HITS"
        Me.ToolTip1.SetToolTip(Me.btnTopHits, "Urutkan database karaoke berdasarkan yang paling sering dimainkan.")
        Me.btnTopHits.UseVisualStyleBackColor = False
        '
        'btnNewEntry
        '
        Me.btnNewEntry.BackColor = System.Drawing.Color.Transparent
        Me.btnNewEntry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNewEntry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNewEntry.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnNewEntry.FlatAppearance.BorderSize = 0
        Me.btnNewEntry.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnNewEntry.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNewEntry.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNewEntry.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewEntry.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewEntry.ForeColor = System.Drawing.Color.Goldenrod
        Me.btnNewEntry.Location = New System.Drawing.Point(72, 3)
        Me.btnNewEntry.Name = "btnNewEntry"
        Me.btnNewEntry.Size = New System.Drawing.Size(81, 32)
        Me.btnNewEntry.TabIndex = 0
        Me.btnNewEntry.Text = "NEW ENTRY"
        Me.ToolTip1.SetToolTip(Me.btnNewEntry, "Urutkan database karaoke berdasarkan yang terbaru diupdate.")
        Me.btnNewEntry.UseVisualStyleBackColor = False
        '
        'btnSortBy
        '
        Me.btnSortBy.BackColor = System.Drawing.Color.Transparent
        Me.btnSortBy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSortBy.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSortBy.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSortBy.FlatAppearance.BorderSize = 0
        Me.btnSortBy.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnSortBy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSortBy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSortBy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSortBy.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSortBy.ForeColor = System.Drawing.Color.White
        Me.btnSortBy.Location = New System.Drawing.Point(3, 3)
        Me.btnSortBy.Name = "btnSortBy"
        Me.btnSortBy.Size = New System.Drawing.Size(63, 32)
        Me.btnSortBy.TabIndex = 0
        Me.btnSortBy.Text = "SORT BY"
        Me.btnSortBy.UseVisualStyleBackColor = False
        '
        'VideoPanel
        '
        Me.VideoPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VideoPanel.Location = New System.Drawing.Point(623, 12)
        Me.VideoPanel.Name = "VideoPanel"
        Me.VideoPanel.Size = New System.Drawing.Size(85, 43)
        Me.VideoPanel.TabIndex = 18
        Me.VideoPanel.Visible = False
        '
        'mnUtama
        '
        Me.mnUtama.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.mnUtama.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnDatabaseKaraoke, Me.mnPLaylist, Me.mnInterface, Me.mnAudio, Me.mnVideo, Me.mnRunText, Me.mnPassword, Me.ToolStripSeparator5, Me.mnAbout, Me.ToolStripSeparator11, Me.RequestCommercialModeToolStripMenuItem, Me.ToolStripSeparator13, Me.mnOption, Me.ToolStripSeparator16, Me.mnExit})
        Me.mnUtama.Name = "mnUtama"
        Me.mnUtama.Size = New System.Drawing.Size(312, 380)
        '
        'mnDatabaseKaraoke
        '
        Me.mnDatabaseKaraoke.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnTambahFile, Me.mnTambahFolder, Me.mnTambahKomputer, Me.ToolStripSeparator1, Me.mnBackupDB, Me.mnOptimasiDB, Me.mnEditDB, Me.mnLoadDB, Me.mnSimpanDB, Me.ToolStripSeparator3, Me.mnKosongkanDB, Me.ToolStripSeparator2, Me.mnSaveDBonExit, Me.ToolStripSeparator17, Me.mnRemoteDB, Me.mnRemoteDBLoc, Me.mnPathRemoteDB})
        Me.mnDatabaseKaraoke.Name = "mnDatabaseKaraoke"
        Me.mnDatabaseKaraoke.Size = New System.Drawing.Size(311, 30)
        Me.mnDatabaseKaraoke.Text = "Database Karaoke"
        '
        'mnTambahFile
        '
        Me.mnTambahFile.Name = "mnTambahFile"
        Me.mnTambahFile.Size = New System.Drawing.Size(476, 30)
        Me.mnTambahFile.Text = "Tambah File"
        '
        'mnTambahFolder
        '
        Me.mnTambahFolder.Name = "mnTambahFolder"
        Me.mnTambahFolder.Size = New System.Drawing.Size(476, 30)
        Me.mnTambahFolder.Text = "Tambah dari Folder"
        '
        'mnTambahKomputer
        '
        Me.mnTambahKomputer.Name = "mnTambahKomputer"
        Me.mnTambahKomputer.Size = New System.Drawing.Size(476, 30)
        Me.mnTambahKomputer.Text = "Cari Semua File Audio Video di Komputer Saya"
        Me.mnTambahKomputer.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(473, 6)
        '
        'mnBackupDB
        '
        Me.mnBackupDB.Name = "mnBackupDB"
        Me.mnBackupDB.Size = New System.Drawing.Size(476, 30)
        Me.mnBackupDB.Text = "Backup Database"
        '
        'mnOptimasiDB
        '
        Me.mnOptimasiDB.Name = "mnOptimasiDB"
        Me.mnOptimasiDB.Size = New System.Drawing.Size(476, 30)
        Me.mnOptimasiDB.Text = "Optimasi Database"
        '
        'mnEditDB
        '
        Me.mnEditDB.CheckOnClick = True
        Me.mnEditDB.Name = "mnEditDB"
        Me.mnEditDB.Size = New System.Drawing.Size(476, 30)
        Me.mnEditDB.Text = "Edit Database"
        '
        'mnLoadDB
        '
        Me.mnLoadDB.Name = "mnLoadDB"
        Me.mnLoadDB.Size = New System.Drawing.Size(476, 30)
        Me.mnLoadDB.Text = "Load Database"
        '
        'mnSimpanDB
        '
        Me.mnSimpanDB.Name = "mnSimpanDB"
        Me.mnSimpanDB.Size = New System.Drawing.Size(476, 30)
        Me.mnSimpanDB.Text = "Simpan Database"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(473, 6)
        '
        'mnKosongkanDB
        '
        Me.mnKosongkanDB.Name = "mnKosongkanDB"
        Me.mnKosongkanDB.Size = New System.Drawing.Size(476, 30)
        Me.mnKosongkanDB.Text = "Kosongkan Database"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(473, 6)
        '
        'mnSaveDBonExit
        '
        Me.mnSaveDBonExit.CheckOnClick = True
        Me.mnSaveDBonExit.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.mnSaveDBonExit.Name = "mnSaveDBonExit"
        Me.mnSaveDBonExit.Size = New System.Drawing.Size(476, 30)
        Me.mnSaveDBonExit.Text = "Simpan Perubahan Pada Saat Exit"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(473, 6)
        '
        'mnRemoteDB
        '
        Me.mnRemoteDB.CheckOnClick = True
        Me.mnRemoteDB.Name = "mnRemoteDB"
        Me.mnRemoteDB.Size = New System.Drawing.Size(476, 30)
        Me.mnRemoteDB.Text = "Remote DB"
        '
        'mnRemoteDBLoc
        '
        Me.mnRemoteDBLoc.Enabled = False
        Me.mnRemoteDBLoc.Name = "mnRemoteDBLoc"
        Me.mnRemoteDBLoc.Size = New System.Drawing.Size(476, 30)
        Me.mnRemoteDBLoc.Text = "Remote DB Location"
        '
        'mnPathRemoteDB
        '
        Me.mnPathRemoteDB.Enabled = False
        Me.mnPathRemoteDB.Name = "mnPathRemoteDB"
        Me.mnPathRemoteDB.Size = New System.Drawing.Size(476, 30)
        Me.mnPathRemoteDB.Text = "Path Remote DB"
        Me.mnPathRemoteDB.Visible = False
        '
        'mnPLaylist
        '
        Me.mnPLaylist.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnTambahOtomatis, Me.ToolStripSeparator4, Me.mnLoadPL, Me.mnSimpanPL, Me.ToolStripSeparator7, Me.mnSimpanPlaylistExit})
        Me.mnPLaylist.Name = "mnPLaylist"
        Me.mnPLaylist.Size = New System.Drawing.Size(311, 30)
        Me.mnPLaylist.Text = "Playlist"
        '
        'mnTambahOtomatis
        '
        Me.mnTambahOtomatis.CheckOnClick = True
        Me.mnTambahOtomatis.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.mnTambahOtomatis.Name = "mnTambahOtomatis"
        Me.mnTambahOtomatis.Size = New System.Drawing.Size(497, 30)
        Me.mnTambahOtomatis.Text = "Tambahkan Otomatis dari Database Jika Playlist Kosong"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(494, 6)
        '
        'mnLoadPL
        '
        Me.mnLoadPL.Name = "mnLoadPL"
        Me.mnLoadPL.Size = New System.Drawing.Size(497, 30)
        Me.mnLoadPL.Text = "Load Playlist"
        '
        'mnSimpanPL
        '
        Me.mnSimpanPL.Name = "mnSimpanPL"
        Me.mnSimpanPL.Size = New System.Drawing.Size(497, 30)
        Me.mnSimpanPL.Text = "Simpan Playlist"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(494, 6)
        '
        'mnSimpanPlaylistExit
        '
        Me.mnSimpanPlaylistExit.CheckOnClick = True
        Me.mnSimpanPlaylistExit.Name = "mnSimpanPlaylistExit"
        Me.mnSimpanPlaylistExit.Size = New System.Drawing.Size(497, 30)
        Me.mnSimpanPlaylistExit.Text = "Simpan Sisa Playlist Sewaktu keluar dari Program"
        '
        'mnInterface
        '
        Me.mnInterface.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnBahasa, Me.ToolStripSeparator12, Me.mnFont, Me.ToolStripSeparator10, Me.mnBackground, Me.mnNoBackground, Me.ToolStripSeparator9, Me.mnDualMonitor, Me.ToolStripSeparator8, Me.mnLogo})
        Me.mnInterface.Name = "mnInterface"
        Me.mnInterface.Size = New System.Drawing.Size(311, 30)
        Me.mnInterface.Text = "Antar Muka"
        '
        'mnBahasa
        '
        Me.mnBahasa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnCBBahasa})
        Me.mnBahasa.Name = "mnBahasa"
        Me.mnBahasa.Size = New System.Drawing.Size(265, 30)
        Me.mnBahasa.Text = "Bahasa"
        '
        'mnCBBahasa
        '
        Me.mnCBBahasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnCBBahasa.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.mnCBBahasa.Name = "mnCBBahasa"
        Me.mnCBBahasa.Size = New System.Drawing.Size(121, 33)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(262, 6)
        '
        'mnFont
        '
        Me.mnFont.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnNamaFont, Me.mnStyleFont})
        Me.mnFont.Name = "mnFont"
        Me.mnFont.Size = New System.Drawing.Size(265, 30)
        Me.mnFont.Text = "Font"
        '
        'mnNamaFont
        '
        Me.mnNamaFont.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnFontName})
        Me.mnNamaFont.Name = "mnNamaFont"
        Me.mnNamaFont.Size = New System.Drawing.Size(134, 30)
        Me.mnNamaFont.Text = "Nama"
        '
        'mnFontName
        '
        Me.mnFontName.DropDownHeight = 200
        Me.mnFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnFontName.DropDownWidth = 300
        Me.mnFontName.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.mnFontName.IntegralHeight = False
        Me.mnFontName.MaxDropDownItems = 10
        Me.mnFontName.Name = "mnFontName"
        Me.mnFontName.Size = New System.Drawing.Size(300, 33)
        '
        'mnStyleFont
        '
        Me.mnStyleFont.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnFontStyle})
        Me.mnStyleFont.Name = "mnStyleFont"
        Me.mnStyleFont.Size = New System.Drawing.Size(134, 30)
        Me.mnStyleFont.Text = "Style"
        '
        'mnFontStyle
        '
        Me.mnFontStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnFontStyle.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.mnFontStyle.Items.AddRange(New Object() {"Bold", "Italic", "Regular"})
        Me.mnFontStyle.Name = "mnFontStyle"
        Me.mnFontStyle.Size = New System.Drawing.Size(121, 33)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(262, 6)
        '
        'mnBackground
        '
        Me.mnBackground.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnBG01, Me.mnBG02, Me.mnBG03, Me.mnBG})
        Me.mnBackground.Name = "mnBackground"
        Me.mnBackground.Size = New System.Drawing.Size(265, 30)
        Me.mnBackground.Text = "Latar Belakang"
        '
        'mnBG01
        '
        Me.mnBG01.Name = "mnBG01"
        Me.mnBG01.Size = New System.Drawing.Size(227, 30)
        Me.mnBG01.Text = "Background 1"
        '
        'mnBG02
        '
        Me.mnBG02.Name = "mnBG02"
        Me.mnBG02.Size = New System.Drawing.Size(227, 30)
        Me.mnBG02.Text = "Background 2"
        '
        'mnBG03
        '
        Me.mnBG03.Name = "mnBG03"
        Me.mnBG03.Size = New System.Drawing.Size(227, 30)
        Me.mnBG03.Text = "Background 3"
        '
        'mnBG
        '
        Me.mnBG.Name = "mnBG"
        Me.mnBG.Size = New System.Drawing.Size(227, 30)
        Me.mnBG.Text = "Pilih Background"
        '
        'mnNoBackground
        '
        Me.mnNoBackground.Name = "mnNoBackground"
        Me.mnNoBackground.Size = New System.Drawing.Size(265, 30)
        Me.mnNoBackground.Text = "Tanpa Latar Belakang"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(262, 6)
        '
        'mnDualMonitor
        '
        Me.mnDualMonitor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnVidOnSecMonitor, Me.mnForceSinglePrimer, Me.mnForceSingleSecunder})
        Me.mnDualMonitor.Name = "mnDualMonitor"
        Me.mnDualMonitor.Size = New System.Drawing.Size(265, 30)
        Me.mnDualMonitor.Text = "Dual Monitor"
        '
        'mnVidOnSecMonitor
        '
        Me.mnVidOnSecMonitor.CheckOnClick = True
        Me.mnVidOnSecMonitor.Name = "mnVidOnSecMonitor"
        Me.mnVidOnSecMonitor.Size = New System.Drawing.Size(426, 30)
        Me.mnVidOnSecMonitor.Text = "Video pada Monitor Sekunder"
        '
        'mnForceSinglePrimer
        '
        Me.mnForceSinglePrimer.CheckOnClick = True
        Me.mnForceSinglePrimer.Name = "mnForceSinglePrimer"
        Me.mnForceSinglePrimer.Size = New System.Drawing.Size(426, 30)
        Me.mnForceSinglePrimer.Text = "Paksa Tampilan Satu Monitor (Primary)"
        '
        'mnForceSingleSecunder
        '
        Me.mnForceSingleSecunder.CheckOnClick = True
        Me.mnForceSingleSecunder.Name = "mnForceSingleSecunder"
        Me.mnForceSingleSecunder.Size = New System.Drawing.Size(426, 30)
        Me.mnForceSingleSecunder.Text = "Paksa Tampilan Satu Monitor (Sekunder)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(262, 6)
        '
        'mnLogo
        '
        Me.mnLogo.Enabled = False
        Me.mnLogo.Name = "mnLogo"
        Me.mnLogo.Size = New System.Drawing.Size(265, 30)
        Me.mnLogo.Text = "Logo"
        '
        'mnAudio
        '
        Me.mnAudio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnVol, Me.ToolStripSeparator19, Me.mnSamplingRate, Me.mnVSubWoofer, Me.mnExtraStereo, Me.mnRemoveNoise, Me.mnHeadphoneImprove, Me.ToolStripSeparator18, Me.mnBalance, Me.mnTranspose, Me.ToolStripSeparator20, Me.mnVocalRemover})
        Me.mnAudio.Name = "mnAudio"
        Me.mnAudio.Size = New System.Drawing.Size(311, 30)
        Me.mnAudio.Text = "Audio"
        '
        'mnVol
        '
        Me.mnVol.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnVolumeAwal, Me.mnVolMax, Me.ToolStripSeparator6, Me.PutarVideoDenganVolumeAwalToolStripMenuItem})
        Me.mnVol.Name = "mnVol"
        Me.mnVol.Size = New System.Drawing.Size(299, 30)
        Me.mnVol.Text = "Volume"
        '
        'mnVolumeAwal
        '
        Me.mnVolumeAwal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnVolumeTB})
        Me.mnVolumeAwal.Name = "mnVolumeAwal"
        Me.mnVolumeAwal.Size = New System.Drawing.Size(269, 30)
        Me.mnVolumeAwal.Text = "Volume Awal"
        '
        'mnVolumeTB
        '
        Me.mnVolumeTB.Name = "mnVolumeTB"
        Me.mnVolumeTB.Size = New System.Drawing.Size(100, 23)
        Me.mnVolumeTB.Text = "20"
        '
        'mnVolMax
        '
        Me.mnVolMax.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnVolMakTB, Me.mnVolMax10, Me.mnVolMax50, Me.mnVolMax100, Me.mnVolMax200, Me.mnVolMax300, Me.mnVolMax500, Me.mnVolMax1000})
        Me.mnVolMax.Name = "mnVolMax"
        Me.mnVolMax.Size = New System.Drawing.Size(269, 30)
        Me.mnVolMax.Text = "Volume MAX"
        '
        'mnVolMakTB
        '
        Me.mnVolMakTB.Name = "mnVolMakTB"
        Me.mnVolMakTB.Size = New System.Drawing.Size(100, 23)
        Me.mnVolMakTB.Text = "100"
        '
        'mnVolMax10
        '
        Me.mnVolMax10.Name = "mnVolMax10"
        Me.mnVolMax10.Size = New System.Drawing.Size(160, 30)
        Me.mnVolMax10.Text = "10 %"
        '
        'mnVolMax50
        '
        Me.mnVolMax50.Name = "mnVolMax50"
        Me.mnVolMax50.Size = New System.Drawing.Size(160, 30)
        Me.mnVolMax50.Text = "50 %"
        '
        'mnVolMax100
        '
        Me.mnVolMax100.Name = "mnVolMax100"
        Me.mnVolMax100.Size = New System.Drawing.Size(160, 30)
        Me.mnVolMax100.Text = "100 %"
        '
        'mnVolMax200
        '
        Me.mnVolMax200.Name = "mnVolMax200"
        Me.mnVolMax200.Size = New System.Drawing.Size(160, 30)
        Me.mnVolMax200.Text = "200 %"
        '
        'mnVolMax300
        '
        Me.mnVolMax300.Name = "mnVolMax300"
        Me.mnVolMax300.Size = New System.Drawing.Size(160, 30)
        Me.mnVolMax300.Text = "300 %"
        '
        'mnVolMax500
        '
        Me.mnVolMax500.Name = "mnVolMax500"
        Me.mnVolMax500.Size = New System.Drawing.Size(160, 30)
        Me.mnVolMax500.Text = "500 %"
        '
        'mnVolMax1000
        '
        Me.mnVolMax1000.Name = "mnVolMax1000"
        Me.mnVolMax1000.Size = New System.Drawing.Size(160, 30)
        Me.mnVolMax1000.Text = "1000 %"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(266, 6)
        '
        'PutarVideoDenganVolumeAwalToolStripMenuItem
        '
        Me.PutarVideoDenganVolumeAwalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnVolResetStartup, Me.mnVolumeResetDB, Me.mnVolumeLastSetting})
        Me.PutarVideoDenganVolumeAwalToolStripMenuItem.Name = "PutarVideoDenganVolumeAwalToolStripMenuItem"
        Me.PutarVideoDenganVolumeAwalToolStripMenuItem.Size = New System.Drawing.Size(269, 30)
        Me.PutarVideoDenganVolumeAwalToolStripMenuItem.Text = "Video Startup Volume"
        '
        'mnVolResetStartup
        '
        Me.mnVolResetStartup.Name = "mnVolResetStartup"
        Me.mnVolResetStartup.Size = New System.Drawing.Size(321, 30)
        Me.mnVolResetStartup.Text = "Reset ke Volume Awal"
        '
        'mnVolumeResetDB
        '
        Me.mnVolumeResetDB.Name = "mnVolumeResetDB"
        Me.mnVolumeResetDB.Size = New System.Drawing.Size(321, 30)
        Me.mnVolumeResetDB.Text = "Reset berdasarkan Database"
        '
        'mnVolumeLastSetting
        '
        Me.mnVolumeLastSetting.Name = "mnVolumeLastSetting"
        Me.mnVolumeLastSetting.Size = New System.Drawing.Size(321, 30)
        Me.mnVolumeLastSetting.Text = "Volume Settingan Terakhir"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(296, 6)
        '
        'mnSamplingRate
        '
        Me.mnSamplingRate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnSROri, Me.mnSR441, Me.mnSR480, Me.mnSR960, Me.mnSR1920, Me.mnSR3200})
        Me.mnSamplingRate.Name = "mnSamplingRate"
        Me.mnSamplingRate.Size = New System.Drawing.Size(299, 30)
        Me.mnSamplingRate.Text = "Resampling Audio Rate"
        '
        'mnSROri
        '
        Me.mnSROri.Name = "mnSROri"
        Me.mnSROri.Size = New System.Drawing.Size(199, 30)
        Me.mnSROri.Text = "Keep Original"
        '
        'mnSR441
        '
        Me.mnSR441.Name = "mnSR441"
        Me.mnSR441.Size = New System.Drawing.Size(199, 30)
        Me.mnSR441.Text = "44100 Hz"
        '
        'mnSR480
        '
        Me.mnSR480.Name = "mnSR480"
        Me.mnSR480.Size = New System.Drawing.Size(199, 30)
        Me.mnSR480.Text = "48000 Hz"
        '
        'mnSR960
        '
        Me.mnSR960.Name = "mnSR960"
        Me.mnSR960.Size = New System.Drawing.Size(199, 30)
        Me.mnSR960.Text = "96000 Hz"
        '
        'mnSR1920
        '
        Me.mnSR1920.Name = "mnSR1920"
        Me.mnSR1920.Size = New System.Drawing.Size(199, 30)
        Me.mnSR1920.Text = "192000 Hz"
        '
        'mnSR3200
        '
        Me.mnSR3200.Name = "mnSR3200"
        Me.mnSR3200.Size = New System.Drawing.Size(199, 30)
        Me.mnSR3200.Text = "320000 Hz"
        '
        'mnVSubWoofer
        '
        Me.mnVSubWoofer.CheckOnClick = True
        Me.mnVSubWoofer.Name = "mnVSubWoofer"
        Me.mnVSubWoofer.Size = New System.Drawing.Size(299, 30)
        Me.mnVSubWoofer.Text = "Virtual Sub Woofer"
        '
        'mnExtraStereo
        '
        Me.mnExtraStereo.CheckOnClick = True
        Me.mnExtraStereo.Name = "mnExtraStereo"
        Me.mnExtraStereo.Size = New System.Drawing.Size(299, 30)
        Me.mnExtraStereo.Text = "Extra Stereo"
        '
        'mnRemoveNoise
        '
        Me.mnRemoveNoise.CheckOnClick = True
        Me.mnRemoveNoise.Name = "mnRemoveNoise"
        Me.mnRemoveNoise.Size = New System.Drawing.Size(299, 30)
        Me.mnRemoveNoise.Text = "Remove Noise"
        '
        'mnHeadphoneImprove
        '
        Me.mnHeadphoneImprove.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnHeadphoneDefault, Me.mnHeadphoneCmoy, Me.mnHeadphoneJMeier})
        Me.mnHeadphoneImprove.Name = "mnHeadphoneImprove"
        Me.mnHeadphoneImprove.Size = New System.Drawing.Size(299, 30)
        Me.mnHeadphoneImprove.Text = "Headphone Improvement"
        '
        'mnHeadphoneDefault
        '
        Me.mnHeadphoneDefault.CheckOnClick = True
        Me.mnHeadphoneDefault.Name = "mnHeadphoneDefault"
        Me.mnHeadphoneDefault.Size = New System.Drawing.Size(226, 30)
        Me.mnHeadphoneDefault.Text = "Default"
        '
        'mnHeadphoneCmoy
        '
        Me.mnHeadphoneCmoy.CheckOnClick = True
        Me.mnHeadphoneCmoy.Name = "mnHeadphoneCmoy"
        Me.mnHeadphoneCmoy.Size = New System.Drawing.Size(226, 30)
        Me.mnHeadphoneCmoy.Text = "Chu Moy Circuit"
        '
        'mnHeadphoneJMeier
        '
        Me.mnHeadphoneJMeier.CheckOnClick = True
        Me.mnHeadphoneJMeier.Name = "mnHeadphoneJMeier"
        Me.mnHeadphoneJMeier.Size = New System.Drawing.Size(226, 30)
        Me.mnHeadphoneJMeier.Text = "Jan Meier Circuit"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(296, 6)
        '
        'mnBalance
        '
        Me.mnBalance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnBalanceLEFT, Me.mnBalanceSTEREO, Me.mnBalanceRIGHT, Me.mnBalanceDB, Me.mnBalanceLastSetting})
        Me.mnBalance.Name = "mnBalance"
        Me.mnBalance.Size = New System.Drawing.Size(299, 30)
        Me.mnBalance.Text = "Balance Startup"
        '
        'mnBalanceLEFT
        '
        Me.mnBalanceLEFT.CheckOnClick = True
        Me.mnBalanceLEFT.Name = "mnBalanceLEFT"
        Me.mnBalanceLEFT.Size = New System.Drawing.Size(271, 30)
        Me.mnBalanceLEFT.Text = "Kiri"
        '
        'mnBalanceSTEREO
        '
        Me.mnBalanceSTEREO.CheckOnClick = True
        Me.mnBalanceSTEREO.Name = "mnBalanceSTEREO"
        Me.mnBalanceSTEREO.Size = New System.Drawing.Size(271, 30)
        Me.mnBalanceSTEREO.Text = "Stereo"
        '
        'mnBalanceRIGHT
        '
        Me.mnBalanceRIGHT.CheckOnClick = True
        Me.mnBalanceRIGHT.Name = "mnBalanceRIGHT"
        Me.mnBalanceRIGHT.Size = New System.Drawing.Size(271, 30)
        Me.mnBalanceRIGHT.Text = "Kanan"
        '
        'mnBalanceDB
        '
        Me.mnBalanceDB.CheckOnClick = True
        Me.mnBalanceDB.Name = "mnBalanceDB"
        Me.mnBalanceDB.Size = New System.Drawing.Size(271, 30)
        Me.mnBalanceDB.Text = "Berdasarkan Database"
        '
        'mnBalanceLastSetting
        '
        Me.mnBalanceLastSetting.Name = "mnBalanceLastSetting"
        Me.mnBalanceLastSetting.Size = New System.Drawing.Size(271, 30)
        Me.mnBalanceLastSetting.Text = "Settingan Terakhir"
        '
        'mnTranspose
        '
        Me.mnTranspose.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnTransposeNormal, Me.mnTransposeDB, Me.mnTransposeLastSeting})
        Me.mnTranspose.Name = "mnTranspose"
        Me.mnTranspose.Size = New System.Drawing.Size(299, 30)
        Me.mnTranspose.Text = "Transpose Startup"
        '
        'mnTransposeNormal
        '
        Me.mnTransposeNormal.Name = "mnTransposeNormal"
        Me.mnTransposeNormal.Size = New System.Drawing.Size(250, 30)
        Me.mnTransposeNormal.Text = "Reset Ke Normal (0)"
        '
        'mnTransposeDB
        '
        Me.mnTransposeDB.Name = "mnTransposeDB"
        Me.mnTransposeDB.Size = New System.Drawing.Size(250, 30)
        Me.mnTransposeDB.Text = "Load dari Database"
        '
        'mnTransposeLastSeting
        '
        Me.mnTransposeLastSeting.Name = "mnTransposeLastSeting"
        Me.mnTransposeLastSeting.Size = New System.Drawing.Size(250, 30)
        Me.mnTransposeLastSeting.Text = "Settingan Terakhir"
        '
        'mnVideo
        '
        Me.mnVideo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcceleratorToolStripMenuItem, Me.PerformanceToolStripMenuItem, Me.BreakVideoToolStripMenuItem})
        Me.mnVideo.Name = "mnVideo"
        Me.mnVideo.Size = New System.Drawing.Size(311, 30)
        Me.mnVideo.Text = "Video"
        '
        'AcceleratorToolStripMenuItem
        '
        Me.AcceleratorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnDirect3D, Me.mnDirectX, Me.mnHardware})
        Me.AcceleratorToolStripMenuItem.Name = "AcceleratorToolStripMenuItem"
        Me.AcceleratorToolStripMenuItem.Size = New System.Drawing.Size(192, 30)
        Me.AcceleratorToolStripMenuItem.Text = "Accelerator"
        '
        'mnDirect3D
        '
        Me.mnDirect3D.CheckOnClick = True
        Me.mnDirect3D.Name = "mnDirect3D"
        Me.mnDirect3D.Size = New System.Drawing.Size(166, 30)
        Me.mnDirect3D.Text = "Direct3D"
        '
        'mnDirectX
        '
        Me.mnDirectX.CheckOnClick = True
        Me.mnDirectX.Name = "mnDirectX"
        Me.mnDirectX.Size = New System.Drawing.Size(166, 30)
        Me.mnDirectX.Text = "DirectX"
        '
        'mnHardware
        '
        Me.mnHardware.CheckOnClick = True
        Me.mnHardware.Name = "mnHardware"
        Me.mnHardware.Size = New System.Drawing.Size(166, 30)
        Me.mnHardware.Text = "Hardware"
        '
        'PerformanceToolStripMenuItem
        '
        Me.PerformanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnHighQ, Me.mnMedQ, Me.mnLowQ})
        Me.PerformanceToolStripMenuItem.Name = "PerformanceToolStripMenuItem"
        Me.PerformanceToolStripMenuItem.Size = New System.Drawing.Size(192, 30)
        Me.PerformanceToolStripMenuItem.Text = "Performance"
        '
        'mnHighQ
        '
        Me.mnHighQ.CheckOnClick = True
        Me.mnHighQ.Name = "mnHighQ"
        Me.mnHighQ.Size = New System.Drawing.Size(308, 30)
        Me.mnHighQ.Text = "Video Kualitas Tinggi"
        '
        'mnMedQ
        '
        Me.mnMedQ.CheckOnClick = True
        Me.mnMedQ.Name = "mnMedQ"
        Me.mnMedQ.Size = New System.Drawing.Size(308, 30)
        Me.mnMedQ.Text = "Sinkronisasi dengan Audio"
        '
        'mnLowQ
        '
        Me.mnLowQ.CheckOnClick = True
        Me.mnLowQ.Name = "mnLowQ"
        Me.mnLowQ.Size = New System.Drawing.Size(308, 30)
        Me.mnLowQ.Text = "Video Kualitas Rendah"
        '
        'BreakVideoToolStripMenuItem
        '
        Me.BreakVideoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableBreakVideoToolStripMenuItem, Me.LoadBreakVideoToolStripMenuItem})
        Me.BreakVideoToolStripMenuItem.Name = "BreakVideoToolStripMenuItem"
        Me.BreakVideoToolStripMenuItem.Size = New System.Drawing.Size(192, 30)
        Me.BreakVideoToolStripMenuItem.Text = "Break Video"
        '
        'EnableBreakVideoToolStripMenuItem
        '
        Me.EnableBreakVideoToolStripMenuItem.Checked = True
        Me.EnableBreakVideoToolStripMenuItem.CheckOnClick = True
        Me.EnableBreakVideoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableBreakVideoToolStripMenuItem.Enabled = False
        Me.EnableBreakVideoToolStripMenuItem.Name = "EnableBreakVideoToolStripMenuItem"
        Me.EnableBreakVideoToolStripMenuItem.Size = New System.Drawing.Size(247, 30)
        Me.EnableBreakVideoToolStripMenuItem.Text = "Enable Break Video"
        '
        'LoadBreakVideoToolStripMenuItem
        '
        Me.LoadBreakVideoToolStripMenuItem.Enabled = False
        Me.LoadBreakVideoToolStripMenuItem.Name = "LoadBreakVideoToolStripMenuItem"
        Me.LoadBreakVideoToolStripMenuItem.Size = New System.Drawing.Size(247, 30)
        Me.LoadBreakVideoToolStripMenuItem.Text = "Load Break Video"
        '
        'mnRunText
        '
        Me.mnRunText.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnRText1, Me.mnRText2, Me.mnRText3, Me.mnDisableRunningText})
        Me.mnRunText.Name = "mnRunText"
        Me.mnRunText.Size = New System.Drawing.Size(311, 30)
        Me.mnRunText.Text = "Running Text"
        '
        'mnRText1
        '
        Me.mnRText1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnRTBox1})
        Me.mnRText1.Name = "mnRText1"
        Me.mnRText1.Size = New System.Drawing.Size(262, 30)
        Me.mnRText1.Text = "RunningText 1"
        '
        'mnRTBox1
        '
        Me.mnRTBox1.Enabled = False
        Me.mnRTBox1.Name = "mnRTBox1"
        Me.mnRTBox1.Size = New System.Drawing.Size(300, 23)
        Me.mnRTBox1.Text = "JALDALIA - VERSI GRATIS"
        '
        'mnRText2
        '
        Me.mnRText2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnRTBox2})
        Me.mnRText2.Name = "mnRText2"
        Me.mnRText2.Size = New System.Drawing.Size(262, 30)
        Me.mnRText2.Text = "Running Text 2"
        '
        'mnRTBox2
        '
        Me.mnRTBox2.Enabled = False
        Me.mnRTBox2.Name = "mnRTBox2"
        Me.mnRTBox2.Size = New System.Drawing.Size(300, 23)
        Me.mnRTBox2.Text = "FREE KARAOKE SOFTWARE"
        '
        'mnRText3
        '
        Me.mnRText3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnRTBox3})
        Me.mnRText3.Name = "mnRText3"
        Me.mnRText3.Size = New System.Drawing.Size(262, 30)
        Me.mnRText3.Text = "Running Text 3"
        '
        'mnRTBox3
        '
        Me.mnRTBox3.Enabled = False
        Me.mnRTBox3.Name = "mnRTBox3"
        Me.mnRTBox3.Size = New System.Drawing.Size(300, 23)
        Me.mnRTBox3.Text = "http://karaoke.example"
        '
        'mnDisableRunningText
        '
        Me.mnDisableRunningText.CheckOnClick = True
        Me.mnDisableRunningText.Enabled = False
        Me.mnDisableRunningText.Name = "mnDisableRunningText"
        Me.mnDisableRunningText.Size = New System.Drawing.Size(262, 30)
        Me.mnDisableRunningText.Text = "Disable Running Text"
        '
        'mnPassword
        '
        Me.mnPassword.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnPasswordOnExit, Me.mnSetPassword})
        Me.mnPassword.Name = "mnPassword"
        Me.mnPassword.Size = New System.Drawing.Size(311, 30)
        Me.mnPassword.Text = "Password"
        Me.mnPassword.Visible = False
        '
        'mnPasswordOnExit
        '
        Me.mnPasswordOnExit.Enabled = False
        Me.mnPasswordOnExit.Name = "mnPasswordOnExit"
        Me.mnPasswordOnExit.Size = New System.Drawing.Size(226, 30)
        Me.mnPasswordOnExit.Text = "Password on Exit"
        '
        'mnSetPassword
        '
        Me.mnSetPassword.Enabled = False
        Me.mnSetPassword.Name = "mnSetPassword"
        Me.mnSetPassword.Size = New System.Drawing.Size(226, 30)
        Me.mnSetPassword.Text = "Set Password"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(308, 6)
        '
        'mnAbout
        '
        Me.mnAbout.Name = "mnAbout"
        Me.mnAbout.Size = New System.Drawing.Size(311, 30)
        Me.mnAbout.Text = "About"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(308, 6)
        '
        'RequestCommercialModeToolStripMenuItem
        '
        Me.RequestCommercialModeToolStripMenuItem.Name = "RequestCommercialModeToolStripMenuItem"
        Me.RequestCommercialModeToolStripMenuItem.Size = New System.Drawing.Size(311, 30)
        Me.RequestCommercialModeToolStripMenuItem.Text = "Request Commercial Mode"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(308, 6)
        '
        'mnOption
        '
        Me.mnOption.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnPasswordProtected, Me.mnDisableHelp, Me.mnDisableFB, Me.mnDisableCall, Me.mnWInOsk})
        Me.mnOption.Name = "mnOption"
        Me.mnOption.Size = New System.Drawing.Size(311, 30)
        Me.mnOption.Text = "Option"
        '
        'mnPasswordProtected
        '
        Me.mnPasswordProtected.CheckOnClick = True
        Me.mnPasswordProtected.Name = "mnPasswordProtected"
        Me.mnPasswordProtected.Size = New System.Drawing.Size(260, 30)
        Me.mnPasswordProtected.Text = "Password Protected"
        '
        'mnDisableHelp
        '
        Me.mnDisableHelp.CheckOnClick = True
        Me.mnDisableHelp.Name = "mnDisableHelp"
        Me.mnDisableHelp.Size = New System.Drawing.Size(260, 30)
        Me.mnDisableHelp.Text = "Disable Help"
        '
        'mnDisableFB
        '
        Me.mnDisableFB.CheckOnClick = True
        Me.mnDisableFB.Name = "mnDisableFB"
        Me.mnDisableFB.Size = New System.Drawing.Size(260, 30)
        Me.mnDisableFB.Text = "Disable F && B"
        '
        'mnDisableCall
        '
        Me.mnDisableCall.CheckOnClick = True
        Me.mnDisableCall.Name = "mnDisableCall"
        Me.mnDisableCall.Size = New System.Drawing.Size(260, 30)
        Me.mnDisableCall.Text = "Disable Call Waitress"
        '
        'mnWInOsk
        '
        Me.mnWInOsk.Name = "mnWInOsk"
        Me.mnWInOsk.Size = New System.Drawing.Size(260, 30)
        Me.mnWInOsk.Text = "WIN OSK"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(308, 6)
        '
        'mnExit
        '
        Me.mnExit.Name = "mnExit"
        Me.mnExit.Size = New System.Drawing.Size(311, 30)
        Me.mnExit.Text = "Exit"
        '
        'bgwIncludeSubFolder
        '
        Me.bgwIncludeSubFolder.WorkerReportsProgress = True
        '
        'tmLoadHDD
        '
        Me.tmLoadHDD.Interval = 5
        '
        'bgwListFiles
        '
        Me.bgwListFiles.WorkerReportsProgress = True
        '
        'pnlBawah
        '
        Me.pnlBawah.BackColor = System.Drawing.Color.Transparent
        Me.pnlBawah.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBawah.Controls.Add(Me.btnRecording)
        Me.pnlBawah.Controls.Add(Me.btnEffect)
        Me.pnlBawah.Controls.Add(Me.btnPreview)
        Me.pnlBawah.Controls.Add(Me.btnNext)
        Me.pnlBawah.Controls.Add(Me.btnPlay)
        Me.pnlBawah.Controls.Add(Me.btnRewind)
        Me.pnlBawah.Location = New System.Drawing.Point(71, 431)
        Me.pnlBawah.Name = "pnlBawah"
        Me.pnlBawah.Size = New System.Drawing.Size(325, 49)
        Me.pnlBawah.TabIndex = 6
        '
        'btnRecording
        '
        Me.btnRecording.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRecording.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecording.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnRecording.FlatAppearance.BorderSize = 0
        Me.btnRecording.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRecording.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRecording.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecording.Font = New System.Drawing.Font("Stencil", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecording.ForeColor = System.Drawing.Color.White
        Me.btnRecording.Location = New System.Drawing.Point(271, 3)
        Me.btnRecording.Name = "btnRecording"
        Me.btnRecording.Size = New System.Drawing.Size(42, 38)
        Me.btnRecording.TabIndex = 0
        Me.btnRecording.Tag = "record"
        Me.ToolTip1.SetToolTip(Me.btnRecording, "Recording")
        Me.btnRecording.UseVisualStyleBackColor = True
        '
        'btnEffect
        '
        Me.btnEffect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEffect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEffect.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnEffect.FlatAppearance.BorderSize = 0
        Me.btnEffect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnEffect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnEffect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEffect.Font = New System.Drawing.Font("Stencil", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEffect.ForeColor = System.Drawing.Color.Black
        Me.btnEffect.Location = New System.Drawing.Point(208, 3)
        Me.btnEffect.Name = "btnEffect"
        Me.btnEffect.Size = New System.Drawing.Size(42, 38)
        Me.btnEffect.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btnEffect, "Bunyi unik")
        Me.btnEffect.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreview.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnPreview.FlatAppearance.BorderSize = 0
        Me.btnPreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Font = New System.Drawing.Font("Stencil", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.ForeColor = System.Drawing.Color.Black
        Me.btnPreview.Location = New System.Drawing.Point(157, 3)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(42, 38)
        Me.btnPreview.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btnPreview, "Pratinjau dari database terpilih")
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Font = New System.Drawing.Font("Stencil", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.Blue
        Me.btnNext.Location = New System.Drawing.Point(109, 5)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(42, 38)
        Me.btnNext.TabIndex = 0
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnNext, "Next")
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPlay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPlay.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnPlay.FlatAppearance.BorderSize = 0
        Me.btnPlay.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPlay.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlay.Font = New System.Drawing.Font("Stencil", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.ForeColor = System.Drawing.Color.Blue
        Me.btnPlay.Location = New System.Drawing.Point(58, 3)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(45, 38)
        Me.btnPlay.TabIndex = 0
        Me.btnPlay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnPlay, "Play/Pause")
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'btnRewind
        '
        Me.btnRewind.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRewind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRewind.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnRewind.FlatAppearance.BorderSize = 0
        Me.btnRewind.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRewind.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRewind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRewind.Font = New System.Drawing.Font("Stencil", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRewind.ForeColor = System.Drawing.Color.Blue
        Me.btnRewind.Location = New System.Drawing.Point(0, 3)
        Me.btnRewind.Name = "btnRewind"
        Me.btnRewind.Size = New System.Drawing.Size(35, 38)
        Me.btnRewind.TabIndex = 0
        Me.btnRewind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnRewind, "Ulangi dari awal")
        Me.btnRewind.UseVisualStyleBackColor = True
        '
        'pnlToolBar
        '
        Me.pnlToolBar.BackColor = System.Drawing.Color.Transparent
        Me.pnlToolBar.BackgroundImage = CType(resources.GetObject("pnlToolBar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlToolBar.Controls.Add(Me.lblFilterFolder)
        Me.pnlToolBar.Controls.Add(Me.lblFilterKategori)
        Me.pnlToolBar.Controls.Add(Me.lblFilterBahasa)
        Me.pnlToolBar.Controls.Add(Me.btnFilterFolder)
        Me.pnlToolBar.Controls.Add(Me.btnFilterKategori)
        Me.pnlToolBar.Controls.Add(Me.btnFilterBahasa)
        Me.pnlToolBar.Controls.Add(Me.btnClear)
        Me.pnlToolBar.Controls.Add(Me.tbSearch)
        Me.pnlToolBar.Controls.Add(Me.cbFolderD)
        Me.pnlToolBar.Controls.Add(Me.cbFolder)
        Me.pnlToolBar.Controls.Add(Me.cbKategoriD)
        Me.pnlToolBar.Controls.Add(Me.cbKategori)
        Me.pnlToolBar.Controls.Add(Me.cbBahasaD)
        Me.pnlToolBar.Controls.Add(Me.cbBahasa)
        Me.pnlToolBar.Location = New System.Drawing.Point(20, 45)
        Me.pnlToolBar.Name = "pnlToolBar"
        Me.pnlToolBar.Size = New System.Drawing.Size(466, 65)
        Me.pnlToolBar.TabIndex = 3
        '
        'lblFilterFolder
        '
        Me.lblFilterFolder.AutoSize = True
        Me.lblFilterFolder.BackColor = System.Drawing.Color.White
        Me.lblFilterFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFilterFolder.ForeColor = System.Drawing.Color.Gray
        Me.lblFilterFolder.Location = New System.Drawing.Point(177, 38)
        Me.lblFilterFolder.Name = "lblFilterFolder"
        Me.lblFilterFolder.Size = New System.Drawing.Size(45, 13)
        Me.lblFilterFolder.TabIndex = 7
        Me.lblFilterFolder.Text = "Folder : "
        '
        'lblFilterKategori
        '
        Me.lblFilterKategori.AutoSize = True
        Me.lblFilterKategori.BackColor = System.Drawing.Color.White
        Me.lblFilterKategori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFilterKategori.ForeColor = System.Drawing.Color.Gray
        Me.lblFilterKategori.Location = New System.Drawing.Point(177, 24)
        Me.lblFilterKategori.Name = "lblFilterKategori"
        Me.lblFilterKategori.Size = New System.Drawing.Size(55, 13)
        Me.lblFilterKategori.TabIndex = 7
        Me.lblFilterKategori.Text = "Kategori : "
        '
        'lblFilterBahasa
        '
        Me.lblFilterBahasa.AutoSize = True
        Me.lblFilterBahasa.BackColor = System.Drawing.Color.White
        Me.lblFilterBahasa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFilterBahasa.ForeColor = System.Drawing.Color.Gray
        Me.lblFilterBahasa.Location = New System.Drawing.Point(177, 11)
        Me.lblFilterBahasa.Name = "lblFilterBahasa"
        Me.lblFilterBahasa.Size = New System.Drawing.Size(52, 13)
        Me.lblFilterBahasa.TabIndex = 7
        Me.lblFilterBahasa.Text = "Bahasa : "
        Me.lblFilterBahasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFilterFolder
        '
        Me.btnFilterFolder.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnFilterFolder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFilterFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFilterFolder.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnFilterFolder.FlatAppearance.BorderSize = 0
        Me.btnFilterFolder.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnFilterFolder.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFilterFolder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFilterFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilterFolder.Font = New System.Drawing.Font("Stencil", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterFolder.ForeColor = System.Drawing.Color.Black
        Me.btnFilterFolder.Location = New System.Drawing.Point(350, 33)
        Me.btnFilterFolder.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilterFolder.Name = "btnFilterFolder"
        Me.btnFilterFolder.Size = New System.Drawing.Size(82, 26)
        Me.btnFilterFolder.TabIndex = 5
        Me.btnFilterFolder.Text = "FOLDER"
        Me.ToolTip1.SetToolTip(Me.btnFilterFolder, "Filter database karaoke berdasarkan lokasi folder file berada")
        Me.btnFilterFolder.UseVisualStyleBackColor = False
        '
        'btnFilterKategori
        '
        Me.btnFilterKategori.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnFilterKategori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFilterKategori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFilterKategori.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnFilterKategori.FlatAppearance.BorderSize = 0
        Me.btnFilterKategori.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnFilterKategori.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFilterKategori.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFilterKategori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilterKategori.Font = New System.Drawing.Font("Stencil", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterKategori.ForeColor = System.Drawing.Color.Black
        Me.btnFilterKategori.Location = New System.Drawing.Point(374, 7)
        Me.btnFilterKategori.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilterKategori.Name = "btnFilterKategori"
        Me.btnFilterKategori.Size = New System.Drawing.Size(82, 26)
        Me.btnFilterKategori.TabIndex = 5
        Me.btnFilterKategori.Text = "KATEGORI"
        Me.ToolTip1.SetToolTip(Me.btnFilterKategori, "Filter database berdasarkan kategori dari lagu karaoke")
        Me.btnFilterKategori.UseVisualStyleBackColor = False
        '
        'btnFilterBahasa
        '
        Me.btnFilterBahasa.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnFilterBahasa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFilterBahasa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFilterBahasa.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnFilterBahasa.FlatAppearance.BorderSize = 0
        Me.btnFilterBahasa.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnFilterBahasa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFilterBahasa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFilterBahasa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilterBahasa.Font = New System.Drawing.Font("Stencil", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterBahasa.ForeColor = System.Drawing.Color.Black
        Me.btnFilterBahasa.Location = New System.Drawing.Point(254, 2)
        Me.btnFilterBahasa.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFilterBahasa.Name = "btnFilterBahasa"
        Me.btnFilterBahasa.Size = New System.Drawing.Size(82, 26)
        Me.btnFilterBahasa.TabIndex = 5
        Me.btnFilterBahasa.Text = "BAHASA"
        Me.ToolTip1.SetToolTip(Me.btnFilterBahasa, "Filter database berdasarkan bahasa")
        Me.btnFilterBahasa.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnClear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font("Stencil", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(257, 31)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(60, 20)
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "CLEAR"
        Me.ToolTip1.SetToolTip(Me.btnClear, "Kosongkan/bersihkan kotak pencarian serta filter")
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'tbSearch
        '
        Me.tbSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbSearch.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSearch.Location = New System.Drawing.Point(16, 11)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.Size = New System.Drawing.Size(210, 46)
        Me.tbSearch.TabIndex = 1
        Me.tbSearch.Text = "Search..."
        Me.ToolTip1.SetToolTip(Me.tbSearch, "Kotak pencarian lagu karaoke")
        '
        'cbFolderD
        '
        Me.cbFolderD.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cbFolderD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbFolderD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFolderD.ForeColor = System.Drawing.Color.White
        Me.cbFolderD.FormattingEnabled = True
        Me.cbFolderD.Location = New System.Drawing.Point(339, 34)
        Me.cbFolderD.Name = "cbFolderD"
        Me.cbFolderD.Size = New System.Drawing.Size(63, 21)
        Me.cbFolderD.Sorted = True
        Me.cbFolderD.TabIndex = 6
        '
        'cbFolder
        '
        Me.cbFolder.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cbFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbFolder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFolder.ForeColor = System.Drawing.Color.White
        Me.cbFolder.FormattingEnabled = True
        Me.cbFolder.Location = New System.Drawing.Point(339, 34)
        Me.cbFolder.Name = "cbFolder"
        Me.cbFolder.Size = New System.Drawing.Size(63, 21)
        Me.cbFolder.Sorted = True
        Me.cbFolder.TabIndex = 6
        '
        'cbKategoriD
        '
        Me.cbKategoriD.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cbKategoriD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbKategoriD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKategoriD.ForeColor = System.Drawing.Color.White
        Me.cbKategoriD.FormattingEnabled = True
        Me.cbKategoriD.Location = New System.Drawing.Point(337, 9)
        Me.cbKategoriD.Name = "cbKategoriD"
        Me.cbKategoriD.Size = New System.Drawing.Size(93, 21)
        Me.cbKategoriD.Sorted = True
        Me.cbKategoriD.TabIndex = 6
        '
        'cbKategori
        '
        Me.cbKategori.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cbKategori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbKategori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKategori.ForeColor = System.Drawing.Color.White
        Me.cbKategori.FormattingEnabled = True
        Me.cbKategori.Location = New System.Drawing.Point(339, 5)
        Me.cbKategori.Name = "cbKategori"
        Me.cbKategori.Size = New System.Drawing.Size(93, 21)
        Me.cbKategori.Sorted = True
        Me.cbKategori.TabIndex = 6
        '
        'cbBahasaD
        '
        Me.cbBahasaD.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cbBahasaD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbBahasaD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBahasaD.ForeColor = System.Drawing.Color.White
        Me.cbBahasaD.FormattingEnabled = True
        Me.cbBahasaD.Location = New System.Drawing.Point(230, 5)
        Me.cbBahasaD.Name = "cbBahasaD"
        Me.cbBahasaD.Size = New System.Drawing.Size(101, 21)
        Me.cbBahasaD.Sorted = True
        Me.cbBahasaD.TabIndex = 6
        '
        'cbBahasa
        '
        Me.cbBahasa.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cbBahasa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbBahasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBahasa.ForeColor = System.Drawing.Color.White
        Me.cbBahasa.FormattingEnabled = True
        Me.cbBahasa.Location = New System.Drawing.Point(232, 5)
        Me.cbBahasa.Name = "cbBahasa"
        Me.cbBahasa.Size = New System.Drawing.Size(101, 21)
        Me.cbBahasa.Sorted = True
        Me.cbBahasa.TabIndex = 6
        '
        'dgDownload
        '
        Me.dgDownload.AllowUserToAddRows = False
        Me.dgDownload.AllowUserToDeleteRows = False
        Me.dgDownload.AllowUserToOrderColumns = True
        Me.dgDownload.AllowUserToResizeColumns = False
        Me.dgDownload.AllowUserToResizeRows = False
        Me.dgDownload.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgDownload.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgDownload.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Bisque
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDownload.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgDownload.ColumnHeadersHeight = 24
        Me.dgDownload.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgDownload.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.DarkOrange
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDownload.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgDownload.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgDownload.EnableHeadersVisualStyles = False
        Me.dgDownload.Location = New System.Drawing.Point(308, 283)
        Me.dgDownload.MultiSelect = False
        Me.dgDownload.Name = "dgDownload"
        Me.dgDownload.RowHeadersVisible = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgDownload.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgDownload.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDownload.Size = New System.Drawing.Size(130, 98)
        Me.dgDownload.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.dgDownload, "Double klik pada daftar untuk mendownload lagu karaoke")
        Me.dgDownload.Visible = False
        '
        'scrBarAll
        '
        Me.scrBarAll.BackColor = System.Drawing.Color.Transparent
        Me.scrBarAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.scrBarAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.scrBarAll.Location = New System.Drawing.Point(12, 281)
        Me.scrBarAll.Name = "scrBarAll"
        Me.scrBarAll.Size = New System.Drawing.Size(40, 176)
        Me.scrBarAll.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.scrBarAll, "Double klik pada daftar untuk mendownload lagu karaoke/menambahkan ke daftar put" & _
        "ar")
        '
        'lblPetunjuk
        '
        Me.lblPetunjuk.AutoSize = True
        Me.lblPetunjuk.Location = New System.Drawing.Point(296, 10)
        Me.lblPetunjuk.Name = "lblPetunjuk"
        Me.lblPetunjuk.Size = New System.Drawing.Size(88, 13)
        Me.lblPetunjuk.TabIndex = 20
        Me.lblPetunjuk.Text = "(↓double klik↓)"
        '
        'vidTrackBar
        '
        Border1.Border = System.Drawing.Color.OliveDrab
        Border1.Face = System.Drawing.Color.PaleGoldenrod
        Border1.Highlight = System.Drawing.Color.Yellow
        Me.vidTrackBar.AButColor = Border1
        Me.vidTrackBar.BackColor = System.Drawing.Color.Transparent
        Me.vidTrackBar.BrushStyle = LangitRsc2.gTrackBar.eBrushStyle.Linear2
        Border1Button.Border = System.Drawing.Color.GreenYellow
        Border1Button.Face = System.Drawing.Color.Coral
        Border1Button.Highlight = System.Drawing.Color.AliceBlue
        Me.vidTrackBar.ColorDown = Border1Button
        Border2Button.Border = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Border2Button.Face = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Border2Button.Highlight = System.Drawing.Color.Indigo
        Me.vidTrackBar.ColorUp = Border2Button
        Me.vidTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vidTrackBar.JumpToMouse = True
        Me.vidTrackBar.Label = ""
        Me.vidTrackBar.Location = New System.Drawing.Point(139, 408)
        Me.vidTrackBar.Name = "vidTrackBar"
        Me.vidTrackBar.Size = New System.Drawing.Size(257, 20)
        Me.vidTrackBar.SliderCapEnd = System.Drawing.Drawing2D.LineCap.NoAnchor
        Me.vidTrackBar.SliderCapStart = System.Drawing.Drawing2D.LineCap.NoAnchor
        Face1Button.ColorA = System.Drawing.Color.Red
        Face1Button.ColorB = System.Drawing.Color.Yellow
        Me.vidTrackBar.SliderColorHigh = Face1Button
        Face2Button.ColorA = System.Drawing.Color.Yellow
        Face2Button.ColorB = System.Drawing.Color.Red
        Me.vidTrackBar.SliderColorLow = Face2Button
        Me.vidTrackBar.SliderSize = New System.Drawing.Size(50, 50)
        Me.vidTrackBar.SliderWidthHigh = 5.0!
        Me.vidTrackBar.SliderWidthLow = 5.0!
        Me.vidTrackBar.TabIndex = 19
        Me.vidTrackBar.TickColor = System.Drawing.Color.Transparent
        Me.vidTrackBar.TickThickness = 0.0!
        Me.vidTrackBar.TickWidth = 0
        Me.vidTrackBar.UpDownShow = False
        Me.vidTrackBar.Value = 0
        Me.vidTrackBar.ValueAdjusted = 0.0!
        Me.vidTrackBar.ValueDivisor = LangitRsc2.gTrackBar.eValueDivisor.e1
        Me.vidTrackBar.ValueStrFormat = Nothing
        '
        'scrBarPlaylist
        '
        Me.scrBarPlaylist.BackColor = System.Drawing.Color.Transparent
        Me.scrBarPlaylist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.scrBarPlaylist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.scrBarPlaylist.Location = New System.Drawing.Point(750, 266)
        Me.scrBarPlaylist.Name = "scrBarPlaylist"
        Me.scrBarPlaylist.Size = New System.Drawing.Size(40, 176)
        Me.scrBarPlaylist.TabIndex = 14
        '
        'spinBalance2
        '
        Me.spinBalance2.Awal = 0.0R
        Me.spinBalance2.BackColor = System.Drawing.Color.Transparent
        Me.spinBalance2.BackgroundImage = CType(resources.GetObject("spinBalance2.BackgroundImage"), System.Drawing.Image)
        Me.spinBalance2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spinBalance2.BelakangKoma = 1
        Me.spinBalance2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.spinBalance2.Location = New System.Drawing.Point(71, 24)
        Me.spinBalance2.Maksimum = 1
        Me.spinBalance2.Minimum = -1
        Me.spinBalance2.Name = "spinBalance2"
        Me.spinBalance2.Size = New System.Drawing.Size(39, 39)
        Me.spinBalance2.TabIndex = 15
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(296, 6)
        '
        'mnVocalRemover
        '
        Me.mnVocalRemover.CheckOnClick = True
        Me.mnVocalRemover.Name = "mnVocalRemover"
        Me.mnVocalRemover.Size = New System.Drawing.Size(299, 30)
        Me.mnVocalRemover.Text = "Vocal Remover"
        '
        'fmData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.lblPetunjuk)
        Me.Controls.Add(Me.pnlAdmin)
        Me.Controls.Add(Me.vidTrackBar)
        Me.Controls.Add(Me.VideoPanel)
        Me.Controls.Add(Me.pnlToolBar)
        Me.Controls.Add(Me.pnlKategoriList)
        Me.Controls.Add(Me.pnlKananBawah)
        Me.Controls.Add(Me.pnlKibod)
        Me.Controls.Add(Me.scrBarPlaylist)
        Me.Controls.Add(Me.scrBarAll)
        Me.Controls.Add(Me.pnlBawah)
        Me.Controls.Add(Me.dgPlayList)
        Me.Controls.Add(Me.pnlIconPlayList)
        Me.Controls.Add(Me.pnlOptionKibod)
        Me.Controls.Add(Me.dgDownload)
        Me.Controls.Add(Me.dgAll)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fmData"
        Me.Opacity = 0.0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "KaroAku"
        Me.TransparencyKey = System.Drawing.SystemColors.ControlDarkDark
        CType(Me.dgAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsEditDB.ResumeLayout(False)
        CType(Me.dgPlayList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKibod.ResumeLayout(False)
        Me.pnlIconPlayList.ResumeLayout(False)
        Me.pnlIconPlayList.PerformLayout()
        Me.pnlOptionKibod.ResumeLayout(False)
        Me.pnlOptionKibod.PerformLayout()
        Me.pnlAdmin.ResumeLayout(False)
        Me.pnlAdmin.PerformLayout()
        Me.pnlKananBawah.ResumeLayout(False)
        Me.pnlBalance.ResumeLayout(False)
        Me.pnlBalance.PerformLayout()
        Me.pnlTranspose.ResumeLayout(False)
        Me.pnlTranspose.PerformLayout()
        Me.pnlVolume.ResumeLayout(False)
        Me.pnlVolume.PerformLayout()
        Me.pnlKategoriList.ResumeLayout(False)
        Me.mnUtama.ResumeLayout(False)
        Me.pnlBawah.ResumeLayout(False)
        Me.pnlToolBar.ResumeLayout(False)
        Me.pnlToolBar.PerformLayout()
        CType(Me.dgDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgAll As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdmin As System.Windows.Forms.Button
    Friend WithEvents pnlBawah As System.Windows.Forms.Panel
    Friend WithEvents btnRewind As System.Windows.Forms.Button
    Friend WithEvents pnlToolBar As System.Windows.Forms.Panel
    Friend WithEvents dgPlayList As System.Windows.Forms.DataGridView
    Friend WithEvents pnlKibod As System.Windows.Forms.Panel
    Friend WithEvents bt9 As System.Windows.Forms.Button
    Friend WithEvents bt8 As System.Windows.Forms.Button
    Friend WithEvents btV As System.Windows.Forms.Button
    Friend WithEvents bt7 As System.Windows.Forms.Button
    Friend WithEvents btA As System.Windows.Forms.Button
    Friend WithEvents bt6 As System.Windows.Forms.Button
    Friend WithEvents btB As System.Windows.Forms.Button
    Friend WithEvents bt5 As System.Windows.Forms.Button
    Friend WithEvents btC As System.Windows.Forms.Button
    Friend WithEvents bt4 As System.Windows.Forms.Button
    Friend WithEvents btD As System.Windows.Forms.Button
    Friend WithEvents bt3 As System.Windows.Forms.Button
    Friend WithEvents btE As System.Windows.Forms.Button
    Friend WithEvents bt2 As System.Windows.Forms.Button
    Friend WithEvents btF As System.Windows.Forms.Button
    Friend WithEvents bt1 As System.Windows.Forms.Button
    Friend WithEvents btG As System.Windows.Forms.Button
    Friend WithEvents bt0 As System.Windows.Forms.Button
    Friend WithEvents btH As System.Windows.Forms.Button
    Friend WithEvents btZ As System.Windows.Forms.Button
    Friend WithEvents btI As System.Windows.Forms.Button
    Friend WithEvents btY As System.Windows.Forms.Button
    Friend WithEvents btJ As System.Windows.Forms.Button
    Friend WithEvents btX As System.Windows.Forms.Button
    Friend WithEvents btK As System.Windows.Forms.Button
    Friend WithEvents btW As System.Windows.Forms.Button
    Friend WithEvents btL As System.Windows.Forms.Button
    Friend WithEvents btM As System.Windows.Forms.Button
    Friend WithEvents btU As System.Windows.Forms.Button
    Friend WithEvents btGaris As System.Windows.Forms.Button
    Friend WithEvents btT As System.Windows.Forms.Button
    Friend WithEvents btKutip As System.Windows.Forms.Button
    Friend WithEvents btS As System.Windows.Forms.Button
    Friend WithEvents btSpasi As System.Windows.Forms.Button
    Friend WithEvents btR As System.Windows.Forms.Button
    Friend WithEvents btBackspace As System.Windows.Forms.Button
    Friend WithEvents btQ As System.Windows.Forms.Button
    Friend WithEvents btN As System.Windows.Forms.Button
    Friend WithEvents btP As System.Windows.Forms.Button
    Friend WithEvents btO As System.Windows.Forms.Button
    Friend WithEvents tmDurasi As System.Windows.Forms.Timer
    Friend WithEvents tmSembunyikan As System.Windows.Forms.Timer
    Friend WithEvents tmTampilkan As System.Windows.Forms.Timer
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents pnlIconPlayList As System.Windows.Forms.Panel
    Friend WithEvents cbAutoHideKeyboard As System.Windows.Forms.CheckBox
    Friend WithEvents rbKibodQWERT As System.Windows.Forms.RadioButton
    Friend WithEvents rbKibodABCDE As System.Windows.Forms.RadioButton
    Friend WithEvents tmOnShow As System.Windows.Forms.Timer
    Friend WithEvents cbShowKibod As System.Windows.Forms.CheckBox
    Friend WithEvents pnlOptionKibod As System.Windows.Forms.Panel
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents scrBarAll As JaldaLia.VScrollBarKu
    Friend WithEvents scrBarPlaylist As JaldaLia.VScrollBarKu
    Friend WithEvents pnlAdmin As System.Windows.Forms.Panel
    Friend WithEvents pnlKananBawah As System.Windows.Forms.Panel
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents lblTranspose As System.Windows.Forms.Label
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    Friend WithEvents pnlKategoriList As System.Windows.Forms.Panel
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents btnRecentPlay As System.Windows.Forms.Button
    Friend WithEvents btnTopHits As System.Windows.Forms.Button
    Friend WithEvents btnNewEntry As System.Windows.Forms.Button
    Friend WithEvents btnSortBy As System.Windows.Forms.Button
    Friend WithEvents btnFilterBahasa As System.Windows.Forms.Button
    Friend WithEvents btClearPlaylist As System.Windows.Forms.Button
    Friend WithEvents btnLanguage As System.Windows.Forms.Button
    Friend WithEvents btnDelPlayList As System.Windows.Forms.Button
    Friend WithEvents cbBahasa As System.Windows.Forms.ComboBox
    Friend WithEvents btnFilterFolder As System.Windows.Forms.Button
    Friend WithEvents btnFilterKategori As System.Windows.Forms.Button
    Friend WithEvents cbFolder As System.Windows.Forms.ComboBox
    Friend WithEvents cbKategori As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilterBahasa As System.Windows.Forms.Label
    Friend WithEvents lblFilterFolder As System.Windows.Forms.Label
    Friend WithEvents lblFilterKategori As System.Windows.Forms.Label
    Friend WithEvents VideoPanel As System.Windows.Forms.Panel
    Friend WithEvents btnEffect As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents spinBalance2 As JaldaLia.spinBtn
    Friend WithEvents spinVolume As JaldaLia.spinBtn
    Friend WithEvents spinTranspose As JaldaLia.spinBtn
    Friend WithEvents spinBalance As JaldaLia.spinBtn
    Friend WithEvents vidTrackBar As LangitRsc2.gTrackBar
    Friend WithEvents lblAdmin As System.Windows.Forms.Label
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnLock As System.Windows.Forms.Button
    Friend WithEvents lblPlaylist As System.Windows.Forms.Label
    Friend WithEvents mnUtama As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnDatabaseKaraoke As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnPLaylist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnInterface As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVideo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTambahFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTambahFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTambahKomputer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnLoadDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSimpanDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSaveDBonExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnKosongkanDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTambahOtomatis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnLoadPL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSimpanPL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDualMonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnEditDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnPasswordOnExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSetPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnAudio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBackupDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnOptimasiDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVidOnSecMonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnForceSinglePrimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnForceSingleSecunder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolumeAwal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolumeTB As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents mnVolMax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolMakTB As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PutarVideoDenganVolumeAwalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolResetStartup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolumeResetDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolumeLastSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBalance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBalanceLEFT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBalanceSTEREO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBalanceRIGHT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBalanceDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcceleratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDirect3D As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDirectX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnHardware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerformanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnHighQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnMedQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLowQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSimpanPlaylistExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRunText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRText1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRTBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents mnRText2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRTBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents mnRText3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRTBox3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents mnBalanceLastSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTranspose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTransposeNormal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTransposeDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTransposeLastSeting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgwIncludeSubFolder As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmLoadHDD As System.Windows.Forms.Timer
    Friend WithEvents bgwListFiles As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnFB As System.Windows.Forms.Button
    Friend WithEvents btnCallW As System.Windows.Forms.Button
    Friend WithEvents lblCallW As System.Windows.Forms.Label
    Friend WithEvents lblFB As System.Windows.Forms.Label
    Friend WithEvents mnBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnNoBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fontDlg As System.Windows.Forms.FontDialog
    Friend WithEvents mnFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnNamaFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnFontName As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnStyleFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnFontStyle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents pnlBalance As JaldaLia.DoubleBufferPanel
    Friend WithEvents pnlTranspose As JaldaLia.DoubleBufferPanel
    Friend WithEvents pnlVolume As JaldaLia.DoubleBufferPanel
    Friend WithEvents mnBG01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBG02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBG03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnBG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnBahasa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnCBBahasa As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgDownload As System.Windows.Forms.DataGridView
    Friend WithEvents mnDisableRunningText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BreakVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableBreakVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadBreakVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblPetunjuk As System.Windows.Forms.Label
    Friend WithEvents cbFolderD As System.Windows.Forms.ComboBox
    Friend WithEvents cbKategoriD As System.Windows.Forms.ComboBox
    Friend WithEvents cbBahasaD As System.Windows.Forms.ComboBox
    Friend WithEvents RequestCommercialModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsEditDB As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsSwitchJP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSwitchJB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSwitchJK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSwitchPB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSwitchPK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSwitchBK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnPasswordProtected As System.Windows.Forms.ToolStripMenuItem
End Class
