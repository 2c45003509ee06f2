Partial Class fclsMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fclsMain))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tscTheater = New System.Windows.Forms.ToolStripComboBox()
        Me.tsbMissionBrief = New System.Windows.Forms.ToolStripButton()
        Me.tsbDataCard = New System.Windows.Forms.ToolStripButton()
        Me.tsbCoordinationCard = New System.Windows.Forms.ToolStripButton()
        Me.tsbSeperator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbMap = New System.Windows.Forms.ToolStripButton()
        Me.tsbSeperator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbWeather = New System.Windows.Forms.ToolStripButton()
        Me.tsbSeperator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDTC = New System.Windows.Forms.ToolStripButton()
        Me.tsbSeperator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPerformance = New System.Windows.Forms.ToolStripButton()
        Me.tsbSeperator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPopUp = New System.Windows.Forms.ToolStripButton()
        Me.tsbHADB = New System.Windows.Forms.ToolStripButton()
        Me.tsbTOSS = New System.Windows.Forms.ToolStripButton()
        Me.tsbSeperator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbThreats = New System.Windows.Forms.ToolStripButton()
        Me.tsbMunition = New System.Windows.Forms.ToolStripButton()
        Me.PageSetupDialog = New System.Windows.Forms.PageSetupDialog()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuOpenMission = New System.Windows.Forms.MenuItem()
        Me.mnuFileSep1 = New System.Windows.Forms.MenuItem()
        Me.mnuRecent0 = New System.Windows.Forms.MenuItem()
        Me.mnuRecent1 = New System.Windows.Forms.MenuItem()
        Me.mnuRecent2 = New System.Windows.Forms.MenuItem()
        Me.mnuRecent3 = New System.Windows.Forms.MenuItem()
        Me.mnuRecent4 = New System.Windows.Forms.MenuItem()
        Me.mnuFileSep2 = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuOptions = New System.Windows.Forms.MenuItem()
        Me.mnuBriefing = New System.Windows.Forms.MenuItem()
        Me.mnuDataCard = New System.Windows.Forms.MenuItem()
        Me.mnuCoordinationCard = New System.Windows.Forms.MenuItem()
        Me.mnuSeperator1 = New System.Windows.Forms.MenuItem()
        Me.mnuMAP = New System.Windows.Forms.MenuItem()
        Me.mnuSeperator2 = New System.Windows.Forms.MenuItem()
        Me.mnuWeather = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuDTC = New System.Windows.Forms.MenuItem()
        Me.mnuSeperator3 = New System.Windows.Forms.MenuItem()
        Me.mnuPerformance = New System.Windows.Forms.MenuItem()
        Me.mnuSeperator4 = New System.Windows.Forms.MenuItem()
        Me.mnuPopUp = New System.Windows.Forms.MenuItem()
        Me.mnuHADB = New System.Windows.Forms.MenuItem()
        Me.mnuTOSS = New System.Windows.Forms.MenuItem()
        Me.mnuSeperator5 = New System.Windows.Forms.MenuItem()
        Me.mnuThreats = New System.Windows.Forms.MenuItem()
        Me.mnuMunition = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuAtoTgtList = New System.Windows.Forms.MenuItem()
        Me.mnuSettings = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.grpMap = New System.Windows.Forms.GroupBox()
        Me.lblElv = New System.Windows.Forms.Label()
        Me.lblBullseye = New System.Windows.Forms.Label()
        Me.lblPos = New System.Windows.Forms.Label()
        Me.lblCoordinates = New System.Windows.Forms.Label()
        Me.lsbTanker = New System.Windows.Forms.ListBox()
        Me.grpControl = New System.Windows.Forms.GroupBox()
        Me.lblTextColor = New System.Windows.Forms.Label()
        Me.cboTextColor = New System.Windows.Forms.ComboBox()
        Me.chbTranspartent = New System.Windows.Forms.CheckBox()
        Me.chbPreventEnlarge = New System.Windows.Forms.CheckBox()
        Me.chbShowBullsEyeCursor = New System.Windows.Forms.CheckBox()
        Me.grpPackage = New System.Windows.Forms.GroupBox()
        Me.chbElm5 = New System.Windows.Forms.CheckBox()
        Me.chbElm4 = New System.Windows.Forms.CheckBox()
        Me.chbElm3 = New System.Windows.Forms.CheckBox()
        Me.chbElm2 = New System.Windows.Forms.CheckBox()
        Me.chbElm1 = New System.Windows.Forms.CheckBox()
        Me.btnSavePng = New System.Windows.Forms.Button()
        Me.lblThrSize = New System.Windows.Forms.Label()
        Me.chbTcnMaxRange = New System.Windows.Forms.CheckBox()
        Me.chbCallsign = New System.Windows.Forms.CheckBox()
        Me.pnlMapMissionGreen = New System.Windows.Forms.Panel()
        Me.chbAirstrips = New System.Windows.Forms.CheckBox()
        Me.pnlMapCallsignGreen = New System.Windows.Forms.Panel()
        Me.chbShowVortac = New System.Windows.Forms.CheckBox()
        Me.pnlMapMissionRed = New System.Windows.Forms.Panel()
        Me.chbCheatSamInActive = New System.Windows.Forms.CheckBox()
        Me.pnlMapCallsignRed = New System.Windows.Forms.Panel()
        Me.lblTrkDistInfo = New System.Windows.Forms.Label()
        Me.chbMission = New System.Windows.Forms.CheckBox()
        Me.chbCheatSamOnMove = New System.Windows.Forms.CheckBox()
        Me.chbCheatSamNoSpot = New System.Windows.Forms.CheckBox()
        Me.chbNavOffsets = New System.Windows.Forms.CheckBox()
        Me.lblFeet = New System.Windows.Forms.Label()
        Me.chbNumbers = New System.Windows.Forms.CheckBox()
        Me.chbFineGrid = New System.Windows.Forms.CheckBox()
        Me.btnMapBuilding = New System.Windows.Forms.Button()
        Me.lblMap = New System.Windows.Forms.Label()
        Me.btnSaveBullseye = New System.Windows.Forms.Button()
        Me.btnZoomIn = New System.Windows.Forms.Button()
        Me.btnZoomOut = New System.Windows.Forms.Button()
        Me.chbIata = New System.Windows.Forms.CheckBox()
        Me.btnSaveDTC = New System.Windows.Forms.Button()
        Me.grpLine = New System.Windows.Forms.GroupBox()
        Me.btnClearLines = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnChangeArea = New System.Windows.Forms.Button()
        Me.lblLine_3 = New System.Windows.Forms.Label()
        Me.lblLine_2 = New System.Windows.Forms.Label()
        Me.lblLine_4 = New System.Windows.Forms.Label()
        Me.lblLine_1 = New System.Windows.Forms.Label()
        Me.chbIcao = New System.Windows.Forms.CheckBox()
        Me.btnMeasure = New System.Windows.Forms.Button()
        Me.chbWhiteMap = New System.Windows.Forms.CheckBox()
        Me.chbTankers = New System.Windows.Forms.CheckBox()
        Me.chbBullsEye = New System.Windows.Forms.CheckBox()
        Me.numTrkDist = New System.Windows.Forms.NumericUpDown()
        Me.chbExtraLines = New System.Windows.Forms.CheckBox()
        Me.chbLine = New System.Windows.Forms.CheckBox()
        Me.chbGrid = New System.Windows.Forms.CheckBox()
        Me.chbTrkDist = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.chbApt = New System.Windows.Forms.CheckBox()
        Me.chbPPT_Nr = New System.Windows.Forms.CheckBox()
        Me.chbAptName = New System.Windows.Forms.CheckBox()
        Me.chbPPT = New System.Windows.Forms.CheckBox()
        Me.chbSTPT = New System.Windows.Forms.CheckBox()
        Me.chbSTPT_Nr = New System.Windows.Forms.CheckBox()
        Me.grpSAM = New System.Windows.Forms.GroupBox()
        Me.lblCircleFill = New System.Windows.Forms.Label()
        Me.lblFillPerc = New System.Windows.Forms.Label()
        Me.trbFill = New System.Windows.Forms.TrackBar()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.chbShowSearchOwnside = New System.Windows.Forms.CheckBox()
        Me.chbSearch = New System.Windows.Forms.CheckBox()
        Me.chbSearchLarge = New System.Windows.Forms.CheckBox()
        Me.pnlJstarRed = New System.Windows.Forms.Panel()
        Me.chbSkyGuard = New System.Windows.Forms.CheckBox()
        Me.chbChapparal = New System.Windows.Forms.CheckBox()
        Me.chb2S6 = New System.Windows.Forms.CheckBox()
        Me.chbSA8 = New System.Windows.Forms.CheckBox()
        Me.chbJstars = New System.Windows.Forms.CheckBox()
        Me.chbSA13 = New System.Windows.Forms.CheckBox()
        Me.grpLegend = New System.Windows.Forms.GroupBox()
        Me.lblColorSearch = New System.Windows.Forms.Label()
        Me.lblColorJstar = New System.Windows.Forms.Label()
        Me.lblColorDtc = New System.Windows.Forms.Label()
        Me.lblColorOwnSide = New System.Windows.Forms.Label()
        Me.lblColorNoRad = New System.Windows.Forms.Label()
        Me.lblColorThread = New System.Windows.Forms.Label()
        Me.pnlJstarGreen = New System.Windows.Forms.Panel()
        Me.lblJstarActivective = New System.Windows.Forms.Label()
        Me.chbHawk = New System.Windows.Forms.CheckBox()
        Me.chbShowSamOwnside = New System.Windows.Forms.CheckBox()
        Me.chbPatriot = New System.Windows.Forms.CheckBox()
        Me.chbShowSamNoRadar = New System.Windows.Forms.CheckBox()
        Me.chbNike = New System.Windows.Forms.CheckBox()
        Me.chbSA11 = New System.Windows.Forms.CheckBox()
        Me.chbSA15 = New System.Windows.Forms.CheckBox()
        Me.chbSA2 = New System.Windows.Forms.CheckBox()
        Me.chbSA17 = New System.Windows.Forms.CheckBox()
        Me.chbSA3 = New System.Windows.Forms.CheckBox()
        Me.chbSA10 = New System.Windows.Forms.CheckBox()
        Me.chbSA4 = New System.Windows.Forms.CheckBox()
        Me.chbSA6 = New System.Windows.Forms.CheckBox()
        Me.chbSA5 = New System.Windows.Forms.CheckBox()
        Me.btnAutoPPT = New System.Windows.Forms.Button()
        Me.btnClearPPT = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblTrackDist = New System.Windows.Forms.Label()
        Me.lblCoords2 = New System.Windows.Forms.Label()
        Me.lblCoords1 = New System.Windows.Forms.Label()
        Me.lblPoint2 = New System.Windows.Forms.Label()
        Me.lblPoint1 = New System.Windows.Forms.Label()
        Me.lsbSelect = New System.Windows.Forms.ListBox()
        Me.lblZoom = New System.Windows.Forms.Label()
        Me.lblMapZoom = New System.Windows.Forms.Label()
        Me.lblMouse = New System.Windows.Forms.Label()
        Me.lblMousePos = New System.Windows.Forms.Label()
        Me.lblOrig = New System.Windows.Forms.Label()
        Me.lblOrigPos = New System.Windows.Forms.Label()
        Me.cntMap = New WeaponDeliveryPlanner.cntImageControl()
        Me.sfdMAP = New System.Windows.Forms.SaveFileDialog()
        Me.cntDataCard = New WeaponDeliveryPlanner.cntDataCard()
        Me.cntDTC = New WeaponDeliveryPlanner.cntDTC()
        Me.cntHADB = New WeaponDeliveryPlanner.cntHADB()
        Me.cntMunition = New WeaponDeliveryPlanner.cntMunition()
        Me.cntPerformance = New WeaponDeliveryPlanner.cntPerformance()
        Me.cntPopUp = New WeaponDeliveryPlanner.cntPopUp()
        Me.cntThreats = New WeaponDeliveryPlanner.cntThreats()
        Me.cntTOSS = New WeaponDeliveryPlanner.cntTOSS()
        Me.trayicon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.grpMap.SuspendLayout()
        Me.grpControl.SuspendLayout()
        Me.grpPackage.SuspendLayout()
        Me.grpLine.SuspendLayout()
        CType(Me.numTrkDist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSAM.SuspendLayout()
        CType(Me.trbFill, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLegend.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscTheater, Me.tsbMissionBrief, Me.tsbDataCard, Me.tsbCoordinationCard, Me.tsbSeperator1, Me.tsbMap, Me.tsbSeperator2, Me.tsbWeather, Me.tsbSeperator3, Me.tsbDTC, Me.tsbSeperator4, Me.tsbPerformance, Me.tsbSeperator5, Me.tsbPopUp, Me.tsbHADB, Me.tsbTOSS, Me.tsbSeperator6, Me.tsbThreats, Me.tsbMunition})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(1284, 25)
        Me.ToolStrip1.TabIndex = 22
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tscTheater
        '
        Me.tscTheater.Name = "tscTheater"
        Me.tscTheater.Size = New System.Drawing.Size(121, 25)
        Me.tscTheater.Text = "Korea"
        '
        'tsbMissionBrief
        '
        Me.tsbMissionBrief.AutoSize = False
        Me.tsbMissionBrief.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbMissionBrief.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbMissionBrief.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMissionBrief.Name = "tsbMissionBrief"
        Me.tsbMissionBrief.Size = New System.Drawing.Size(60, 22)
        Me.tsbMissionBrief.Text = "Briefing"
        Me.tsbMissionBrief.ToolTipText = "Mission Briefing"
        '
        'tsbDataCard
        '
        Me.tsbDataCard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDataCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbDataCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDataCard.Name = "tsbDataCard"
        Me.tsbDataCard.Size = New System.Drawing.Size(60, 22)
        Me.tsbDataCard.Text = "DataCard"
        '
        'tsbCoordinationCard
        '
        Me.tsbCoordinationCard.AutoSize = False
        Me.tsbCoordinationCard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCoordinationCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbCoordinationCard.ForeColor = System.Drawing.Color.Black
        Me.tsbCoordinationCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCoordinationCard.Name = "tsbCoordinationCard"
        Me.tsbCoordinationCard.Size = New System.Drawing.Size(100, 22)
        Me.tsbCoordinationCard.Text = "Coordination Card"
        '
        'tsbSeperator1
        '
        Me.tsbSeperator1.Name = "tsbSeperator1"
        Me.tsbSeperator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbMap
        '
        Me.tsbMap.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbMap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbMap.Image = CType(resources.GetObject("tsbMap.Image"), System.Drawing.Image)
        Me.tsbMap.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMap.Name = "tsbMap"
        Me.tsbMap.Size = New System.Drawing.Size(33, 22)
        Me.tsbMap.Text = "MAP"
        '
        'tsbSeperator2
        '
        Me.tsbSeperator2.Name = "tsbSeperator2"
        Me.tsbSeperator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbWeather
        '
        Me.tsbWeather.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbWeather.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbWeather.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWeather.Name = "tsbWeather"
        Me.tsbWeather.Size = New System.Drawing.Size(52, 22)
        Me.tsbWeather.Text = "Weather"
        '
        'tsbSeperator3
        '
        Me.tsbSeperator3.Name = "tsbSeperator3"
        Me.tsbSeperator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbDTC
        '
        Me.tsbDTC.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDTC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbDTC.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDTC.Name = "tsbDTC"
        Me.tsbDTC.Size = New System.Drawing.Size(31, 22)
        Me.tsbDTC.Text = "DTC"
        '
        'tsbSeperator4
        '
        Me.tsbSeperator4.Name = "tsbSeperator4"
        Me.tsbSeperator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbPerformance
        '
        Me.tsbPerformance.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbPerformance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbPerformance.Image = CType(resources.GetObject("tsbPerformance.Image"), System.Drawing.Image)
        Me.tsbPerformance.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPerformance.Name = "tsbPerformance"
        Me.tsbPerformance.Size = New System.Drawing.Size(73, 22)
        Me.tsbPerformance.Text = "Performance"
        '
        'tsbSeperator5
        '
        Me.tsbSeperator5.Name = "tsbSeperator5"
        Me.tsbSeperator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbPopUp
        '
        Me.tsbPopUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbPopUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbPopUp.Image = CType(resources.GetObject("tsbPopUp.Image"), System.Drawing.Image)
        Me.tsbPopUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPopUp.Name = "tsbPopUp"
        Me.tsbPopUp.Size = New System.Drawing.Size(42, 22)
        Me.tsbPopUp.Text = "PopUp"
        '
        'tsbHADB
        '
        Me.tsbHADB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbHADB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbHADB.Image = CType(resources.GetObject("tsbHADB.Image"), System.Drawing.Image)
        Me.tsbHADB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHADB.Name = "tsbHADB"
        Me.tsbHADB.Size = New System.Drawing.Size(40, 22)
        Me.tsbHADB.Text = "HADB"
        '
        'tsbTOSS
        '
        Me.tsbTOSS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbTOSS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbTOSS.Image = CType(resources.GetObject("tsbTOSS.Image"), System.Drawing.Image)
        Me.tsbTOSS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTOSS.Name = "tsbTOSS"
        Me.tsbTOSS.Size = New System.Drawing.Size(39, 22)
        Me.tsbTOSS.Text = "TOSS"
        '
        'tsbSeperator6
        '
        Me.tsbSeperator6.Name = "tsbSeperator6"
        Me.tsbSeperator6.Size = New System.Drawing.Size(6, 25)
        '
        'tsbThreats
        '
        Me.tsbThreats.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbThreats.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbThreats.Image = CType(resources.GetObject("tsbThreats.Image"), System.Drawing.Image)
        Me.tsbThreats.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbThreats.Name = "tsbThreats"
        Me.tsbThreats.Size = New System.Drawing.Size(48, 22)
        Me.tsbThreats.Text = "Threats"
        '
        'tsbMunition
        '
        Me.tsbMunition.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbMunition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbMunition.Image = CType(resources.GetObject("tsbMunition.Image"), System.Drawing.Image)
        Me.tsbMunition.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMunition.Name = "tsbMunition"
        Me.tsbMunition.Size = New System.Drawing.Size(50, 22)
        Me.tsbMunition.Text = "Munition"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuOptions, Me.mnuSettings, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenMission, Me.mnuFileSep1, Me.mnuRecent0, Me.mnuRecent1, Me.mnuRecent2, Me.mnuRecent3, Me.mnuRecent4, Me.mnuFileSep2, Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuOpenMission
        '
        Me.mnuOpenMission.Index = 0
        Me.mnuOpenMission.Text = "Open Mission"
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Index = 1
        Me.mnuFileSep1.Text = "-"
        '
        'mnuRecent0
        '
        Me.mnuRecent0.Index = 2
        Me.mnuRecent0.Text = "1"
        '
        'mnuRecent1
        '
        Me.mnuRecent1.Index = 3
        Me.mnuRecent1.Text = "2"
        '
        'mnuRecent2
        '
        Me.mnuRecent2.Index = 4
        Me.mnuRecent2.Text = "3"
        '
        'mnuRecent3
        '
        Me.mnuRecent3.Index = 5
        Me.mnuRecent3.Text = "4"
        '
        'mnuRecent4
        '
        Me.mnuRecent4.Index = 6
        Me.mnuRecent4.Text = "5"
        '
        'mnuFileSep2
        '
        Me.mnuFileSep2.Index = 7
        Me.mnuFileSep2.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 8
        Me.mnuExit.Text = "E&xit"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 1
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBriefing, Me.mnuDataCard, Me.mnuCoordinationCard, Me.mnuSeperator1, Me.mnuMAP, Me.mnuSeperator2, Me.mnuWeather, Me.MenuItem2, Me.mnuDTC, Me.mnuSeperator3, Me.mnuPerformance, Me.mnuSeperator4, Me.mnuPopUp, Me.mnuHADB, Me.mnuTOSS, Me.mnuSeperator5, Me.mnuThreats, Me.mnuMunition, Me.MenuItem1, Me.mnuAtoTgtList})
        Me.mnuOptions.Text = "&Options"
        '
        'mnuBriefing
        '
        Me.mnuBriefing.Index = 0
        Me.mnuBriefing.Text = "&Briefing"
        '
        'mnuDataCard
        '
        Me.mnuDataCard.Index = 1
        Me.mnuDataCard.Text = "Data&Card"
        '
        'mnuCoordinationCard
        '
        Me.mnuCoordinationCard.Index = 2
        Me.mnuCoordinationCard.Text = "Coord&inationCard"
        '
        'mnuSeperator1
        '
        Me.mnuSeperator1.Index = 3
        Me.mnuSeperator1.Text = "-"
        '
        'mnuMAP
        '
        Me.mnuMAP.Index = 4
        Me.mnuMAP.Text = "M&AP"
        '
        'mnuSeperator2
        '
        Me.mnuSeperator2.Index = 5
        Me.mnuSeperator2.Text = "-"
        '
        'mnuWeather
        '
        Me.mnuWeather.Index = 6
        Me.mnuWeather.Text = "Weather"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 7
        Me.MenuItem2.Text = "-"
        '
        'mnuDTC
        '
        Me.mnuDTC.Index = 8
        Me.mnuDTC.Text = "&DTC"
        '
        'mnuSeperator3
        '
        Me.mnuSeperator3.Index = 9
        Me.mnuSeperator3.Text = "-"
        '
        'mnuPerformance
        '
        Me.mnuPerformance.Index = 10
        Me.mnuPerformance.Text = "Per&formance"
        '
        'mnuSeperator4
        '
        Me.mnuSeperator4.Index = 11
        Me.mnuSeperator4.Text = "-"
        '
        'mnuPopUp
        '
        Me.mnuPopUp.Index = 12
        Me.mnuPopUp.Text = "&Pop Up "
        '
        'mnuHADB
        '
        Me.mnuHADB.Index = 13
        Me.mnuHADB.Text = "&HADB"
        '
        'mnuTOSS
        '
        Me.mnuTOSS.Index = 14
        Me.mnuTOSS.Text = "T&OSS"
        '
        'mnuSeperator5
        '
        Me.mnuSeperator5.Index = 15
        Me.mnuSeperator5.Text = "-"
        '
        'mnuThreats
        '
        Me.mnuThreats.Index = 16
        Me.mnuThreats.Text = "&Threats"
        '
        'mnuMunition
        '
        Me.mnuMunition.Index = 17
        Me.mnuMunition.Text = "&Munition"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 18
        Me.MenuItem1.Text = "-"
        '
        'mnuAtoTgtList
        '
        Me.mnuAtoTgtList.Index = 19
        Me.mnuAtoTgtList.Text = "ATO Target &List"
        '
        'mnuSettings
        '
        Me.mnuSettings.Index = 2
        Me.mnuSettings.Text = "&Settings"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 3
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 0
        Me.mnuAbout.Text = "&About"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'grpMap
        '
        Me.grpMap.Controls.Add(Me.lblElv)
        Me.grpMap.Controls.Add(Me.lblBullseye)
        Me.grpMap.Controls.Add(Me.lblPos)
        Me.grpMap.Controls.Add(Me.lblCoordinates)
        Me.grpMap.Controls.Add(Me.lsbTanker)
        Me.grpMap.Controls.Add(Me.grpControl)
        Me.grpMap.Controls.Add(Me.lblInfo)
        Me.grpMap.Controls.Add(Me.lblTrackDist)
        Me.grpMap.Controls.Add(Me.lblCoords2)
        Me.grpMap.Controls.Add(Me.lblCoords1)
        Me.grpMap.Controls.Add(Me.lblPoint2)
        Me.grpMap.Controls.Add(Me.lblPoint1)
        Me.grpMap.Controls.Add(Me.lsbSelect)
        Me.grpMap.Controls.Add(Me.lblZoom)
        Me.grpMap.Controls.Add(Me.lblMapZoom)
        Me.grpMap.Controls.Add(Me.lblMouse)
        Me.grpMap.Controls.Add(Me.lblMousePos)
        Me.grpMap.Controls.Add(Me.lblOrig)
        Me.grpMap.Controls.Add(Me.lblOrigPos)
        Me.grpMap.Controls.Add(Me.cntMap)
        Me.grpMap.ForeColor = System.Drawing.SystemColors.Control
        Me.grpMap.Location = New System.Drawing.Point(2, 26)
        Me.grpMap.Name = "grpMap"
        Me.grpMap.Size = New System.Drawing.Size(1260, 710)
        Me.grpMap.TabIndex = 32
        Me.grpMap.TabStop = False
        '
        'lblElv
        '
        Me.lblElv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblElv.ForeColor = System.Drawing.Color.Black
        Me.lblElv.Location = New System.Drawing.Point(250, 16)
        Me.lblElv.Name = "lblElv"
        Me.lblElv.Size = New System.Drawing.Size(38, 16)
        Me.lblElv.TabIndex = 497
        Me.lblElv.Text = "0'"
        Me.lblElv.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBullseye
        '
        Me.lblBullseye.AutoSize = True
        Me.lblBullseye.BackColor = System.Drawing.Color.Khaki
        Me.lblBullseye.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBullseye.ForeColor = System.Drawing.Color.Black
        Me.lblBullseye.Location = New System.Drawing.Point(288, 58)
        Me.lblBullseye.Name = "lblBullseye"
        Me.lblBullseye.Size = New System.Drawing.Size(58, 16)
        Me.lblBullseye.TabIndex = 483
        Me.lblBullseye.Text = "Bullseye"
        Me.lblBullseye.Visible = False
        '
        'lblPos
        '
        Me.lblPos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos.ForeColor = System.Drawing.Color.Black
        Me.lblPos.Location = New System.Drawing.Point(9, 16)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(87, 16)
        Me.lblPos.TabIndex = 159
        Me.lblPos.Text = "X:    Y:"
        '
        'lblCoordinates
        '
        Me.lblCoordinates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCoordinates.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoordinates.ForeColor = System.Drawing.Color.Black
        Me.lblCoordinates.Location = New System.Drawing.Point(98, 16)
        Me.lblCoordinates.Name = "lblCoordinates"
        Me.lblCoordinates.Size = New System.Drawing.Size(150, 16)
        Me.lblCoordinates.TabIndex = 167
        Me.lblCoordinates.Text = "N    E"
        '
        'lsbTanker
        '
        Me.lsbTanker.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lsbTanker.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbTanker.ForeColor = System.Drawing.Color.White
        Me.lsbTanker.FormattingEnabled = True
        Me.lsbTanker.ItemHeight = 18
        Me.lsbTanker.Items.AddRange(New Object() {"Add as Line 1", "Add as Line 2", "Add as Line 3", "Add as Line 4"})
        Me.lsbTanker.Location = New System.Drawing.Point(382, 42)
        Me.lsbTanker.Name = "lsbTanker"
        Me.lsbTanker.Size = New System.Drawing.Size(94, 58)
        Me.lsbTanker.TabIndex = 481
        Me.lsbTanker.Visible = False
        '
        'grpControl
        '
        Me.grpControl.Controls.Add(Me.lblTextColor)
        Me.grpControl.Controls.Add(Me.cboTextColor)
        Me.grpControl.Controls.Add(Me.chbTranspartent)
        Me.grpControl.Controls.Add(Me.chbPreventEnlarge)
        Me.grpControl.Controls.Add(Me.chbShowBullsEyeCursor)
        Me.grpControl.Controls.Add(Me.grpPackage)
        Me.grpControl.Controls.Add(Me.btnSavePng)
        Me.grpControl.Controls.Add(Me.lblThrSize)
        Me.grpControl.Controls.Add(Me.chbTcnMaxRange)
        Me.grpControl.Controls.Add(Me.chbCallsign)
        Me.grpControl.Controls.Add(Me.pnlMapMissionGreen)
        Me.grpControl.Controls.Add(Me.chbAirstrips)
        Me.grpControl.Controls.Add(Me.pnlMapCallsignGreen)
        Me.grpControl.Controls.Add(Me.chbShowVortac)
        Me.grpControl.Controls.Add(Me.pnlMapMissionRed)
        Me.grpControl.Controls.Add(Me.chbCheatSamInActive)
        Me.grpControl.Controls.Add(Me.pnlMapCallsignRed)
        Me.grpControl.Controls.Add(Me.lblTrkDistInfo)
        Me.grpControl.Controls.Add(Me.chbMission)
        Me.grpControl.Controls.Add(Me.chbCheatSamOnMove)
        Me.grpControl.Controls.Add(Me.chbCheatSamNoSpot)
        Me.grpControl.Controls.Add(Me.chbNavOffsets)
        Me.grpControl.Controls.Add(Me.lblFeet)
        Me.grpControl.Controls.Add(Me.chbNumbers)
        Me.grpControl.Controls.Add(Me.chbFineGrid)
        Me.grpControl.Controls.Add(Me.btnMapBuilding)
        Me.grpControl.Controls.Add(Me.lblMap)
        Me.grpControl.Controls.Add(Me.btnSaveBullseye)
        Me.grpControl.Controls.Add(Me.btnZoomIn)
        Me.grpControl.Controls.Add(Me.btnZoomOut)
        Me.grpControl.Controls.Add(Me.chbIata)
        Me.grpControl.Controls.Add(Me.btnSaveDTC)
        Me.grpControl.Controls.Add(Me.grpLine)
        Me.grpControl.Controls.Add(Me.chbIcao)
        Me.grpControl.Controls.Add(Me.btnMeasure)
        Me.grpControl.Controls.Add(Me.chbWhiteMap)
        Me.grpControl.Controls.Add(Me.chbTankers)
        Me.grpControl.Controls.Add(Me.chbBullsEye)
        Me.grpControl.Controls.Add(Me.numTrkDist)
        Me.grpControl.Controls.Add(Me.chbExtraLines)
        Me.grpControl.Controls.Add(Me.chbLine)
        Me.grpControl.Controls.Add(Me.chbGrid)
        Me.grpControl.Controls.Add(Me.chbTrkDist)
        Me.grpControl.Controls.Add(Me.btnSave)
        Me.grpControl.Controls.Add(Me.chbApt)
        Me.grpControl.Controls.Add(Me.chbPPT_Nr)
        Me.grpControl.Controls.Add(Me.chbAptName)
        Me.grpControl.Controls.Add(Me.chbPPT)
        Me.grpControl.Controls.Add(Me.chbSTPT)
        Me.grpControl.Controls.Add(Me.chbSTPT_Nr)
        Me.grpControl.Controls.Add(Me.grpSAM)
        Me.grpControl.Location = New System.Drawing.Point(710, 7)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.Size = New System.Drawing.Size(544, 696)
        Me.grpControl.TabIndex = 480
        Me.grpControl.TabStop = False
        '
        'lblTextColor
        '
        Me.lblTextColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextColor.ForeColor = System.Drawing.Color.Black
        Me.lblTextColor.Location = New System.Drawing.Point(158, 16)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(60, 15)
        Me.lblTextColor.TabIndex = 499
        Me.lblTextColor.Text = "Text color"
        '
        'cboTextColor
        '
        Me.cboTextColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTextColor.FormattingEnabled = True
        Me.cboTextColor.Items.AddRange(New Object() {"White", "Black"})
        Me.cboTextColor.Location = New System.Drawing.Point(220, 12)
        Me.cboTextColor.Name = "cboTextColor"
        Me.cboTextColor.Size = New System.Drawing.Size(72, 22)
        Me.cboTextColor.TabIndex = 498
        '
        'chbTranspartent
        '
        Me.chbTranspartent.AutoSize = True
        Me.chbTranspartent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbTranspartent.Location = New System.Drawing.Point(464, 674)
        Me.chbTranspartent.Name = "chbTranspartent"
        Me.chbTranspartent.Size = New System.Drawing.Size(86, 17)
        Me.chbTranspartent.TabIndex = 497
        Me.chbTranspartent.Text = "Transpartent"
        Me.chbTranspartent.UseVisualStyleBackColor = True
        '
        'chbPreventEnlarge
        '
        Me.chbPreventEnlarge.AutoSize = True
        Me.chbPreventEnlarge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbPreventEnlarge.Location = New System.Drawing.Point(464, 651)
        Me.chbPreventEnlarge.Name = "chbPreventEnlarge"
        Me.chbPreventEnlarge.Size = New System.Drawing.Size(79, 17)
        Me.chbPreventEnlarge.TabIndex = 496
        Me.chbPreventEnlarge.Text = "No Enlarge"
        Me.chbPreventEnlarge.UseVisualStyleBackColor = True
        '
        'chbShowBullsEyeCursor
        '
        Me.chbShowBullsEyeCursor.AutoSize = True
        Me.chbShowBullsEyeCursor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbShowBullsEyeCursor.Location = New System.Drawing.Point(220, 37)
        Me.chbShowBullsEyeCursor.Name = "chbShowBullsEyeCursor"
        Me.chbShowBullsEyeCursor.Size = New System.Drawing.Size(98, 17)
        Me.chbShowBullsEyeCursor.TabIndex = 495
        Me.chbShowBullsEyeCursor.Text = "Cursor Bullseye"
        Me.chbShowBullsEyeCursor.UseVisualStyleBackColor = True
        '
        'grpPackage
        '
        Me.grpPackage.Controls.Add(Me.chbElm5)
        Me.grpPackage.Controls.Add(Me.chbElm4)
        Me.grpPackage.Controls.Add(Me.chbElm3)
        Me.grpPackage.Controls.Add(Me.chbElm2)
        Me.grpPackage.Controls.Add(Me.chbElm1)
        Me.grpPackage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPackage.ForeColor = System.Drawing.Color.Black
        Me.grpPackage.Location = New System.Drawing.Point(214, 166)
        Me.grpPackage.Name = "grpPackage"
        Me.grpPackage.Size = New System.Drawing.Size(324, 112)
        Me.grpPackage.TabIndex = 494
        Me.grpPackage.TabStop = False
        Me.grpPackage.Text = "Show other flights in package"
        '
        'chbElm5
        '
        Me.chbElm5.AutoSize = True
        Me.chbElm5.Location = New System.Drawing.Point(12, 87)
        Me.chbElm5.Name = "chbElm5"
        Me.chbElm5.Size = New System.Drawing.Size(66, 18)
        Me.chbElm5.TabIndex = 4
        Me.chbElm5.Text = "chbElm5"
        Me.chbElm5.UseVisualStyleBackColor = True
        '
        'chbElm4
        '
        Me.chbElm4.AutoSize = True
        Me.chbElm4.Location = New System.Drawing.Point(12, 70)
        Me.chbElm4.Name = "chbElm4"
        Me.chbElm4.Size = New System.Drawing.Size(66, 18)
        Me.chbElm4.TabIndex = 3
        Me.chbElm4.Text = "chbElm4"
        Me.chbElm4.UseVisualStyleBackColor = True
        '
        'chbElm3
        '
        Me.chbElm3.AutoSize = True
        Me.chbElm3.Location = New System.Drawing.Point(12, 53)
        Me.chbElm3.Name = "chbElm3"
        Me.chbElm3.Size = New System.Drawing.Size(66, 18)
        Me.chbElm3.TabIndex = 2
        Me.chbElm3.Text = "chbElm3"
        Me.chbElm3.UseVisualStyleBackColor = True
        '
        'chbElm2
        '
        Me.chbElm2.AutoSize = True
        Me.chbElm2.Location = New System.Drawing.Point(12, 36)
        Me.chbElm2.Name = "chbElm2"
        Me.chbElm2.Size = New System.Drawing.Size(66, 18)
        Me.chbElm2.TabIndex = 1
        Me.chbElm2.Text = "chbElm2"
        Me.chbElm2.UseVisualStyleBackColor = True
        '
        'chbElm1
        '
        Me.chbElm1.AutoSize = True
        Me.chbElm1.Location = New System.Drawing.Point(12, 19)
        Me.chbElm1.Name = "chbElm1"
        Me.chbElm1.Size = New System.Drawing.Size(66, 18)
        Me.chbElm1.TabIndex = 0
        Me.chbElm1.Text = "chbElm1"
        Me.chbElm1.UseVisualStyleBackColor = True
        '
        'btnSavePng
        '
        Me.btnSavePng.ForeColor = System.Drawing.Color.Black
        Me.btnSavePng.Location = New System.Drawing.Point(359, 661)
        Me.btnSavePng.Name = "btnSavePng"
        Me.btnSavePng.Size = New System.Drawing.Size(99, 23)
        Me.btnSavePng.TabIndex = 154
        Me.btnSavePng.Text = "Save Full Map"
        Me.btnSavePng.UseVisualStyleBackColor = True
        Me.btnSavePng.Visible = False
        '
        'lblThrSize
        '
        Me.lblThrSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblThrSize.ForeColor = System.Drawing.Color.Black
        Me.lblThrSize.Location = New System.Drawing.Point(83, 646)
        Me.lblThrSize.Name = "lblThrSize"
        Me.lblThrSize.Size = New System.Drawing.Size(75, 16)
        Me.lblThrSize.TabIndex = 493
        Me.lblThrSize.Visible = False
        '
        'chbTcnMaxRange
        '
        Me.chbTcnMaxRange.AutoSize = True
        Me.chbTcnMaxRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbTcnMaxRange.Location = New System.Drawing.Point(117, 106)
        Me.chbTcnMaxRange.Name = "chbTcnMaxRange"
        Me.chbTcnMaxRange.Size = New System.Drawing.Size(81, 17)
        Me.chbTcnMaxRange.TabIndex = 492
        Me.chbTcnMaxRange.Text = "Max Range"
        Me.chbTcnMaxRange.UseVisualStyleBackColor = True
        Me.chbTcnMaxRange.Visible = False
        '
        'chbCallsign
        '
        Me.chbCallsign.AutoSize = True
        Me.chbCallsign.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbCallsign.Location = New System.Drawing.Point(426, 46)
        Me.chbCallsign.Name = "chbCallsign"
        Me.chbCallsign.Size = New System.Drawing.Size(75, 17)
        Me.chbCallsign.TabIndex = 477
        Me.chbCallsign.Text = "Callsign.ini"
        Me.chbCallsign.UseVisualStyleBackColor = True
        '
        'pnlMapMissionGreen
        '
        Me.pnlMapMissionGreen.BackgroundImage = CType(resources.GetObject("pnlMapMissionGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlMapMissionGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMapMissionGreen.Location = New System.Drawing.Point(501, 69)
        Me.pnlMapMissionGreen.Name = "pnlMapMissionGreen"
        Me.pnlMapMissionGreen.Size = New System.Drawing.Size(16, 16)
        Me.pnlMapMissionGreen.TabIndex = 488
        '
        'chbAirstrips
        '
        Me.chbAirstrips.AutoSize = True
        Me.chbAirstrips.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbAirstrips.Location = New System.Drawing.Point(19, 83)
        Me.chbAirstrips.Name = "chbAirstrips"
        Me.chbAirstrips.Size = New System.Drawing.Size(92, 17)
        Me.chbAirstrips.TabIndex = 491
        Me.chbAirstrips.Text = "Show Airstrips"
        Me.chbAirstrips.UseVisualStyleBackColor = True
        '
        'pnlMapCallsignGreen
        '
        Me.pnlMapCallsignGreen.BackgroundImage = CType(resources.GetObject("pnlMapCallsignGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlMapCallsignGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMapCallsignGreen.Location = New System.Drawing.Point(501, 45)
        Me.pnlMapCallsignGreen.Name = "pnlMapCallsignGreen"
        Me.pnlMapCallsignGreen.Size = New System.Drawing.Size(16, 16)
        Me.pnlMapCallsignGreen.TabIndex = 486
        '
        'chbShowVortac
        '
        Me.chbShowVortac.AutoSize = True
        Me.chbShowVortac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbShowVortac.Location = New System.Drawing.Point(19, 106)
        Me.chbShowVortac.Name = "chbShowVortac"
        Me.chbShowVortac.Size = New System.Drawing.Size(100, 17)
        Me.chbShowVortac.TabIndex = 490
        Me.chbShowVortac.Text = "Show VORTAC"
        Me.chbShowVortac.UseVisualStyleBackColor = True
        '
        'pnlMapMissionRed
        '
        Me.pnlMapMissionRed.BackgroundImage = CType(resources.GetObject("pnlMapMissionRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlMapMissionRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMapMissionRed.Location = New System.Drawing.Point(501, 69)
        Me.pnlMapMissionRed.Name = "pnlMapMissionRed"
        Me.pnlMapMissionRed.Size = New System.Drawing.Size(16, 16)
        Me.pnlMapMissionRed.TabIndex = 487
        '
        'chbCheatSamInActive
        '
        Me.chbCheatSamInActive.AutoSize = True
        Me.chbCheatSamInActive.BackColor = System.Drawing.Color.Transparent
        Me.chbCheatSamInActive.ForeColor = System.Drawing.Color.Black
        Me.chbCheatSamInActive.Location = New System.Drawing.Point(359, 518)
        Me.chbCheatSamInActive.Name = "chbCheatSamInActive"
        Me.chbCheatSamInActive.Size = New System.Drawing.Size(122, 17)
        Me.chbCheatSamInActive.TabIndex = 489
        Me.chbCheatSamInActive.Text = "Cheat SAM InActive"
        Me.chbCheatSamInActive.UseVisualStyleBackColor = False
        '
        'pnlMapCallsignRed
        '
        Me.pnlMapCallsignRed.BackgroundImage = CType(resources.GetObject("pnlMapCallsignRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlMapCallsignRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMapCallsignRed.Location = New System.Drawing.Point(501, 45)
        Me.pnlMapCallsignRed.Name = "pnlMapCallsignRed"
        Me.pnlMapCallsignRed.Size = New System.Drawing.Size(16, 16)
        Me.pnlMapCallsignRed.TabIndex = 485
        '
        'lblTrkDistInfo
        '
        Me.lblTrkDistInfo.AutoSize = True
        Me.lblTrkDistInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrkDistInfo.ForeColor = System.Drawing.Color.Black
        Me.lblTrkDistInfo.Location = New System.Drawing.Point(330, 144)
        Me.lblTrkDistInfo.Name = "lblTrkDistInfo"
        Me.lblTrkDistInfo.Size = New System.Drawing.Size(133, 14)
        Me.lblTrkDistInfo.TabIndex = 484
        Me.lblTrkDistInfo.Text = "Min Dist to draw TRK/DIST"
        '
        'chbMission
        '
        Me.chbMission.AutoSize = True
        Me.chbMission.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbMission.Location = New System.Drawing.Point(426, 69)
        Me.chbMission.Name = "chbMission"
        Me.chbMission.Size = New System.Drawing.Size(74, 17)
        Me.chbMission.TabIndex = 478
        Me.chbMission.Text = "Mission.ini"
        Me.chbMission.UseVisualStyleBackColor = True
        '
        'chbCheatSamOnMove
        '
        Me.chbCheatSamOnMove.AutoSize = True
        Me.chbCheatSamOnMove.BackColor = System.Drawing.Color.Transparent
        Me.chbCheatSamOnMove.ForeColor = System.Drawing.Color.Black
        Me.chbCheatSamOnMove.Location = New System.Drawing.Point(359, 472)
        Me.chbCheatSamOnMove.Name = "chbCheatSamOnMove"
        Me.chbCheatSamOnMove.Size = New System.Drawing.Size(127, 17)
        Me.chbCheatSamOnMove.TabIndex = 483
        Me.chbCheatSamOnMove.Text = "Cheat SAM On Move"
        Me.chbCheatSamOnMove.UseVisualStyleBackColor = False
        '
        'chbCheatSamNoSpot
        '
        Me.chbCheatSamNoSpot.AutoSize = True
        Me.chbCheatSamNoSpot.BackColor = System.Drawing.Color.Transparent
        Me.chbCheatSamNoSpot.ForeColor = System.Drawing.Color.Black
        Me.chbCheatSamNoSpot.Location = New System.Drawing.Point(359, 495)
        Me.chbCheatSamNoSpot.Name = "chbCheatSamNoSpot"
        Me.chbCheatSamNoSpot.Size = New System.Drawing.Size(122, 17)
        Me.chbCheatSamNoSpot.TabIndex = 482
        Me.chbCheatSamNoSpot.Text = "Cheat SAM No Spot"
        Me.chbCheatSamNoSpot.UseVisualStyleBackColor = False
        '
        'chbNavOffsets
        '
        Me.chbNavOffsets.AutoSize = True
        Me.chbNavOffsets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbNavOffsets.Location = New System.Drawing.Point(19, 235)
        Me.chbNavOffsets.Name = "chbNavOffsets"
        Me.chbNavOffsets.Size = New System.Drawing.Size(109, 17)
        Me.chbNavOffsets.TabIndex = 481
        Me.chbNavOffsets.Text = "Show NavOffsets"
        Me.chbNavOffsets.UseVisualStyleBackColor = True
        '
        'lblFeet
        '
        Me.lblFeet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFeet.ForeColor = System.Drawing.Color.Black
        Me.lblFeet.Location = New System.Drawing.Point(83, 668)
        Me.lblFeet.Name = "lblFeet"
        Me.lblFeet.Size = New System.Drawing.Size(150, 16)
        Me.lblFeet.TabIndex = 169
        Me.lblFeet.Text = "X:    Y:"
        Me.lblFeet.Visible = False
        '
        'chbNumbers
        '
        Me.chbNumbers.AutoSize = True
        Me.chbNumbers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbNumbers.Location = New System.Drawing.Point(464, 628)
        Me.chbNumbers.Name = "chbNumbers"
        Me.chbNumbers.Size = New System.Drawing.Size(64, 17)
        Me.chbNumbers.TabIndex = 480
        Me.chbNumbers.Text = "Grid Nrs"
        Me.chbNumbers.UseVisualStyleBackColor = True
        '
        'chbFineGrid
        '
        Me.chbFineGrid.AutoSize = True
        Me.chbFineGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbFineGrid.Location = New System.Drawing.Point(464, 606)
        Me.chbFineGrid.Name = "chbFineGrid"
        Me.chbFineGrid.Size = New System.Drawing.Size(68, 17)
        Me.chbFineGrid.TabIndex = 479
        Me.chbFineGrid.Text = "Fine Grid"
        Me.chbFineGrid.UseVisualStyleBackColor = True
        '
        'btnMapBuilding
        '
        Me.btnMapBuilding.ForeColor = System.Drawing.Color.Black
        Me.btnMapBuilding.Location = New System.Drawing.Point(359, 590)
        Me.btnMapBuilding.Name = "btnMapBuilding"
        Me.btnMapBuilding.Size = New System.Drawing.Size(99, 38)
        Me.btnMapBuilding.TabIndex = 150
        Me.btnMapBuilding.Text = "   Switch to  Map Building"
        Me.btnMapBuilding.UseVisualStyleBackColor = True
        '
        'lblMap
        '
        Me.lblMap.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMap.ForeColor = System.Drawing.Color.Black
        Me.lblMap.Location = New System.Drawing.Point(335, 14)
        Me.lblMap.Name = "lblMap"
        Me.lblMap.Size = New System.Drawing.Size(200, 32)
        Me.lblMap.TabIndex = 151
        Me.lblMap.Text = "Viewing DTC file"
        '
        'btnSaveBullseye
        '
        Me.btnSaveBullseye.BackColor = System.Drawing.SystemColors.Control
        Me.btnSaveBullseye.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveBullseye.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveBullseye.ForeColor = System.Drawing.Color.Black
        Me.btnSaveBullseye.Location = New System.Drawing.Point(359, 550)
        Me.btnSaveBullseye.Name = "btnSaveBullseye"
        Me.btnSaveBullseye.Size = New System.Drawing.Size(109, 30)
        Me.btnSaveBullseye.TabIndex = 455
        Me.btnSaveBullseye.Text = "Save Bullseye"
        Me.btnSaveBullseye.UseVisualStyleBackColor = False
        Me.btnSaveBullseye.Visible = False
        '
        'btnZoomIn
        '
        Me.btnZoomIn.ForeColor = System.Drawing.Color.Black
        Me.btnZoomIn.Location = New System.Drawing.Point(20, 642)
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.Size = New System.Drawing.Size(52, 23)
        Me.btnZoomIn.TabIndex = 152
        Me.btnZoomIn.Text = "Zoom +"
        Me.btnZoomIn.UseVisualStyleBackColor = True
        '
        'btnZoomOut
        '
        Me.btnZoomOut.ForeColor = System.Drawing.Color.Black
        Me.btnZoomOut.Location = New System.Drawing.Point(20, 664)
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.Size = New System.Drawing.Size(52, 23)
        Me.btnZoomOut.TabIndex = 153
        Me.btnZoomOut.Text = "Zoom -"
        Me.btnZoomOut.UseVisualStyleBackColor = True
        '
        'chbIata
        '
        Me.chbIata.AutoSize = True
        Me.chbIata.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbIata.Location = New System.Drawing.Point(277, 71)
        Me.chbIata.Name = "chbIata"
        Me.chbIata.Size = New System.Drawing.Size(50, 17)
        Me.chbIata.TabIndex = 476
        Me.chbIata.Text = "IATA"
        Me.chbIata.UseVisualStyleBackColor = True
        '
        'btnSaveDTC
        '
        Me.btnSaveDTC.BackColor = System.Drawing.SystemColors.Control
        Me.btnSaveDTC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDTC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDTC.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDTC.Location = New System.Drawing.Point(246, 463)
        Me.btnSaveDTC.Name = "btnSaveDTC"
        Me.btnSaveDTC.Size = New System.Drawing.Size(96, 30)
        Me.btnSaveDTC.TabIndex = 385
        Me.btnSaveDTC.Text = "Save DTC"
        Me.btnSaveDTC.UseVisualStyleBackColor = False
        '
        'grpLine
        '
        Me.grpLine.BackColor = System.Drawing.Color.Transparent
        Me.grpLine.Controls.Add(Me.btnClearLines)
        Me.grpLine.Controls.Add(Me.lblExplanation)
        Me.grpLine.Controls.Add(Me.btnChangeArea)
        Me.grpLine.Controls.Add(Me.lblLine_3)
        Me.grpLine.Controls.Add(Me.lblLine_2)
        Me.grpLine.Controls.Add(Me.lblLine_4)
        Me.grpLine.Controls.Add(Me.lblLine_1)
        Me.grpLine.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grpLine.ForeColor = System.Drawing.Color.Black
        Me.grpLine.Location = New System.Drawing.Point(12, 497)
        Me.grpLine.Name = "grpLine"
        Me.grpLine.Size = New System.Drawing.Size(309, 139)
        Me.grpLine.TabIndex = 444
        Me.grpLine.TabStop = False
        Me.grpLine.Text = "Lines"
        '
        'btnClearLines
        '
        Me.btnClearLines.BackColor = System.Drawing.SystemColors.Control
        Me.btnClearLines.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearLines.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearLines.ForeColor = System.Drawing.Color.Black
        Me.btnClearLines.Location = New System.Drawing.Point(174, 19)
        Me.btnClearLines.Name = "btnClearLines"
        Me.btnClearLines.Size = New System.Drawing.Size(84, 30)
        Me.btnClearLines.TabIndex = 385
        Me.btnClearLines.Text = "Clear Lines"
        Me.btnClearLines.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.Location = New System.Drawing.Point(171, 62)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(135, 66)
        Me.lblExplanation.TabIndex = 384
        Me.lblExplanation.Text = "A ""Random line"" is not a saved area. It is a line used in the theater like a FLOT" & _
    " line."
        '
        'btnChangeArea
        '
        Me.btnChangeArea.BackColor = System.Drawing.SystemColors.Control
        Me.btnChangeArea.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeArea.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeArea.ForeColor = System.Drawing.Color.Black
        Me.btnChangeArea.Location = New System.Drawing.Point(14, 19)
        Me.btnChangeArea.Name = "btnChangeArea"
        Me.btnChangeArea.Size = New System.Drawing.Size(84, 30)
        Me.btnChangeArea.TabIndex = 383
        Me.btnChangeArea.Text = "Change Area"
        Me.btnChangeArea.UseVisualStyleBackColor = False
        '
        'lblLine_3
        '
        Me.lblLine_3.AutoSize = True
        Me.lblLine_3.Location = New System.Drawing.Point(9, 102)
        Me.lblLine_3.Name = "lblLine_3"
        Me.lblLine_3.Size = New System.Drawing.Size(16, 14)
        Me.lblLine_3.TabIndex = 365
        Me.lblLine_3.Text = "3:"
        '
        'lblLine_2
        '
        Me.lblLine_2.AutoSize = True
        Me.lblLine_2.Location = New System.Drawing.Point(9, 82)
        Me.lblLine_2.Name = "lblLine_2"
        Me.lblLine_2.Size = New System.Drawing.Size(16, 14)
        Me.lblLine_2.TabIndex = 354
        Me.lblLine_2.Text = "2:"
        '
        'lblLine_4
        '
        Me.lblLine_4.AutoSize = True
        Me.lblLine_4.Location = New System.Drawing.Point(9, 122)
        Me.lblLine_4.Name = "lblLine_4"
        Me.lblLine_4.Size = New System.Drawing.Size(16, 14)
        Me.lblLine_4.TabIndex = 343
        Me.lblLine_4.Text = "4:"
        '
        'lblLine_1
        '
        Me.lblLine_1.AutoSize = True
        Me.lblLine_1.Location = New System.Drawing.Point(9, 62)
        Me.lblLine_1.Name = "lblLine_1"
        Me.lblLine_1.Size = New System.Drawing.Size(16, 14)
        Me.lblLine_1.TabIndex = 0
        Me.lblLine_1.Text = "1:"
        '
        'chbIcao
        '
        Me.chbIcao.AutoSize = True
        Me.chbIcao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbIcao.Location = New System.Drawing.Point(220, 71)
        Me.chbIcao.Name = "chbIcao"
        Me.chbIcao.Size = New System.Drawing.Size(51, 17)
        Me.chbIcao.TabIndex = 475
        Me.chbIcao.Text = "ICAO"
        Me.chbIcao.UseVisualStyleBackColor = True
        '
        'btnMeasure
        '
        Me.btnMeasure.BackColor = System.Drawing.SystemColors.Control
        Me.btnMeasure.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMeasure.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeasure.ForeColor = System.Drawing.Color.Black
        Me.btnMeasure.Location = New System.Drawing.Point(19, 463)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.Size = New System.Drawing.Size(100, 30)
        Me.btnMeasure.TabIndex = 446
        Me.btnMeasure.Text = "Measure Off"
        Me.btnMeasure.UseVisualStyleBackColor = False
        '
        'chbWhiteMap
        '
        Me.chbWhiteMap.AutoSize = True
        Me.chbWhiteMap.BackColor = System.Drawing.Color.Transparent
        Me.chbWhiteMap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbWhiteMap.Location = New System.Drawing.Point(19, 14)
        Me.chbWhiteMap.Name = "chbWhiteMap"
        Me.chbWhiteMap.Size = New System.Drawing.Size(96, 17)
        Me.chbWhiteMap.TabIndex = 452
        Me.chbWhiteMap.Text = "Use white map"
        Me.chbWhiteMap.UseVisualStyleBackColor = False
        '
        'chbTankers
        '
        Me.chbTankers.AutoSize = True
        Me.chbTankers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbTankers.Location = New System.Drawing.Point(19, 212)
        Me.chbTankers.Name = "chbTankers"
        Me.chbTankers.Size = New System.Drawing.Size(122, 17)
        Me.chbTankers.TabIndex = 473
        Me.chbTankers.Text = "Show Tanker tracks"
        Me.chbTankers.UseVisualStyleBackColor = True
        '
        'chbBullsEye
        '
        Me.chbBullsEye.AutoSize = True
        Me.chbBullsEye.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbBullsEye.Location = New System.Drawing.Point(19, 37)
        Me.chbBullsEye.Name = "chbBullsEye"
        Me.chbBullsEye.Size = New System.Drawing.Size(95, 17)
        Me.chbBullsEye.TabIndex = 453
        Me.chbBullsEye.Text = "Show Bullseye"
        Me.chbBullsEye.UseVisualStyleBackColor = True
        '
        'numTrkDist
        '
        Me.numTrkDist.Location = New System.Drawing.Point(288, 141)
        Me.numTrkDist.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numTrkDist.Name = "numTrkDist"
        Me.numTrkDist.Size = New System.Drawing.Size(41, 20)
        Me.numTrkDist.TabIndex = 454
        '
        'chbExtraLines
        '
        Me.chbExtraLines.AutoSize = True
        Me.chbExtraLines.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbExtraLines.Location = New System.Drawing.Point(117, 37)
        Me.chbExtraLines.Name = "chbExtraLines"
        Me.chbExtraLines.Size = New System.Drawing.Size(78, 17)
        Me.chbExtraLines.TabIndex = 461
        Me.chbExtraLines.Text = "Extra Lines"
        Me.chbExtraLines.UseVisualStyleBackColor = True
        '
        'chbLine
        '
        Me.chbLine.AutoSize = True
        Me.chbLine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbLine.Location = New System.Drawing.Point(19, 189)
        Me.chbLine.Name = "chbLine"
        Me.chbLine.Size = New System.Drawing.Size(76, 17)
        Me.chbLine.TabIndex = 470
        Me.chbLine.Text = "Show Line"
        Me.chbLine.UseVisualStyleBackColor = True
        '
        'chbGrid
        '
        Me.chbGrid.AutoSize = True
        Me.chbGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbGrid.Location = New System.Drawing.Point(464, 583)
        Me.chbGrid.Name = "chbGrid"
        Me.chbGrid.Size = New System.Drawing.Size(75, 17)
        Me.chbGrid.TabIndex = 462
        Me.chbGrid.Text = "Show Grid"
        Me.chbGrid.UseVisualStyleBackColor = True
        '
        'chbTrkDist
        '
        Me.chbTrkDist.AutoSize = True
        Me.chbTrkDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbTrkDist.Location = New System.Drawing.Point(221, 143)
        Me.chbTrkDist.Name = "chbTrkDist"
        Me.chbTrkDist.Size = New System.Drawing.Size(65, 17)
        Me.chbTrkDist.TabIndex = 469
        Me.chbTrkDist.Text = "Trk/Dist"
        Me.chbTrkDist.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(135, 464)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 30)
        Me.btnSave.TabIndex = 142
        Me.btnSave.Text = "Save Map"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'chbApt
        '
        Me.chbApt.AutoSize = True
        Me.chbApt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbApt.Location = New System.Drawing.Point(19, 60)
        Me.chbApt.Name = "chbApt"
        Me.chbApt.Size = New System.Drawing.Size(91, 17)
        Me.chbApt.TabIndex = 463
        Me.chbApt.Text = "Show Airports"
        Me.chbApt.UseVisualStyleBackColor = True
        '
        'chbPPT_Nr
        '
        Me.chbPPT_Nr.AutoSize = True
        Me.chbPPT_Nr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbPPT_Nr.Location = New System.Drawing.Point(117, 166)
        Me.chbPPT_Nr.Name = "chbPPT_Nr"
        Me.chbPPT_Nr.Size = New System.Drawing.Size(91, 17)
        Me.chbPPT_Nr.TabIndex = 468
        Me.chbPPT_Nr.Text = "Show PPT Nr"
        Me.chbPPT_Nr.UseVisualStyleBackColor = True
        '
        'chbAptName
        '
        Me.chbAptName.AutoSize = True
        Me.chbAptName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbAptName.Location = New System.Drawing.Point(117, 71)
        Me.chbAptName.Name = "chbAptName"
        Me.chbAptName.Size = New System.Drawing.Size(93, 17)
        Me.chbAptName.TabIndex = 464
        Me.chbAptName.Text = "Names / Data"
        Me.chbAptName.UseVisualStyleBackColor = True
        '
        'chbPPT
        '
        Me.chbPPT.AutoSize = True
        Me.chbPPT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbPPT.Location = New System.Drawing.Point(19, 166)
        Me.chbPPT.Name = "chbPPT"
        Me.chbPPT.Size = New System.Drawing.Size(77, 17)
        Me.chbPPT.TabIndex = 467
        Me.chbPPT.Text = "Show PPT"
        Me.chbPPT.UseVisualStyleBackColor = True
        '
        'chbSTPT
        '
        Me.chbSTPT.AutoSize = True
        Me.chbSTPT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbSTPT.Location = New System.Drawing.Point(19, 143)
        Me.chbSTPT.Name = "chbSTPT"
        Me.chbSTPT.Size = New System.Drawing.Size(84, 17)
        Me.chbSTPT.TabIndex = 465
        Me.chbSTPT.Text = "Show STPT"
        Me.chbSTPT.UseVisualStyleBackColor = True
        '
        'chbSTPT_Nr
        '
        Me.chbSTPT_Nr.AutoSize = True
        Me.chbSTPT_Nr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbSTPT_Nr.Location = New System.Drawing.Point(117, 143)
        Me.chbSTPT_Nr.Name = "chbSTPT_Nr"
        Me.chbSTPT_Nr.Size = New System.Drawing.Size(98, 17)
        Me.chbSTPT_Nr.TabIndex = 466
        Me.chbSTPT_Nr.Text = "Show STPT Nr"
        Me.chbSTPT_Nr.UseVisualStyleBackColor = True
        '
        'grpSAM
        '
        Me.grpSAM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpSAM.Controls.Add(Me.lblCircleFill)
        Me.grpSAM.Controls.Add(Me.lblFillPerc)
        Me.grpSAM.Controls.Add(Me.trbFill)
        Me.grpSAM.Controls.Add(Me.btnSelectAll)
        Me.grpSAM.Controls.Add(Me.chbShowSearchOwnside)
        Me.grpSAM.Controls.Add(Me.chbSearch)
        Me.grpSAM.Controls.Add(Me.chbSearchLarge)
        Me.grpSAM.Controls.Add(Me.pnlJstarRed)
        Me.grpSAM.Controls.Add(Me.chbSkyGuard)
        Me.grpSAM.Controls.Add(Me.chbChapparal)
        Me.grpSAM.Controls.Add(Me.chb2S6)
        Me.grpSAM.Controls.Add(Me.chbSA8)
        Me.grpSAM.Controls.Add(Me.chbJstars)
        Me.grpSAM.Controls.Add(Me.chbSA13)
        Me.grpSAM.Controls.Add(Me.grpLegend)
        Me.grpSAM.Controls.Add(Me.pnlJstarGreen)
        Me.grpSAM.Controls.Add(Me.lblJstarActivective)
        Me.grpSAM.Controls.Add(Me.chbHawk)
        Me.grpSAM.Controls.Add(Me.chbShowSamOwnside)
        Me.grpSAM.Controls.Add(Me.chbPatriot)
        Me.grpSAM.Controls.Add(Me.chbShowSamNoRadar)
        Me.grpSAM.Controls.Add(Me.chbNike)
        Me.grpSAM.Controls.Add(Me.chbSA11)
        Me.grpSAM.Controls.Add(Me.chbSA15)
        Me.grpSAM.Controls.Add(Me.chbSA2)
        Me.grpSAM.Controls.Add(Me.chbSA17)
        Me.grpSAM.Controls.Add(Me.chbSA3)
        Me.grpSAM.Controls.Add(Me.chbSA10)
        Me.grpSAM.Controls.Add(Me.chbSA4)
        Me.grpSAM.Controls.Add(Me.chbSA6)
        Me.grpSAM.Controls.Add(Me.chbSA5)
        Me.grpSAM.Controls.Add(Me.btnAutoPPT)
        Me.grpSAM.Controls.Add(Me.btnClearPPT)
        Me.grpSAM.ForeColor = System.Drawing.Color.Black
        Me.grpSAM.Location = New System.Drawing.Point(10, 279)
        Me.grpSAM.Name = "grpSAM"
        Me.grpSAM.Size = New System.Drawing.Size(528, 178)
        Me.grpSAM.TabIndex = 471
        Me.grpSAM.TabStop = False
        Me.grpSAM.Text = "SAMs"
        '
        'lblCircleFill
        '
        Me.lblCircleFill.AutoSize = True
        Me.lblCircleFill.Location = New System.Drawing.Point(121, 149)
        Me.lblCircleFill.Name = "lblCircleFill"
        Me.lblCircleFill.Size = New System.Drawing.Size(48, 13)
        Me.lblCircleFill.TabIndex = 499
        Me.lblCircleFill.Text = "Circle Fill"
        '
        'lblFillPerc
        '
        Me.lblFillPerc.AutoSize = True
        Me.lblFillPerc.Location = New System.Drawing.Point(354, 150)
        Me.lblFillPerc.Name = "lblFillPerc"
        Me.lblFillPerc.Size = New System.Drawing.Size(27, 13)
        Me.lblFillPerc.TabIndex = 498
        Me.lblFillPerc.Text = "50%"
        '
        'trbFill
        '
        Me.trbFill.AutoSize = False
        Me.trbFill.Location = New System.Drawing.Point(165, 145)
        Me.trbFill.Maximum = 100
        Me.trbFill.Name = "trbFill"
        Me.trbFill.Size = New System.Drawing.Size(193, 25)
        Me.trbFill.TabIndex = 497
        Me.trbFill.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbFill.Value = 50
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.ForeColor = System.Drawing.Color.Black
        Me.btnSelectAll.Location = New System.Drawing.Point(9, 141)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(91, 26)
        Me.btnSelectAll.TabIndex = 495
        Me.btnSelectAll.Text = "Select all"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'chbShowSearchOwnside
        '
        Me.chbShowSearchOwnside.AutoSize = True
        Me.chbShowSearchOwnside.BackColor = System.Drawing.Color.Transparent
        Me.chbShowSearchOwnside.ForeColor = System.Drawing.Color.Black
        Me.chbShowSearchOwnside.Location = New System.Drawing.Point(234, 49)
        Me.chbShowSearchOwnside.Name = "chbShowSearchOwnside"
        Me.chbShowSearchOwnside.Size = New System.Drawing.Size(135, 17)
        Me.chbShowSearchOwnside.TabIndex = 494
        Me.chbShowSearchOwnside.Text = "Show Search own side"
        Me.chbShowSearchOwnside.UseVisualStyleBackColor = False
        '
        'chbSearch
        '
        Me.chbSearch.AutoSize = True
        Me.chbSearch.BackColor = System.Drawing.Color.Transparent
        Me.chbSearch.ForeColor = System.Drawing.Color.Black
        Me.chbSearch.Location = New System.Drawing.Point(148, 120)
        Me.chbSearch.Name = "chbSearch"
        Me.chbSearch.Size = New System.Drawing.Size(60, 17)
        Me.chbSearch.TabIndex = 493
        Me.chbSearch.Text = "Search"
        Me.chbSearch.UseVisualStyleBackColor = False
        '
        'chbSearchLarge
        '
        Me.chbSearchLarge.AutoSize = True
        Me.chbSearchLarge.BackColor = System.Drawing.Color.Transparent
        Me.chbSearchLarge.ForeColor = System.Drawing.Color.Black
        Me.chbSearchLarge.Location = New System.Drawing.Point(210, 120)
        Me.chbSearchLarge.Name = "chbSearchLarge"
        Me.chbSearchLarge.Size = New System.Drawing.Size(63, 17)
        Me.chbSearchLarge.TabIndex = 493
        Me.chbSearchLarge.Text = "S Large"
        Me.chbSearchLarge.UseVisualStyleBackColor = False
        Me.chbSearchLarge.Visible = False
        '
        'pnlJstarRed
        '
        Me.pnlJstarRed.BackgroundImage = CType(resources.GetObject("pnlJstarRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlJstarRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlJstarRed.Location = New System.Drawing.Point(10, 17)
        Me.pnlJstarRed.Name = "pnlJstarRed"
        Me.pnlJstarRed.Size = New System.Drawing.Size(16, 16)
        Me.pnlJstarRed.TabIndex = 474
        '
        'chbSkyGuard
        '
        Me.chbSkyGuard.AutoSize = True
        Me.chbSkyGuard.BackColor = System.Drawing.Color.Transparent
        Me.chbSkyGuard.ForeColor = System.Drawing.Color.Black
        Me.chbSkyGuard.Location = New System.Drawing.Point(148, 56)
        Me.chbSkyGuard.Name = "chbSkyGuard"
        Me.chbSkyGuard.Size = New System.Drawing.Size(73, 17)
        Me.chbSkyGuard.TabIndex = 492
        Me.chbSkyGuard.Text = "SkyGuard"
        Me.chbSkyGuard.UseVisualStyleBackColor = False
        '
        'chbChapparal
        '
        Me.chbChapparal.AutoSize = True
        Me.chbChapparal.BackColor = System.Drawing.Color.Transparent
        Me.chbChapparal.ForeColor = System.Drawing.Color.Black
        Me.chbChapparal.Location = New System.Drawing.Point(148, 40)
        Me.chbChapparal.Name = "chbChapparal"
        Me.chbChapparal.Size = New System.Drawing.Size(74, 17)
        Me.chbChapparal.TabIndex = 491
        Me.chbChapparal.Text = "Chapparal"
        Me.chbChapparal.UseVisualStyleBackColor = False
        Me.chbChapparal.Visible = False
        '
        'chb2S6
        '
        Me.chb2S6.AutoSize = True
        Me.chb2S6.BackColor = System.Drawing.Color.Transparent
        Me.chb2S6.ForeColor = System.Drawing.Color.Black
        Me.chb2S6.Location = New System.Drawing.Point(65, 120)
        Me.chb2S6.Name = "chb2S6"
        Me.chb2S6.Size = New System.Drawing.Size(83, 17)
        Me.chb2S6.TabIndex = 490
        Me.chb2S6.Text = "SA-19 (2S6)"
        Me.chb2S6.UseVisualStyleBackColor = False
        '
        'chbSA8
        '
        Me.chbSA8.AutoSize = True
        Me.chbSA8.BackColor = System.Drawing.Color.Transparent
        Me.chbSA8.ForeColor = System.Drawing.Color.Black
        Me.chbSA8.Location = New System.Drawing.Point(10, 120)
        Me.chbSA8.Name = "chbSA8"
        Me.chbSA8.Size = New System.Drawing.Size(49, 17)
        Me.chbSA8.TabIndex = 489
        Me.chbSA8.Text = "SA-8"
        Me.chbSA8.UseVisualStyleBackColor = False
        '
        'chbJstars
        '
        Me.chbJstars.AutoSize = True
        Me.chbJstars.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chbJstars.Location = New System.Drawing.Point(105, 18)
        Me.chbJstars.Name = "chbJstars"
        Me.chbJstars.Size = New System.Drawing.Size(114, 17)
        Me.chbJstars.TabIndex = 484
        Me.chbJstars.Text = "Show JSTAR area"
        Me.chbJstars.UseVisualStyleBackColor = True
        '
        'chbSA13
        '
        Me.chbSA13.AutoSize = True
        Me.chbSA13.BackColor = System.Drawing.Color.Transparent
        Me.chbSA13.ForeColor = System.Drawing.Color.Black
        Me.chbSA13.Location = New System.Drawing.Point(65, 72)
        Me.chbSA13.Name = "chbSA13"
        Me.chbSA13.Size = New System.Drawing.Size(55, 17)
        Me.chbSA13.TabIndex = 474
        Me.chbSA13.Text = "SA-13"
        Me.chbSA13.UseVisualStyleBackColor = False
        '
        'grpLegend
        '
        Me.grpLegend.Controls.Add(Me.lblColorSearch)
        Me.grpLegend.Controls.Add(Me.lblColorJstar)
        Me.grpLegend.Controls.Add(Me.lblColorDtc)
        Me.grpLegend.Controls.Add(Me.lblColorOwnSide)
        Me.grpLegend.Controls.Add(Me.lblColorNoRad)
        Me.grpLegend.Controls.Add(Me.lblColorThread)
        Me.grpLegend.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLegend.ForeColor = System.Drawing.Color.Black
        Me.grpLegend.Location = New System.Drawing.Point(388, 13)
        Me.grpLegend.Name = "grpLegend"
        Me.grpLegend.Size = New System.Drawing.Size(104, 149)
        Me.grpLegend.TabIndex = 488
        Me.grpLegend.TabStop = False
        Me.grpLegend.Text = "Colors"
        '
        'lblColorSearch
        '
        Me.lblColorSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColorSearch.ForeColor = System.Drawing.Color.White
        Me.lblColorSearch.Location = New System.Drawing.Point(15, 20)
        Me.lblColorSearch.Name = "lblColorSearch"
        Me.lblColorSearch.Size = New System.Drawing.Size(82, 14)
        Me.lblColorSearch.TabIndex = 491
        Me.lblColorSearch.Text = "Search Radar"
        '
        'lblColorJstar
        '
        Me.lblColorJstar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColorJstar.Location = New System.Drawing.Point(14, 113)
        Me.lblColorJstar.Name = "lblColorJstar"
        Me.lblColorJstar.Size = New System.Drawing.Size(82, 14)
        Me.lblColorJstar.TabIndex = 490
        Me.lblColorJstar.Text = "JSTAR"
        '
        'lblColorDtc
        '
        Me.lblColorDtc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColorDtc.Location = New System.Drawing.Point(15, 57)
        Me.lblColorDtc.Name = "lblColorDtc"
        Me.lblColorDtc.Size = New System.Drawing.Size(82, 14)
        Me.lblColorDtc.TabIndex = 489
        Me.lblColorDtc.Text = "PPT in DTC"
        '
        'lblColorOwnSide
        '
        Me.lblColorOwnSide.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColorOwnSide.ForeColor = System.Drawing.Color.White
        Me.lblColorOwnSide.Location = New System.Drawing.Point(14, 94)
        Me.lblColorOwnSide.Name = "lblColorOwnSide"
        Me.lblColorOwnSide.Size = New System.Drawing.Size(82, 14)
        Me.lblColorOwnSide.TabIndex = 488
        Me.lblColorOwnSide.Text = "Own Side SAM"
        '
        'lblColorNoRad
        '
        Me.lblColorNoRad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColorNoRad.ForeColor = System.Drawing.Color.White
        Me.lblColorNoRad.Location = New System.Drawing.Point(15, 76)
        Me.lblColorNoRad.Name = "lblColorNoRad"
        Me.lblColorNoRad.Size = New System.Drawing.Size(82, 14)
        Me.lblColorNoRad.TabIndex = 486
        Me.lblColorNoRad.Text = "No Radar"
        '
        'lblColorThread
        '
        Me.lblColorThread.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColorThread.Location = New System.Drawing.Point(15, 38)
        Me.lblColorThread.Name = "lblColorThread"
        Me.lblColorThread.Size = New System.Drawing.Size(82, 14)
        Me.lblColorThread.TabIndex = 487
        Me.lblColorThread.Text = "Threat"
        '
        'pnlJstarGreen
        '
        Me.pnlJstarGreen.BackgroundImage = CType(resources.GetObject("pnlJstarGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlJstarGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlJstarGreen.Location = New System.Drawing.Point(10, 17)
        Me.pnlJstarGreen.Name = "pnlJstarGreen"
        Me.pnlJstarGreen.Size = New System.Drawing.Size(16, 16)
        Me.pnlJstarGreen.TabIndex = 473
        '
        'lblJstarActivective
        '
        Me.lblJstarActivective.AutoSize = True
        Me.lblJstarActivective.Location = New System.Drawing.Point(28, 19)
        Me.lblJstarActivective.Name = "lblJstarActivective"
        Me.lblJstarActivective.Size = New System.Drawing.Size(73, 13)
        Me.lblJstarActivective.TabIndex = 472
        Me.lblJstarActivective.Text = "JSTAR active"
        '
        'chbHawk
        '
        Me.chbHawk.AutoSize = True
        Me.chbHawk.BackColor = System.Drawing.Color.Transparent
        Me.chbHawk.ForeColor = System.Drawing.Color.Black
        Me.chbHawk.Location = New System.Drawing.Point(148, 88)
        Me.chbHawk.Name = "chbHawk"
        Me.chbHawk.Size = New System.Drawing.Size(54, 17)
        Me.chbHawk.TabIndex = 467
        Me.chbHawk.Text = "Hawk"
        Me.chbHawk.UseVisualStyleBackColor = False
        '
        'chbShowSamOwnside
        '
        Me.chbShowSamOwnside.AutoSize = True
        Me.chbShowSamOwnside.BackColor = System.Drawing.Color.Transparent
        Me.chbShowSamOwnside.ForeColor = System.Drawing.Color.Black
        Me.chbShowSamOwnside.Location = New System.Drawing.Point(234, 33)
        Me.chbShowSamOwnside.Name = "chbShowSamOwnside"
        Me.chbShowSamOwnside.Size = New System.Drawing.Size(124, 17)
        Me.chbShowSamOwnside.TabIndex = 485
        Me.chbShowSamOwnside.Text = "Show SAM own side"
        Me.chbShowSamOwnside.UseVisualStyleBackColor = False
        '
        'chbPatriot
        '
        Me.chbPatriot.AutoSize = True
        Me.chbPatriot.BackColor = System.Drawing.Color.Transparent
        Me.chbPatriot.ForeColor = System.Drawing.Color.Black
        Me.chbPatriot.Location = New System.Drawing.Point(148, 104)
        Me.chbPatriot.Name = "chbPatriot"
        Me.chbPatriot.Size = New System.Drawing.Size(56, 17)
        Me.chbPatriot.TabIndex = 471
        Me.chbPatriot.Text = "Patriot"
        Me.chbPatriot.UseVisualStyleBackColor = False
        '
        'chbShowSamNoRadar
        '
        Me.chbShowSamNoRadar.AutoSize = True
        Me.chbShowSamNoRadar.BackColor = System.Drawing.Color.Transparent
        Me.chbShowSamNoRadar.ForeColor = System.Drawing.Color.Black
        Me.chbShowSamNoRadar.Location = New System.Drawing.Point(234, 17)
        Me.chbShowSamNoRadar.Name = "chbShowSamNoRadar"
        Me.chbShowSamNoRadar.Size = New System.Drawing.Size(128, 17)
        Me.chbShowSamNoRadar.TabIndex = 484
        Me.chbShowSamNoRadar.Text = "Show SAM No Radar"
        Me.chbShowSamNoRadar.UseVisualStyleBackColor = False
        '
        'chbNike
        '
        Me.chbNike.AutoSize = True
        Me.chbNike.BackColor = System.Drawing.Color.Transparent
        Me.chbNike.ForeColor = System.Drawing.Color.Black
        Me.chbNike.Location = New System.Drawing.Point(148, 72)
        Me.chbNike.Name = "chbNike"
        Me.chbNike.Size = New System.Drawing.Size(48, 17)
        Me.chbNike.TabIndex = 466
        Me.chbNike.Text = "Nike"
        Me.chbNike.UseVisualStyleBackColor = False
        '
        'chbSA11
        '
        Me.chbSA11.AutoSize = True
        Me.chbSA11.BackColor = System.Drawing.Color.Transparent
        Me.chbSA11.ForeColor = System.Drawing.Color.Black
        Me.chbSA11.Location = New System.Drawing.Point(65, 56)
        Me.chbSA11.Name = "chbSA11"
        Me.chbSA11.Size = New System.Drawing.Size(55, 17)
        Me.chbSA11.TabIndex = 469
        Me.chbSA11.Text = "SA-11"
        Me.chbSA11.UseVisualStyleBackColor = False
        '
        'chbSA15
        '
        Me.chbSA15.AutoSize = True
        Me.chbSA15.BackColor = System.Drawing.Color.Transparent
        Me.chbSA15.ForeColor = System.Drawing.Color.Black
        Me.chbSA15.Location = New System.Drawing.Point(65, 88)
        Me.chbSA15.Name = "chbSA15"
        Me.chbSA15.Size = New System.Drawing.Size(55, 17)
        Me.chbSA15.TabIndex = 468
        Me.chbSA15.Text = "SA-15"
        Me.chbSA15.UseVisualStyleBackColor = False
        '
        'chbSA2
        '
        Me.chbSA2.AutoSize = True
        Me.chbSA2.BackColor = System.Drawing.Color.Transparent
        Me.chbSA2.ForeColor = System.Drawing.Color.Black
        Me.chbSA2.Location = New System.Drawing.Point(10, 40)
        Me.chbSA2.Name = "chbSA2"
        Me.chbSA2.Size = New System.Drawing.Size(49, 17)
        Me.chbSA2.TabIndex = 464
        Me.chbSA2.Text = "SA-2"
        Me.chbSA2.UseVisualStyleBackColor = False
        '
        'chbSA17
        '
        Me.chbSA17.AutoSize = True
        Me.chbSA17.BackColor = System.Drawing.Color.Transparent
        Me.chbSA17.ForeColor = System.Drawing.Color.Black
        Me.chbSA17.Location = New System.Drawing.Point(65, 104)
        Me.chbSA17.Name = "chbSA17"
        Me.chbSA17.Size = New System.Drawing.Size(55, 17)
        Me.chbSA17.TabIndex = 467
        Me.chbSA17.Text = "SA-17"
        Me.chbSA17.UseVisualStyleBackColor = False
        '
        'chbSA3
        '
        Me.chbSA3.AutoSize = True
        Me.chbSA3.BackColor = System.Drawing.Color.Transparent
        Me.chbSA3.ForeColor = System.Drawing.Color.Black
        Me.chbSA3.Location = New System.Drawing.Point(10, 56)
        Me.chbSA3.Name = "chbSA3"
        Me.chbSA3.Size = New System.Drawing.Size(49, 17)
        Me.chbSA3.TabIndex = 463
        Me.chbSA3.Text = "SA-3"
        Me.chbSA3.UseVisualStyleBackColor = False
        '
        'chbSA10
        '
        Me.chbSA10.AutoSize = True
        Me.chbSA10.BackColor = System.Drawing.Color.Transparent
        Me.chbSA10.ForeColor = System.Drawing.Color.Black
        Me.chbSA10.Location = New System.Drawing.Point(65, 40)
        Me.chbSA10.Name = "chbSA10"
        Me.chbSA10.Size = New System.Drawing.Size(55, 17)
        Me.chbSA10.TabIndex = 466
        Me.chbSA10.Text = "SA-10"
        Me.chbSA10.UseVisualStyleBackColor = False
        '
        'chbSA4
        '
        Me.chbSA4.AutoSize = True
        Me.chbSA4.BackColor = System.Drawing.Color.Transparent
        Me.chbSA4.ForeColor = System.Drawing.Color.Black
        Me.chbSA4.Location = New System.Drawing.Point(10, 72)
        Me.chbSA4.Name = "chbSA4"
        Me.chbSA4.Size = New System.Drawing.Size(49, 17)
        Me.chbSA4.TabIndex = 462
        Me.chbSA4.Text = "SA-4"
        Me.chbSA4.UseVisualStyleBackColor = False
        '
        'chbSA6
        '
        Me.chbSA6.AutoSize = True
        Me.chbSA6.BackColor = System.Drawing.Color.Transparent
        Me.chbSA6.ForeColor = System.Drawing.Color.Black
        Me.chbSA6.Location = New System.Drawing.Point(10, 104)
        Me.chbSA6.Name = "chbSA6"
        Me.chbSA6.Size = New System.Drawing.Size(49, 17)
        Me.chbSA6.TabIndex = 465
        Me.chbSA6.Text = "SA-6"
        Me.chbSA6.UseVisualStyleBackColor = False
        '
        'chbSA5
        '
        Me.chbSA5.AutoSize = True
        Me.chbSA5.BackColor = System.Drawing.Color.Transparent
        Me.chbSA5.ForeColor = System.Drawing.Color.Black
        Me.chbSA5.Location = New System.Drawing.Point(10, 88)
        Me.chbSA5.Name = "chbSA5"
        Me.chbSA5.Size = New System.Drawing.Size(49, 17)
        Me.chbSA5.TabIndex = 461
        Me.chbSA5.Text = "SA-5"
        Me.chbSA5.UseVisualStyleBackColor = False
        '
        'btnAutoPPT
        '
        Me.btnAutoPPT.BackColor = System.Drawing.SystemColors.Control
        Me.btnAutoPPT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAutoPPT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoPPT.ForeColor = System.Drawing.Color.Black
        Me.btnAutoPPT.Location = New System.Drawing.Point(233, 71)
        Me.btnAutoPPT.Name = "btnAutoPPT"
        Me.btnAutoPPT.Size = New System.Drawing.Size(96, 30)
        Me.btnAutoPPT.TabIndex = 472
        Me.btnAutoPPT.Text = " Auto PPT"
        Me.btnAutoPPT.UseVisualStyleBackColor = False
        '
        'btnClearPPT
        '
        Me.btnClearPPT.BackColor = System.Drawing.SystemColors.Control
        Me.btnClearPPT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearPPT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearPPT.ForeColor = System.Drawing.Color.Black
        Me.btnClearPPT.Location = New System.Drawing.Point(233, 107)
        Me.btnClearPPT.Name = "btnClearPPT"
        Me.btnClearPPT.Size = New System.Drawing.Size(96, 30)
        Me.btnClearPPT.TabIndex = 474
        Me.btnClearPPT.Text = "Clear PPT"
        Me.btnClearPPT.UseVisualStyleBackColor = False
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Khaki
        Me.lblInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.Black
        Me.lblInfo.Location = New System.Drawing.Point(288, 37)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(28, 16)
        Me.lblInfo.TabIndex = 479
        Me.lblInfo.Text = "Info"
        Me.lblInfo.Visible = False
        '
        'lblTrackDist
        '
        Me.lblTrackDist.AutoSize = True
        Me.lblTrackDist.ForeColor = System.Drawing.Color.Black
        Me.lblTrackDist.Location = New System.Drawing.Point(581, 30)
        Me.lblTrackDist.Name = "lblTrackDist"
        Me.lblTrackDist.Size = New System.Drawing.Size(59, 13)
        Me.lblTrackDist.TabIndex = 451
        Me.lblTrackDist.Text = "Track: 360"
        Me.lblTrackDist.Visible = False
        '
        'lblCoords2
        '
        Me.lblCoords2.AutoSize = True
        Me.lblCoords2.BackColor = System.Drawing.Color.Transparent
        Me.lblCoords2.ForeColor = System.Drawing.Color.Black
        Me.lblCoords2.Location = New System.Drawing.Point(217, 58)
        Me.lblCoords2.Name = "lblCoords2"
        Me.lblCoords2.Size = New System.Drawing.Size(18, 13)
        Me.lblCoords2.TabIndex = 450
        Me.lblCoords2.Text = "N:"
        Me.lblCoords2.Visible = False
        '
        'lblCoords1
        '
        Me.lblCoords1.AutoSize = True
        Me.lblCoords1.BackColor = System.Drawing.Color.Transparent
        Me.lblCoords1.ForeColor = System.Drawing.Color.Black
        Me.lblCoords1.Location = New System.Drawing.Point(217, 38)
        Me.lblCoords1.Name = "lblCoords1"
        Me.lblCoords1.Size = New System.Drawing.Size(18, 13)
        Me.lblCoords1.TabIndex = 449
        Me.lblCoords1.Text = "N:"
        Me.lblCoords1.Visible = False
        '
        'lblPoint2
        '
        Me.lblPoint2.BackColor = System.Drawing.Color.Transparent
        Me.lblPoint2.ForeColor = System.Drawing.Color.Black
        Me.lblPoint2.Location = New System.Drawing.Point(197, 57)
        Me.lblPoint2.Name = "lblPoint2"
        Me.lblPoint2.Size = New System.Drawing.Size(14, 14)
        Me.lblPoint2.TabIndex = 448
        Me.lblPoint2.Text = "X"
        Me.lblPoint2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPoint2.Visible = False
        '
        'lblPoint1
        '
        Me.lblPoint1.BackColor = System.Drawing.Color.Transparent
        Me.lblPoint1.ForeColor = System.Drawing.Color.Black
        Me.lblPoint1.Location = New System.Drawing.Point(197, 37)
        Me.lblPoint1.Name = "lblPoint1"
        Me.lblPoint1.Size = New System.Drawing.Size(14, 14)
        Me.lblPoint1.TabIndex = 447
        Me.lblPoint1.Text = "X"
        Me.lblPoint1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPoint1.Visible = False
        '
        'lsbSelect
        '
        Me.lsbSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lsbSelect.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbSelect.ForeColor = System.Drawing.Color.White
        Me.lsbSelect.FormattingEnabled = True
        Me.lsbSelect.ItemHeight = 18
        Me.lsbSelect.Items.AddRange(New Object() {"PPT", "Line 1", "Line 2", "Line 3", "Line 4", "Set Bullseye"})
        Me.lsbSelect.Location = New System.Drawing.Point(56, 31)
        Me.lsbSelect.Name = "lsbSelect"
        Me.lsbSelect.Size = New System.Drawing.Size(94, 94)
        Me.lsbSelect.TabIndex = 171
        Me.lsbSelect.Visible = False
        '
        'lblZoom
        '
        Me.lblZoom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZoom.ForeColor = System.Drawing.Color.Black
        Me.lblZoom.Location = New System.Drawing.Point(559, 597)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.Size = New System.Drawing.Size(87, 16)
        Me.lblZoom.TabIndex = 166
        Me.lblZoom.Text = "Zoom:"
        Me.lblZoom.Visible = False
        '
        'lblMapZoom
        '
        Me.lblMapZoom.AutoSize = True
        Me.lblMapZoom.ForeColor = System.Drawing.Color.Black
        Me.lblMapZoom.Location = New System.Drawing.Point(498, 597)
        Me.lblMapZoom.Name = "lblMapZoom"
        Me.lblMapZoom.Size = New System.Drawing.Size(58, 13)
        Me.lblMapZoom.TabIndex = 165
        Me.lblMapZoom.Text = "MapZoom:"
        Me.lblMapZoom.Visible = False
        '
        'lblMouse
        '
        Me.lblMouse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMouse.ForeColor = System.Drawing.Color.Black
        Me.lblMouse.Location = New System.Drawing.Point(559, 639)
        Me.lblMouse.Name = "lblMouse"
        Me.lblMouse.Size = New System.Drawing.Size(87, 16)
        Me.lblMouse.TabIndex = 164
        Me.lblMouse.Text = "X:    Y:"
        Me.lblMouse.Visible = False
        '
        'lblMousePos
        '
        Me.lblMousePos.AutoSize = True
        Me.lblMousePos.ForeColor = System.Drawing.Color.Black
        Me.lblMousePos.Location = New System.Drawing.Point(498, 640)
        Me.lblMousePos.Name = "lblMousePos"
        Me.lblMousePos.Size = New System.Drawing.Size(60, 13)
        Me.lblMousePos.TabIndex = 163
        Me.lblMousePos.Text = "MousePos:"
        Me.lblMousePos.Visible = False
        '
        'lblOrig
        '
        Me.lblOrig.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOrig.ForeColor = System.Drawing.Color.Black
        Me.lblOrig.Location = New System.Drawing.Point(559, 618)
        Me.lblOrig.Name = "lblOrig"
        Me.lblOrig.Size = New System.Drawing.Size(87, 16)
        Me.lblOrig.TabIndex = 162
        Me.lblOrig.Text = "X:    Y:"
        Me.lblOrig.Visible = False
        '
        'lblOrigPos
        '
        Me.lblOrigPos.AutoSize = True
        Me.lblOrigPos.ForeColor = System.Drawing.Color.Black
        Me.lblOrigPos.Location = New System.Drawing.Point(498, 618)
        Me.lblOrigPos.Name = "lblOrigPos"
        Me.lblOrigPos.Size = New System.Drawing.Size(47, 13)
        Me.lblOrigPos.TabIndex = 161
        Me.lblOrigPos.Text = "OrigPos:"
        Me.lblOrigPos.Visible = False
        '
        'cntMap
        '
        Me.cntMap.Image = Nothing
        Me.cntMap.initialimage = Nothing
        Me.cntMap.Location = New System.Drawing.Point(6, 13)
        Me.cntMap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cntMap.Name = "cntMap"
        Me.cntMap.Origin = New System.Drawing.Point(0, 0)
        Me.cntMap.PanButton = System.Windows.Forms.MouseButtons.Left
        Me.cntMap.PanMode = True
        Me.cntMap.ScrollbarsVisible = False
        Me.cntMap.Size = New System.Drawing.Size(690, 690)
        Me.cntMap.StretchImageToFit = False
        Me.cntMap.TabIndex = 482
        Me.cntMap.ZoomFactor = 0.3369140625R
        Me.cntMap.ZoomOnMouseWheel = True
        '
        'cntDataCard
        '
        Me.cntDataCard.BackColor = System.Drawing.Color.Transparent
        Me.cntDataCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntDataCard.Location = New System.Drawing.Point(0, 26)
        Me.cntDataCard.Name = "cntDataCard"
        Me.cntDataCard.Size = New System.Drawing.Size(1270, 718)
        Me.cntDataCard.TabIndex = 33
        '
        'cntDTC
        '
        Me.cntDTC.BackColor = System.Drawing.Color.Transparent
        Me.cntDTC.Location = New System.Drawing.Point(0, 26)
        Me.cntDTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cntDTC.Name = "cntDTC"
        Me.cntDTC.Size = New System.Drawing.Size(1270, 718)
        Me.cntDTC.TabIndex = 33
        '
        'cntHADB
        '
        Me.cntHADB.BackColor = System.Drawing.Color.Transparent
        Me.cntHADB.Location = New System.Drawing.Point(0, 26)
        Me.cntHADB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cntHADB.Name = "cntHADB"
        Me.cntHADB.Size = New System.Drawing.Size(1270, 718)
        Me.cntHADB.TabIndex = 33
        '
        'cntMunition
        '
        Me.cntMunition.BackColor = System.Drawing.Color.Transparent
        Me.cntMunition.Location = New System.Drawing.Point(0, 26)
        Me.cntMunition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cntMunition.Name = "cntMunition"
        Me.cntMunition.Size = New System.Drawing.Size(1270, 718)
        Me.cntMunition.TabIndex = 33
        '
        'cntPerformance
        '
        Me.cntPerformance.BackColor = System.Drawing.Color.Transparent
        Me.cntPerformance.Location = New System.Drawing.Point(0, 26)
        Me.cntPerformance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cntPerformance.Name = "cntPerformance"
        Me.cntPerformance.Size = New System.Drawing.Size(1270, 718)
        Me.cntPerformance.TabIndex = 33
        '
        'cntPopUp
        '
        Me.cntPopUp.BackColor = System.Drawing.Color.Transparent
        Me.cntPopUp.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cntPopUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntPopUp.Location = New System.Drawing.Point(0, 26)
        Me.cntPopUp.Name = "cntPopUp"
        Me.cntPopUp.Size = New System.Drawing.Size(1270, 718)
        Me.cntPopUp.TabIndex = 33
        '
        'cntThreats
        '
        Me.cntThreats.BackColor = System.Drawing.Color.Transparent
        Me.cntThreats.Location = New System.Drawing.Point(0, 26)
        Me.cntThreats.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cntThreats.Name = "cntThreats"
        Me.cntThreats.Size = New System.Drawing.Size(1270, 718)
        Me.cntThreats.TabIndex = 33
        '
        'cntTOSS
        '
        Me.cntTOSS.BackColor = System.Drawing.Color.Transparent
        Me.cntTOSS.Location = New System.Drawing.Point(0, 26)
        Me.cntTOSS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cntTOSS.Name = "cntTOSS"
        Me.cntTOSS.Size = New System.Drawing.Size(1270, 718)
        Me.cntTOSS.TabIndex = 33
        '
        'trayicon
        '
        Me.trayicon.Icon = CType(resources.GetObject("trayicon.Icon"), System.Drawing.Icon)
        Me.trayicon.Text = "WDP"
        Me.trayicon.Visible = True
        '
        'fclsMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1284, 745)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.cntDataCard)
        Me.Controls.Add(Me.cntDTC)
        Me.Controls.Add(Me.cntHADB)
        Me.Controls.Add(Me.cntMunition)
        Me.Controls.Add(Me.cntPerformance)
        Me.Controls.Add(Me.cntPopUp)
        Me.Controls.Add(Me.cntThreats)
        Me.Controls.Add(Me.cntTOSS)
        Me.Controls.Add(Me.grpMap)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "fclsMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Weapon Delivery Planner"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grpMap.ResumeLayout(False)
        Me.grpMap.PerformLayout()
        Me.grpControl.ResumeLayout(False)
        Me.grpControl.PerformLayout()
        Me.grpPackage.ResumeLayout(False)
        Me.grpPackage.PerformLayout()
        Me.grpLine.ResumeLayout(False)
        Me.grpLine.PerformLayout()
        CType(Me.numTrkDist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSAM.ResumeLayout(False)
        Me.grpSAM.PerformLayout()
        CType(Me.trbFill, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLegend.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
