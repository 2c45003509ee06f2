Partial Public Class cntWeather
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlName = New System.Windows.Forms.Panel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.dlcWindDirBad = New MIL.Controls.DialControl()
        Me.lblWindDirBad = New System.Windows.Forms.Label()
        Me.lblWindVelBad = New System.Windows.Forms.Label()
        Me.trbWindVelBad = New System.Windows.Forms.TrackBar()
        Me.trbCloudBaseBad = New System.Windows.Forms.TrackBar()
        Me.lblCloudBad_0 = New System.Windows.Forms.Label()
        Me.lblCloudBad_10 = New System.Windows.Forms.Label()
        Me.lblCloudBad_5 = New System.Windows.Forms.Label()
        Me.lblCloudBadVal = New System.Windows.Forms.Label()
        Me.lblVisMBad = New System.Windows.Forms.Label()
        Me.trbVisibilityBad = New System.Windows.Forms.TrackBar()
        Me.lblVisFBad = New System.Windows.Forms.Label()
        Me.lblMeterBad = New System.Windows.Forms.Label()
        Me.lblFeetBad = New System.Windows.Forms.Label()
        Me.lblVisBad_0 = New System.Windows.Forms.Label()
        Me.lblVisBad_10 = New System.Windows.Forms.Label()
        Me.lblVisBad_5 = New System.Windows.Forms.Label()
        Me.lbl1013BadDawn = New System.Windows.Forms.Label()
        Me.lbl1050BadDawn = New System.Windows.Forms.Label()
        Me.lbl950BadDawn = New System.Windows.Forms.Label()
        Me.lblInHgBadDawn = New System.Windows.Forms.Label()
        Me.lblMbBadDawn = New System.Windows.Forms.Label()
        Me.lblInHgBadDawnVal = New System.Windows.Forms.Label()
        Me.lblMbBadDawnVal = New System.Windows.Forms.Label()
        Me.trbPressureBadDawn = New System.Windows.Forms.TrackBar()
        Me.lblTwxFile = New System.Windows.Forms.Label()
        Me.lblTwxFileVal = New System.Windows.Forms.Label()
        Me.lblWindSpdBad_0 = New System.Windows.Forms.Label()
        Me.lblWindSpdBad_30 = New System.Windows.Forms.Label()
        Me.lblTempBad_0 = New System.Windows.Forms.Label()
        Me.lblTempBad_50 = New System.Windows.Forms.Label()
        Me.lblTempBad_20 = New System.Windows.Forms.Label()
        Me.lblTempFBad = New System.Windows.Forms.Label()
        Me.lblTempCBad = New System.Windows.Forms.Label()
        Me.lblTempFBadVal = New System.Windows.Forms.Label()
        Me.lblTempCBadVal = New System.Windows.Forms.Label()
        Me.trbTempBad = New System.Windows.Forms.TrackBar()
        Me.lblTempBad_30 = New System.Windows.Forms.Label()
        Me.grpTemperatureBad = New System.Windows.Forms.GroupBox()
        Me.lblTempBad_15 = New System.Windows.Forms.Label()
        Me.grpWindBad = New System.Windows.Forms.GroupBox()
        Me.lblWindSpdBad_10 = New System.Windows.Forms.Label()
        Me.lblWindSpdBad_20 = New System.Windows.Forms.Label()
        Me.grpPressureBadDawn = New System.Windows.Forms.GroupBox()
        Me.grpVisibilityBad = New System.Windows.Forms.GroupBox()
        Me.grpCloudBaseBad = New System.Windows.Forms.GroupBox()
        Me.tabWeatherTypes = New System.Windows.Forms.TabControl()
        Me.tabGood = New System.Windows.Forms.TabPage()
        Me.tabWeatherGood = New System.Windows.Forms.TabControl()
        Me.tabWindGood = New System.Windows.Forms.TabPage()
        Me.grpWindGood = New System.Windows.Forms.GroupBox()
        Me.lblWindSpdGood_10 = New System.Windows.Forms.Label()
        Me.lblWindSpdGood_20 = New System.Windows.Forms.Label()
        Me.lblWindDirGood = New System.Windows.Forms.Label()
        Me.lblWindSpdGood_30 = New System.Windows.Forms.Label()
        Me.lblWindVelGood = New System.Windows.Forms.Label()
        Me.lblWindSpdGood_0 = New System.Windows.Forms.Label()
        Me.trbWindVelGood = New System.Windows.Forms.TrackBar()
        Me.dlcWindDirGood = New MIL.Controls.DialControl()
        Me.tabVisibilityGood = New System.Windows.Forms.TabPage()
        Me.grpVisibilityGood = New System.Windows.Forms.GroupBox()
        Me.lblVisMGood = New System.Windows.Forms.Label()
        Me.lblVisFGood = New System.Windows.Forms.Label()
        Me.lblMeterGood = New System.Windows.Forms.Label()
        Me.lblFeetGood = New System.Windows.Forms.Label()
        Me.lblVisGood_0 = New System.Windows.Forms.Label()
        Me.lblVisGood_5 = New System.Windows.Forms.Label()
        Me.lblVisGood_10 = New System.Windows.Forms.Label()
        Me.trbVisibilityGood = New System.Windows.Forms.TrackBar()
        Me.tabCloudsGood = New System.Windows.Forms.TabPage()
        Me.grpCloudBaseGood = New System.Windows.Forms.GroupBox()
        Me.lblCloudGood_10 = New System.Windows.Forms.Label()
        Me.lblCloudGood_15 = New System.Windows.Forms.Label()
        Me.lblCloudGood_20 = New System.Windows.Forms.Label()
        Me.lblCloudGood_25 = New System.Windows.Forms.Label()
        Me.lblCloudGood_0 = New System.Windows.Forms.Label()
        Me.lblCloudGood_30 = New System.Windows.Forms.Label()
        Me.lblCloudGood_5 = New System.Windows.Forms.Label()
        Me.lblCloudGoodVal = New System.Windows.Forms.Label()
        Me.trbCloudBaseGood = New System.Windows.Forms.TrackBar()
        Me.tabTempGood = New System.Windows.Forms.TabPage()
        Me.grpTemperatureGood = New System.Windows.Forms.GroupBox()
        Me.lblTempNight = New System.Windows.Forms.Label()
        Me.lblTempDay = New System.Windows.Forms.Label()
        Me.lblTempDawn = New System.Windows.Forms.Label()
        Me.lblTempGoodNight_15 = New System.Windows.Forms.Label()
        Me.lblTempGoodNight_30 = New System.Windows.Forms.Label()
        Me.lblTempGoodNight_0 = New System.Windows.Forms.Label()
        Me.lblTempGoodNight_50 = New System.Windows.Forms.Label()
        Me.lblTempGoodNight_20 = New System.Windows.Forms.Label()
        Me.trbTempGoodNight = New System.Windows.Forms.TrackBar()
        Me.lblTempCGoodNightVal = New System.Windows.Forms.Label()
        Me.lblTempFGoodNightVal = New System.Windows.Forms.Label()
        Me.lblTempCGoodNight = New System.Windows.Forms.Label()
        Me.lblTempFGoodNight = New System.Windows.Forms.Label()
        Me.lblTempGoodDay_15 = New System.Windows.Forms.Label()
        Me.lblTempGoodDay_30 = New System.Windows.Forms.Label()
        Me.lblTempGoodDay_0 = New System.Windows.Forms.Label()
        Me.lblTempGoodDay_50 = New System.Windows.Forms.Label()
        Me.lblTempGoodDay_10 = New System.Windows.Forms.Label()
        Me.trbTempGoodDay = New System.Windows.Forms.TrackBar()
        Me.lblTempCGoodDayVal = New System.Windows.Forms.Label()
        Me.lblTempFGoodDayVal = New System.Windows.Forms.Label()
        Me.lblTempCGoodDay = New System.Windows.Forms.Label()
        Me.lblTempFGoodDay = New System.Windows.Forms.Label()
        Me.lblTempGoodDawn_15 = New System.Windows.Forms.Label()
        Me.lblTempGoodDawn_30 = New System.Windows.Forms.Label()
        Me.lblTempGoodDawn_0 = New System.Windows.Forms.Label()
        Me.lblTempGoodDawn_50 = New System.Windows.Forms.Label()
        Me.lblTempGoodDawn_20 = New System.Windows.Forms.Label()
        Me.trbTempGoodDawn = New System.Windows.Forms.TrackBar()
        Me.lblTempCGoodDawnVal = New System.Windows.Forms.Label()
        Me.lblTempFGoodDawnVal = New System.Windows.Forms.Label()
        Me.lblTempCGoodDawn = New System.Windows.Forms.Label()
        Me.lblTempFGoodDawn = New System.Windows.Forms.Label()
        Me.tabPressGood = New System.Windows.Forms.TabPage()
        Me.lblMbGoodDawn_Val = New System.Windows.Forms.Label()
        Me.lblInHgGoodDawn_Val = New System.Windows.Forms.Label()
        Me.lblMbGoodDawn_ = New System.Windows.Forms.Label()
        Me.lblInHgGoodDawn_ = New System.Windows.Forms.Label()
        Me.dlcPressGoodDawn = New MIL.Controls.DialControl()
        Me.grpPressGoodDay = New System.Windows.Forms.GroupBox()
        Me.lbl1050Day = New System.Windows.Forms.Label()
        Me.lblMbGoodDayVal = New System.Windows.Forms.Label()
        Me.lbl950GoodDay = New System.Windows.Forms.Label()
        Me.lblInHgGoodDayVal = New System.Windows.Forms.Label()
        Me.lbl1013GoodDay = New System.Windows.Forms.Label()
        Me.lblMbGoodDay = New System.Windows.Forms.Label()
        Me.lblInHgGoodDay = New System.Windows.Forms.Label()
        Me.trbPressureGoodDay = New System.Windows.Forms.TrackBar()
        Me.grpPressGoodNight = New System.Windows.Forms.GroupBox()
        Me.lbl1050Night = New System.Windows.Forms.Label()
        Me.lbl950GoodNight = New System.Windows.Forms.Label()
        Me.lblMbGoodNightVal = New System.Windows.Forms.Label()
        Me.lbl1013GoodNight = New System.Windows.Forms.Label()
        Me.lblInHgGoodNightVal = New System.Windows.Forms.Label()
        Me.lblInHgGoodNight = New System.Windows.Forms.Label()
        Me.lblMbGoodNight = New System.Windows.Forms.Label()
        Me.trbPressureGoodNight = New System.Windows.Forms.TrackBar()
        Me.grpPressureGoodDawn = New System.Windows.Forms.GroupBox()
        Me.lblMbGoodDawnVal = New System.Windows.Forms.Label()
        Me.lblInHgGoodDawnVal = New System.Windows.Forms.Label()
        Me.lblMbGoodDawn = New System.Windows.Forms.Label()
        Me.lblInHgGoodDawn = New System.Windows.Forms.Label()
        Me.lbl1013GoodDawn = New System.Windows.Forms.Label()
        Me.lbl950GoodDawn = New System.Windows.Forms.Label()
        Me.lbl1050Good = New System.Windows.Forms.Label()
        Me.trbPressureGoodDawn = New System.Windows.Forms.TrackBar()
        Me.tabFair = New System.Windows.Forms.TabPage()
        Me.tabWeatherFair = New System.Windows.Forms.TabControl()
        Me.tabWindFair = New System.Windows.Forms.TabPage()
        Me.grpWindFair = New System.Windows.Forms.GroupBox()
        Me.lblWindSpdFair_10 = New System.Windows.Forms.Label()
        Me.lblWindSpdFair_20 = New System.Windows.Forms.Label()
        Me.lblWindDirFair = New System.Windows.Forms.Label()
        Me.lblWindSpdFair_30 = New System.Windows.Forms.Label()
        Me.lblWindVelFair = New System.Windows.Forms.Label()
        Me.lblWindSpdFair_0 = New System.Windows.Forms.Label()
        Me.trbWindVelFair = New System.Windows.Forms.TrackBar()
        Me.dlcWindDirFair = New MIL.Controls.DialControl()
        Me.tabVisibilityFair = New System.Windows.Forms.TabPage()
        Me.grpVisibilityFair = New System.Windows.Forms.GroupBox()
        Me.lblVisMFair = New System.Windows.Forms.Label()
        Me.lblVisFFair = New System.Windows.Forms.Label()
        Me.lblMeterFair = New System.Windows.Forms.Label()
        Me.lblFeetFair = New System.Windows.Forms.Label()
        Me.lblVisFair_0 = New System.Windows.Forms.Label()
        Me.lblVisFair_5 = New System.Windows.Forms.Label()
        Me.lblVisFair_10 = New System.Windows.Forms.Label()
        Me.trbVisibilityFair = New System.Windows.Forms.TrackBar()
        Me.tabCloudsFair = New System.Windows.Forms.TabPage()
        Me.grpCloudBaseFair = New System.Windows.Forms.GroupBox()
        Me.lblCloudFair_0 = New System.Windows.Forms.Label()
        Me.lblCloudFair_10 = New System.Windows.Forms.Label()
        Me.lblCloudFair_5 = New System.Windows.Forms.Label()
        Me.lblCloudFairVal = New System.Windows.Forms.Label()
        Me.trbCloudBaseFair = New System.Windows.Forms.TrackBar()
        Me.tabTempFair = New System.Windows.Forms.TabPage()
        Me.grpTemperatureFair = New System.Windows.Forms.GroupBox()
        Me.lblTempFair_15 = New System.Windows.Forms.Label()
        Me.lblTempFair_30 = New System.Windows.Forms.Label()
        Me.lblTempFair_0 = New System.Windows.Forms.Label()
        Me.lblTempFair_50 = New System.Windows.Forms.Label()
        Me.lblTempFair_20 = New System.Windows.Forms.Label()
        Me.trbTempFair = New System.Windows.Forms.TrackBar()
        Me.lblTempCFairVal = New System.Windows.Forms.Label()
        Me.lblTempFFairVal = New System.Windows.Forms.Label()
        Me.lblTempCFair = New System.Windows.Forms.Label()
        Me.lblTempFFair = New System.Windows.Forms.Label()
        Me.tabPressFair = New System.Windows.Forms.TabPage()
        Me.grpPressureFairNight = New System.Windows.Forms.GroupBox()
        Me.lblMbFairNightVal = New System.Windows.Forms.Label()
        Me.lblInHgFairNightVal = New System.Windows.Forms.Label()
        Me.lblMbFairNight = New System.Windows.Forms.Label()
        Me.lblInHgFairNight = New System.Windows.Forms.Label()
        Me.lbl1013FairNight = New System.Windows.Forms.Label()
        Me.lbl950FairNight = New System.Windows.Forms.Label()
        Me.lbl1050FairNight = New System.Windows.Forms.Label()
        Me.trbPressureFairNight = New System.Windows.Forms.TrackBar()
        Me.grpPressureFairDay = New System.Windows.Forms.GroupBox()
        Me.lblMbFairDayVal = New System.Windows.Forms.Label()
        Me.lblInHgFairDayVal = New System.Windows.Forms.Label()
        Me.lblMbFairDay = New System.Windows.Forms.Label()
        Me.lblInHgFairDay = New System.Windows.Forms.Label()
        Me.lbl1013FairDay = New System.Windows.Forms.Label()
        Me.lbl950FairDay = New System.Windows.Forms.Label()
        Me.lbl1050FairDay = New System.Windows.Forms.Label()
        Me.trbPressureFairDay = New System.Windows.Forms.TrackBar()
        Me.grpPressureFairDawn = New System.Windows.Forms.GroupBox()
        Me.lblMbFairDawnVal = New System.Windows.Forms.Label()
        Me.lblInHgFairDawnVal = New System.Windows.Forms.Label()
        Me.lblMbFairDawn = New System.Windows.Forms.Label()
        Me.lblInHgFairDawn = New System.Windows.Forms.Label()
        Me.lbl1013FairDawn = New System.Windows.Forms.Label()
        Me.lbl950FairDawn = New System.Windows.Forms.Label()
        Me.lbl1050FairDawn = New System.Windows.Forms.Label()
        Me.trbPressureFairDawn = New System.Windows.Forms.TrackBar()
        Me.tabPoor = New System.Windows.Forms.TabPage()
        Me.tabWeatherPoor = New System.Windows.Forms.TabControl()
        Me.tabWindPoor = New System.Windows.Forms.TabPage()
        Me.grpWindPoor = New System.Windows.Forms.GroupBox()
        Me.lblWindSpdPoor_10 = New System.Windows.Forms.Label()
        Me.lblWindSpdPoor_20 = New System.Windows.Forms.Label()
        Me.lblWindDirPoor = New System.Windows.Forms.Label()
        Me.lblWindSpdPoor_30 = New System.Windows.Forms.Label()
        Me.lblWindVelPoor = New System.Windows.Forms.Label()
        Me.lblWindSpdPoor_0 = New System.Windows.Forms.Label()
        Me.trbWindVelPoor = New System.Windows.Forms.TrackBar()
        Me.dlcWindDirPoor = New MIL.Controls.DialControl()
        Me.tabVisibilityPoor = New System.Windows.Forms.TabPage()
        Me.grpVisibilityPoor = New System.Windows.Forms.GroupBox()
        Me.lblVisMPoor = New System.Windows.Forms.Label()
        Me.lblVisFPoor = New System.Windows.Forms.Label()
        Me.lblMeterPoor = New System.Windows.Forms.Label()
        Me.lblFeetPoor = New System.Windows.Forms.Label()
        Me.lblVisPoor_0 = New System.Windows.Forms.Label()
        Me.lblVisPoor_5 = New System.Windows.Forms.Label()
        Me.lblVisPoor_10 = New System.Windows.Forms.Label()
        Me.trbVisibilityPoor = New System.Windows.Forms.TrackBar()
        Me.tabCloudsPoor = New System.Windows.Forms.TabPage()
        Me.grpCloudBasePoor = New System.Windows.Forms.GroupBox()
        Me.lblCloudPoor_0 = New System.Windows.Forms.Label()
        Me.lblCloudPoor_10 = New System.Windows.Forms.Label()
        Me.lblCloudPoor_5 = New System.Windows.Forms.Label()
        Me.lblCloudPoorVal = New System.Windows.Forms.Label()
        Me.trbCloudBasePoor = New System.Windows.Forms.TrackBar()
        Me.tabTempPoor = New System.Windows.Forms.TabPage()
        Me.grpTemperaturePoor = New System.Windows.Forms.GroupBox()
        Me.lblTempPoor_15 = New System.Windows.Forms.Label()
        Me.lblTempPoor_30 = New System.Windows.Forms.Label()
        Me.lblTempPoor_0 = New System.Windows.Forms.Label()
        Me.lblTempPoor_50 = New System.Windows.Forms.Label()
        Me.lblTempPoor_20 = New System.Windows.Forms.Label()
        Me.trbTempPoor = New System.Windows.Forms.TrackBar()
        Me.lblTempCPoorVal = New System.Windows.Forms.Label()
        Me.lblTempFPoorVal = New System.Windows.Forms.Label()
        Me.lblTempCPoor = New System.Windows.Forms.Label()
        Me.lblTempFPoor = New System.Windows.Forms.Label()
        Me.tabPressPoor = New System.Windows.Forms.TabPage()
        Me.grpPressurePoorNight = New System.Windows.Forms.GroupBox()
        Me.lblMbPoorNightVal = New System.Windows.Forms.Label()
        Me.lblInHgPoorNightVal = New System.Windows.Forms.Label()
        Me.lblMbPoorNight = New System.Windows.Forms.Label()
        Me.lblInHgPoorNight = New System.Windows.Forms.Label()
        Me.lbl1013PoorNight = New System.Windows.Forms.Label()
        Me.lbl950PoorNight = New System.Windows.Forms.Label()
        Me.lbl1050PoorNight = New System.Windows.Forms.Label()
        Me.trbPressurePoorNight = New System.Windows.Forms.TrackBar()
        Me.grpPressurePoorDay = New System.Windows.Forms.GroupBox()
        Me.lblMbPoorDayVal = New System.Windows.Forms.Label()
        Me.lblInHgPoorDayVal = New System.Windows.Forms.Label()
        Me.lblMbPoorDay = New System.Windows.Forms.Label()
        Me.lblInHgPoorDay = New System.Windows.Forms.Label()
        Me.lbl1013PoorDay = New System.Windows.Forms.Label()
        Me.lbl950PoorDay = New System.Windows.Forms.Label()
        Me.lbl1050PoorDay = New System.Windows.Forms.Label()
        Me.trbPressurePoorDay = New System.Windows.Forms.TrackBar()
        Me.grpPressurePoorDawn = New System.Windows.Forms.GroupBox()
        Me.lblMbPoorDawnVal = New System.Windows.Forms.Label()
        Me.lblInHgPoorDawnVal = New System.Windows.Forms.Label()
        Me.lblMbPoorDawn = New System.Windows.Forms.Label()
        Me.lblInHgPoorDawn = New System.Windows.Forms.Label()
        Me.lbl1013PoorDawn = New System.Windows.Forms.Label()
        Me.lbl950PoorDawn = New System.Windows.Forms.Label()
        Me.lbl1050PoorDawn = New System.Windows.Forms.Label()
        Me.trbPressurePoorDawn = New System.Windows.Forms.TrackBar()
        Me.tabBad = New System.Windows.Forms.TabPage()
        Me.tabWeatherBad = New System.Windows.Forms.TabControl()
        Me.tabWindBad = New System.Windows.Forms.TabPage()
        Me.tabVisibilityBad = New System.Windows.Forms.TabPage()
        Me.tabCloudsBad = New System.Windows.Forms.TabPage()
        Me.tabTempBad = New System.Windows.Forms.TabPage()
        Me.tabPressBad = New System.Windows.Forms.TabPage()
        Me.grpPressureBadNight = New System.Windows.Forms.GroupBox()
        Me.lblMbBadNightVal = New System.Windows.Forms.Label()
        Me.lblInHgBadNightVal = New System.Windows.Forms.Label()
        Me.lblMbBadNight = New System.Windows.Forms.Label()
        Me.lblInHgBadNight = New System.Windows.Forms.Label()
        Me.lbl1013BadNight = New System.Windows.Forms.Label()
        Me.lbl950BadNight = New System.Windows.Forms.Label()
        Me.lbl1050BadNight = New System.Windows.Forms.Label()
        Me.trbPressureBadNight = New System.Windows.Forms.TrackBar()
        Me.grpPressureBadDay = New System.Windows.Forms.GroupBox()
        Me.lblMbBadDayVal = New System.Windows.Forms.Label()
        Me.lblInHgBadDayVal = New System.Windows.Forms.Label()
        Me.lblMbBadDay = New System.Windows.Forms.Label()
        Me.lblInHgBadDay = New System.Windows.Forms.Label()
        Me.lbl1013BadDay = New System.Windows.Forms.Label()
        Me.lbl950BadDay = New System.Windows.Forms.Label()
        Me.lbl1050BadDay = New System.Windows.Forms.Label()
        Me.trbPressureBadDay = New System.Windows.Forms.TrackBar()
        Me.pnlName.SuspendLayout()
        CType(Me.trbWindVelBad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbCloudBaseBad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbVisibilityBad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbPressureBadDawn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbTempBad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTemperatureBad.SuspendLayout()
        Me.grpWindBad.SuspendLayout()
        Me.grpPressureBadDawn.SuspendLayout()
        Me.grpVisibilityBad.SuspendLayout()
        Me.grpCloudBaseBad.SuspendLayout()
        Me.tabWeatherTypes.SuspendLayout()
        Me.tabGood.SuspendLayout()
        Me.tabWeatherGood.SuspendLayout()
        Me.tabWindGood.SuspendLayout()
        Me.grpWindGood.SuspendLayout()
        CType(Me.trbWindVelGood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVisibilityGood.SuspendLayout()
        Me.grpVisibilityGood.SuspendLayout()
        CType(Me.trbVisibilityGood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCloudsGood.SuspendLayout()
        Me.grpCloudBaseGood.SuspendLayout()
        CType(Me.trbCloudBaseGood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTempGood.SuspendLayout()
        Me.grpTemperatureGood.SuspendLayout()
        CType(Me.trbTempGoodNight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbTempGoodDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbTempGoodDawn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPressGood.SuspendLayout()
        Me.grpPressGoodDay.SuspendLayout()
        CType(Me.trbPressureGoodDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPressGoodNight.SuspendLayout()
        CType(Me.trbPressureGoodNight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPressureGoodDawn.SuspendLayout()
        CType(Me.trbPressureGoodDawn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFair.SuspendLayout()
        Me.tabWeatherFair.SuspendLayout()
        Me.tabWindFair.SuspendLayout()
        Me.grpWindFair.SuspendLayout()
        CType(Me.trbWindVelFair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVisibilityFair.SuspendLayout()
        Me.grpVisibilityFair.SuspendLayout()
        CType(Me.trbVisibilityFair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCloudsFair.SuspendLayout()
        Me.grpCloudBaseFair.SuspendLayout()
        CType(Me.trbCloudBaseFair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTempFair.SuspendLayout()
        Me.grpTemperatureFair.SuspendLayout()
        CType(Me.trbTempFair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPressFair.SuspendLayout()
        Me.grpPressureFairNight.SuspendLayout()
        CType(Me.trbPressureFairNight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPressureFairDay.SuspendLayout()
        CType(Me.trbPressureFairDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPressureFairDawn.SuspendLayout()
        CType(Me.trbPressureFairDawn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPoor.SuspendLayout()
        Me.tabWeatherPoor.SuspendLayout()
        Me.tabWindPoor.SuspendLayout()
        Me.grpWindPoor.SuspendLayout()
        CType(Me.trbWindVelPoor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVisibilityPoor.SuspendLayout()
        Me.grpVisibilityPoor.SuspendLayout()
        CType(Me.trbVisibilityPoor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCloudsPoor.SuspendLayout()
        Me.grpCloudBasePoor.SuspendLayout()
        CType(Me.trbCloudBasePoor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTempPoor.SuspendLayout()
        Me.grpTemperaturePoor.SuspendLayout()
        CType(Me.trbTempPoor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPressPoor.SuspendLayout()
        Me.grpPressurePoorNight.SuspendLayout()
        CType(Me.trbPressurePoorNight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPressurePoorDay.SuspendLayout()
        CType(Me.trbPressurePoorDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPressurePoorDawn.SuspendLayout()
        CType(Me.trbPressurePoorDawn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBad.SuspendLayout()
        Me.tabWeatherBad.SuspendLayout()
        Me.tabWindBad.SuspendLayout()
        Me.tabVisibilityBad.SuspendLayout()
        Me.tabCloudsBad.SuspendLayout()
        Me.tabTempBad.SuspendLayout()
        Me.tabPressBad.SuspendLayout()
        Me.grpPressureBadNight.SuspendLayout()
        CType(Me.trbPressureBadNight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPressureBadDay.SuspendLayout()
        CType(Me.trbPressureBadDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlName
        '
        Me.pnlName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlName.Controls.Add(Me.lblName)
        Me.pnlName.ForeColor = System.Drawing.Color.White
        Me.pnlName.Location = New System.Drawing.Point(13, 13)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(507, 70)
        Me.pnlName.TabIndex = 76
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(52, 18)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(121, 32)
        Me.lblName.TabIndex = 37
        Me.lblName.Text = "Weather"
        '
        'dlcWindDirBad
        '
        Me.dlcWindDirBad.Angle = 360.0!
        Me.dlcWindDirBad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dlcWindDirBad.DialColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dlcWindDirBad.DialHeight = 1
        Me.dlcWindDirBad.ForeColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirBad.Intervals = 360
        Me.dlcWindDirBad.Level = 100
        Me.dlcWindDirBad.Location = New System.Drawing.Point(19, 19)
        Me.dlcWindDirBad.Maximum = 359
        Me.dlcWindDirBad.Minimum = 0
        Me.dlcWindDirBad.Name = "dlcWindDirBad"
        Me.dlcWindDirBad.NeedleColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirBad.NeedleLength = 30
        Me.dlcWindDirBad.NeedleWidth = 3
        Me.dlcWindDirBad.RangeIndicator = True
        Me.dlcWindDirBad.RangeIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirBad.RangeIndicatorWidth = 5
        Me.dlcWindDirBad.RangeOutIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirBad.ShowLevel = True
        Me.dlcWindDirBad.Size = New System.Drawing.Size(196, 192)
        Me.dlcWindDirBad.TabIndex = 77
        Me.dlcWindDirBad.TextAlign = MIL.Controls.TextAlign.Left
        Me.dlcWindDirBad.TextFormat = ""
        '
        'lblWindDirBad
        '
        Me.lblWindDirBad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindDirBad.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindDirBad.Location = New System.Drawing.Point(71, 90)
        Me.lblWindDirBad.Name = "lblWindDirBad"
        Me.lblWindDirBad.Size = New System.Drawing.Size(92, 26)
        Me.lblWindDirBad.TabIndex = 78
        Me.lblWindDirBad.Text = "360 deg"
        Me.lblWindDirBad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWindVelBad
        '
        Me.lblWindVelBad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindVelBad.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindVelBad.Location = New System.Drawing.Point(71, 117)
        Me.lblWindVelBad.Name = "lblWindVelBad"
        Me.lblWindVelBad.Size = New System.Drawing.Size(92, 26)
        Me.lblWindVelBad.TabIndex = 80
        Me.lblWindVelBad.Text = "0 kts"
        Me.lblWindVelBad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbWindVelBad
        '
        Me.trbWindVelBad.Location = New System.Drawing.Point(19, 217)
        Me.trbWindVelBad.Maximum = 30
        Me.trbWindVelBad.Name = "trbWindVelBad"
        Me.trbWindVelBad.Size = New System.Drawing.Size(196, 45)
        Me.trbWindVelBad.TabIndex = 81
        Me.trbWindVelBad.TickFrequency = 10
        Me.trbWindVelBad.Value = 10
        '
        'trbCloudBaseBad
        '
        Me.trbCloudBaseBad.Location = New System.Drawing.Point(78, 20)
        Me.trbCloudBaseBad.Maximum = 1000
        Me.trbCloudBaseBad.Name = "trbCloudBaseBad"
        Me.trbCloudBaseBad.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trbCloudBaseBad.Size = New System.Drawing.Size(45, 318)
        Me.trbCloudBaseBad.TabIndex = 83
        Me.trbCloudBaseBad.TickFrequency = 100
        '
        'lblCloudBad_0
        '
        Me.lblCloudBad_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudBad_0.Location = New System.Drawing.Point(114, 317)
        Me.lblCloudBad_0.Name = "lblCloudBad_0"
        Me.lblCloudBad_0.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudBad_0.TabIndex = 85
        Me.lblCloudBad_0.Text = "0"
        '
        'lblCloudBad_10
        '
        Me.lblCloudBad_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudBad_10.Location = New System.Drawing.Point(114, 26)
        Me.lblCloudBad_10.Name = "lblCloudBad_10"
        Me.lblCloudBad_10.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudBad_10.TabIndex = 86
        Me.lblCloudBad_10.Text = "10000"
        '
        'lblCloudBad_5
        '
        Me.lblCloudBad_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudBad_5.Location = New System.Drawing.Point(113, 173)
        Me.lblCloudBad_5.Name = "lblCloudBad_5"
        Me.lblCloudBad_5.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudBad_5.TabIndex = 87
        Me.lblCloudBad_5.Text = "5000"
        '
        'lblCloudBadVal
        '
        Me.lblCloudBadVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCloudBadVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudBadVal.Location = New System.Drawing.Point(15, 315)
        Me.lblCloudBadVal.Name = "lblCloudBadVal"
        Me.lblCloudBadVal.Size = New System.Drawing.Size(50, 18)
        Me.lblCloudBadVal.TabIndex = 88
        Me.lblCloudBadVal.Text = "0"
        Me.lblCloudBadVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVisMBad
        '
        Me.lblVisMBad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisMBad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisMBad.Location = New System.Drawing.Point(346, 23)
        Me.lblVisMBad.Name = "lblVisMBad"
        Me.lblVisMBad.Size = New System.Drawing.Size(70, 18)
        Me.lblVisMBad.TabIndex = 91
        Me.lblVisMBad.Text = "0"
        Me.lblVisMBad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbVisibilityBad
        '
        Me.trbVisibilityBad.LargeChange = 100
        Me.trbVisibilityBad.Location = New System.Drawing.Point(22, 31)
        Me.trbVisibilityBad.Maximum = 11000
        Me.trbVisibilityBad.Name = "trbVisibilityBad"
        Me.trbVisibilityBad.Size = New System.Drawing.Size(318, 45)
        Me.trbVisibilityBad.SmallChange = 100
        Me.trbVisibilityBad.TabIndex = 89
        Me.trbVisibilityBad.TickFrequency = 1000
        '
        'lblVisFBad
        '
        Me.lblVisFBad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisFBad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisFBad.Location = New System.Drawing.Point(346, 43)
        Me.lblVisFBad.Name = "lblVisFBad"
        Me.lblVisFBad.Size = New System.Drawing.Size(70, 18)
        Me.lblVisFBad.TabIndex = 92
        Me.lblVisFBad.Text = "0"
        Me.lblVisFBad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMeterBad
        '
        Me.lblMeterBad.AutoSize = True
        Me.lblMeterBad.Location = New System.Drawing.Point(417, 25)
        Me.lblMeterBad.Name = "lblMeterBad"
        Me.lblMeterBad.Size = New System.Drawing.Size(63, 24)
        Me.lblMeterBad.TabIndex = 93
        Me.lblMeterBad.Text = "meter"
        '
        'lblFeetBad
        '
        Me.lblFeetBad.AutoSize = True
        Me.lblFeetBad.Location = New System.Drawing.Point(417, 45)
        Me.lblFeetBad.Name = "lblFeetBad"
        Me.lblFeetBad.Size = New System.Drawing.Size(46, 24)
        Me.lblFeetBad.TabIndex = 94
        Me.lblFeetBad.Text = "feet"
        '
        'lblVisBad_0
        '
        Me.lblVisBad_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisBad_0.Location = New System.Drawing.Point(23, 63)
        Me.lblVisBad_0.Name = "lblVisBad_0"
        Me.lblVisBad_0.Size = New System.Drawing.Size(32, 14)
        Me.lblVisBad_0.TabIndex = 95
        Me.lblVisBad_0.Text = "0km"
        '
        'lblVisBad_10
        '
        Me.lblVisBad_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisBad_10.Location = New System.Drawing.Point(286, 63)
        Me.lblVisBad_10.Name = "lblVisBad_10"
        Me.lblVisBad_10.Size = New System.Drawing.Size(32, 14)
        Me.lblVisBad_10.TabIndex = 96
        Me.lblVisBad_10.Text = "10km"
        '
        'lblVisBad_5
        '
        Me.lblVisBad_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisBad_5.Location = New System.Drawing.Point(158, 63)
        Me.lblVisBad_5.Name = "lblVisBad_5"
        Me.lblVisBad_5.Size = New System.Drawing.Size(32, 14)
        Me.lblVisBad_5.TabIndex = 97
        Me.lblVisBad_5.Text = "5km"
        '
        'lbl1013BadDawn
        '
        Me.lbl1013BadDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013BadDawn.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013BadDawn.Name = "lbl1013BadDawn"
        Me.lbl1013BadDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013BadDawn.TabIndex = 106
        Me.lbl1013BadDawn.Text = "1013"
        '
        'lbl1050BadDawn
        '
        Me.lbl1050BadDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050BadDawn.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050BadDawn.Name = "lbl1050BadDawn"
        Me.lbl1050BadDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050BadDawn.TabIndex = 105
        Me.lbl1050BadDawn.Text = "1050"
        '
        'lbl950BadDawn
        '
        Me.lbl950BadDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950BadDawn.Location = New System.Drawing.Point(19, 58)
        Me.lbl950BadDawn.Name = "lbl950BadDawn"
        Me.lbl950BadDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl950BadDawn.TabIndex = 104
        Me.lbl950BadDawn.Text = "950"
        '
        'lblInHgBadDawn
        '
        Me.lblInHgBadDawn.AutoSize = True
        Me.lblInHgBadDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgBadDawn.Location = New System.Drawing.Point(842, 45)
        Me.lblInHgBadDawn.Name = "lblInHgBadDawn"
        Me.lblInHgBadDawn.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgBadDawn.TabIndex = 103
        Me.lblInHgBadDawn.Text = "inHg"
        '
        'lblMbBadDawn
        '
        Me.lblMbBadDawn.AutoSize = True
        Me.lblMbBadDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbBadDawn.Location = New System.Drawing.Point(842, 19)
        Me.lblMbBadDawn.Name = "lblMbBadDawn"
        Me.lblMbBadDawn.Size = New System.Drawing.Size(26, 16)
        Me.lblMbBadDawn.TabIndex = 102
        Me.lblMbBadDawn.Text = "mb"
        '
        'lblInHgBadDawnVal
        '
        Me.lblInHgBadDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgBadDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgBadDawnVal.Location = New System.Drawing.Point(769, 41)
        Me.lblInHgBadDawnVal.Name = "lblInHgBadDawnVal"
        Me.lblInHgBadDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgBadDawnVal.TabIndex = 101
        Me.lblInHgBadDawnVal.Text = "0"
        Me.lblInHgBadDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbBadDawnVal
        '
        Me.lblMbBadDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbBadDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbBadDawnVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbBadDawnVal.Name = "lblMbBadDawnVal"
        Me.lblMbBadDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbBadDawnVal.TabIndex = 100
        Me.lblMbBadDawnVal.Text = "0"
        Me.lblMbBadDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbPressureBadDawn
        '
        Me.trbPressureBadDawn.LargeChange = 1
        Me.trbPressureBadDawn.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureBadDawn.Maximum = 1050
        Me.trbPressureBadDawn.Minimum = 950
        Me.trbPressureBadDawn.Name = "trbPressureBadDawn"
        Me.trbPressureBadDawn.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureBadDawn.TabIndex = 98
        Me.trbPressureBadDawn.TickFrequency = 10
        Me.trbPressureBadDawn.Value = 1013
        '
        'lblTwxFile
        '
        Me.lblTwxFile.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwxFile.Location = New System.Drawing.Point(551, 39)
        Me.lblTwxFile.Name = "lblTwxFile"
        Me.lblTwxFile.Size = New System.Drawing.Size(108, 25)
        Me.lblTwxFile.TabIndex = 107
        Me.lblTwxFile.Text = "TWX File:"
        '
        'lblTwxFileVal
        '
        Me.lblTwxFileVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTwxFileVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwxFileVal.Location = New System.Drawing.Point(656, 39)
        Me.lblTwxFileVal.Name = "lblTwxFileVal"
        Me.lblTwxFileVal.Size = New System.Drawing.Size(597, 25)
        Me.lblTwxFileVal.TabIndex = 108
        Me.lblTwxFileVal.Text = "Not loaded"
        '
        'lblWindSpdBad_0
        '
        Me.lblWindSpdBad_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdBad_0.Location = New System.Drawing.Point(26, 254)
        Me.lblWindSpdBad_0.Name = "lblWindSpdBad_0"
        Me.lblWindSpdBad_0.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdBad_0.TabIndex = 109
        Me.lblWindSpdBad_0.Text = "0"
        '
        'lblWindSpdBad_30
        '
        Me.lblWindSpdBad_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdBad_30.Location = New System.Drawing.Point(192, 254)
        Me.lblWindSpdBad_30.Name = "lblWindSpdBad_30"
        Me.lblWindSpdBad_30.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdBad_30.TabIndex = 110
        Me.lblWindSpdBad_30.Text = "30"
        '
        'lblTempBad_0
        '
        Me.lblTempBad_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempBad_0.Location = New System.Drawing.Point(104, 65)
        Me.lblTempBad_0.Name = "lblTempBad_0"
        Me.lblTempBad_0.Size = New System.Drawing.Size(24, 14)
        Me.lblTempBad_0.TabIndex = 119
        Me.lblTempBad_0.Text = "0"
        Me.lblTempBad_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempBad_50
        '
        Me.lblTempBad_50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempBad_50.Location = New System.Drawing.Point(311, 65)
        Me.lblTempBad_50.Name = "lblTempBad_50"
        Me.lblTempBad_50.Size = New System.Drawing.Size(24, 14)
        Me.lblTempBad_50.TabIndex = 118
        Me.lblTempBad_50.Text = "50"
        Me.lblTempBad_50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempBad_20
        '
        Me.lblTempBad_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempBad_20.Location = New System.Drawing.Point(18, 65)
        Me.lblTempBad_20.Name = "lblTempBad_20"
        Me.lblTempBad_20.Size = New System.Drawing.Size(24, 14)
        Me.lblTempBad_20.TabIndex = 117
        Me.lblTempBad_20.Text = "-20"
        Me.lblTempBad_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempFBad
        '
        Me.lblTempFBad.AutoSize = True
        Me.lblTempFBad.Location = New System.Drawing.Point(395, 44)
        Me.lblTempFBad.Name = "lblTempFBad"
        Me.lblTempFBad.Size = New System.Drawing.Size(13, 14)
        Me.lblTempFBad.TabIndex = 116
        Me.lblTempFBad.Text = "F"
        '
        'lblTempCBad
        '
        Me.lblTempCBad.AutoSize = True
        Me.lblTempCBad.Location = New System.Drawing.Point(393, 25)
        Me.lblTempCBad.Name = "lblTempCBad"
        Me.lblTempCBad.Size = New System.Drawing.Size(14, 14)
        Me.lblTempCBad.TabIndex = 115
        Me.lblTempCBad.Text = "C"
        '
        'lblTempFBadVal
        '
        Me.lblTempFBadVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempFBadVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFBadVal.Location = New System.Drawing.Point(342, 43)
        Me.lblTempFBadVal.Name = "lblTempFBadVal"
        Me.lblTempFBadVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempFBadVal.TabIndex = 114
        Me.lblTempFBadVal.Text = "0"
        Me.lblTempFBadVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempCBadVal
        '
        Me.lblTempCBadVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempCBadVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempCBadVal.Location = New System.Drawing.Point(342, 23)
        Me.lblTempCBadVal.Name = "lblTempCBadVal"
        Me.lblTempCBadVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempCBadVal.TabIndex = 113
        Me.lblTempCBadVal.Text = "0"
        Me.lblTempCBadVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbTempBad
        '
        Me.trbTempBad.LargeChange = 1
        Me.trbTempBad.Location = New System.Drawing.Point(18, 31)
        Me.trbTempBad.Maximum = 50
        Me.trbTempBad.Minimum = -20
        Me.trbTempBad.Name = "trbTempBad"
        Me.trbTempBad.Size = New System.Drawing.Size(318, 45)
        Me.trbTempBad.TabIndex = 111
        Me.trbTempBad.TickFrequency = 5
        Me.trbTempBad.Value = 15
        '
        'lblTempBad_30
        '
        Me.lblTempBad_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempBad_30.Location = New System.Drawing.Point(229, 65)
        Me.lblTempBad_30.Name = "lblTempBad_30"
        Me.lblTempBad_30.Size = New System.Drawing.Size(24, 14)
        Me.lblTempBad_30.TabIndex = 120
        Me.lblTempBad_30.Text = "30"
        Me.lblTempBad_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpTemperatureBad
        '
        Me.grpTemperatureBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpTemperatureBad.Controls.Add(Me.lblTempBad_15)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempBad_30)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempBad_0)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempBad_50)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempBad_20)
        Me.grpTemperatureBad.Controls.Add(Me.trbTempBad)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempCBadVal)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempFBadVal)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempCBad)
        Me.grpTemperatureBad.Controls.Add(Me.lblTempFBad)
        Me.grpTemperatureBad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTemperatureBad.ForeColor = System.Drawing.Color.Black
        Me.grpTemperatureBad.Location = New System.Drawing.Point(15, 14)
        Me.grpTemperatureBad.Name = "grpTemperatureBad"
        Me.grpTemperatureBad.Size = New System.Drawing.Size(454, 100)
        Me.grpTemperatureBad.TabIndex = 121
        Me.grpTemperatureBad.TabStop = False
        Me.grpTemperatureBad.Text = "Temperature"
        '
        'lblTempBad_15
        '
        Me.lblTempBad_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempBad_15.Location = New System.Drawing.Point(166, 65)
        Me.lblTempBad_15.Name = "lblTempBad_15"
        Me.lblTempBad_15.Size = New System.Drawing.Size(24, 14)
        Me.lblTempBad_15.TabIndex = 121
        Me.lblTempBad_15.Text = "15"
        Me.lblTempBad_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpWindBad
        '
        Me.grpWindBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpWindBad.Controls.Add(Me.lblWindSpdBad_10)
        Me.grpWindBad.Controls.Add(Me.lblWindSpdBad_20)
        Me.grpWindBad.Controls.Add(Me.lblWindDirBad)
        Me.grpWindBad.Controls.Add(Me.lblWindSpdBad_30)
        Me.grpWindBad.Controls.Add(Me.lblWindVelBad)
        Me.grpWindBad.Controls.Add(Me.lblWindSpdBad_0)
        Me.grpWindBad.Controls.Add(Me.trbWindVelBad)
        Me.grpWindBad.Controls.Add(Me.dlcWindDirBad)
        Me.grpWindBad.ForeColor = System.Drawing.Color.Black
        Me.grpWindBad.Location = New System.Drawing.Point(6, 14)
        Me.grpWindBad.Name = "grpWindBad"
        Me.grpWindBad.Size = New System.Drawing.Size(240, 344)
        Me.grpWindBad.TabIndex = 122
        Me.grpWindBad.TabStop = False
        Me.grpWindBad.Text = "Wind"
        '
        'lblWindSpdBad_10
        '
        Me.lblWindSpdBad_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdBad_10.Location = New System.Drawing.Point(79, 254)
        Me.lblWindSpdBad_10.Name = "lblWindSpdBad_10"
        Me.lblWindSpdBad_10.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdBad_10.TabIndex = 112
        Me.lblWindSpdBad_10.Text = "10"
        '
        'lblWindSpdBad_20
        '
        Me.lblWindSpdBad_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdBad_20.Location = New System.Drawing.Point(137, 254)
        Me.lblWindSpdBad_20.Name = "lblWindSpdBad_20"
        Me.lblWindSpdBad_20.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdBad_20.TabIndex = 111
        Me.lblWindSpdBad_20.Text = "20"
        '
        'grpPressureBadDawn
        '
        Me.grpPressureBadDawn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressureBadDawn.Controls.Add(Me.lblMbBadDawnVal)
        Me.grpPressureBadDawn.Controls.Add(Me.lblInHgBadDawnVal)
        Me.grpPressureBadDawn.Controls.Add(Me.lblMbBadDawn)
        Me.grpPressureBadDawn.Controls.Add(Me.lblInHgBadDawn)
        Me.grpPressureBadDawn.Controls.Add(Me.lbl1013BadDawn)
        Me.grpPressureBadDawn.Controls.Add(Me.lbl950BadDawn)
        Me.grpPressureBadDawn.Controls.Add(Me.lbl1050BadDawn)
        Me.grpPressureBadDawn.Controls.Add(Me.trbPressureBadDawn)
        Me.grpPressureBadDawn.ForeColor = System.Drawing.Color.Black
        Me.grpPressureBadDawn.Location = New System.Drawing.Point(13, 13)
        Me.grpPressureBadDawn.Name = "grpPressureBadDawn"
        Me.grpPressureBadDawn.Size = New System.Drawing.Size(893, 86)
        Me.grpPressureBadDawn.TabIndex = 123
        Me.grpPressureBadDawn.TabStop = False
        Me.grpPressureBadDawn.Text = "Pressure Dawn"
        '
        'grpVisibilityBad
        '
        Me.grpVisibilityBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpVisibilityBad.Controls.Add(Me.lblVisMBad)
        Me.grpVisibilityBad.Controls.Add(Me.lblVisFBad)
        Me.grpVisibilityBad.Controls.Add(Me.lblMeterBad)
        Me.grpVisibilityBad.Controls.Add(Me.lblFeetBad)
        Me.grpVisibilityBad.Controls.Add(Me.lblVisBad_0)
        Me.grpVisibilityBad.Controls.Add(Me.lblVisBad_5)
        Me.grpVisibilityBad.Controls.Add(Me.lblVisBad_10)
        Me.grpVisibilityBad.Controls.Add(Me.trbVisibilityBad)
        Me.grpVisibilityBad.ForeColor = System.Drawing.Color.Black
        Me.grpVisibilityBad.Location = New System.Drawing.Point(16, 14)
        Me.grpVisibilityBad.Name = "grpVisibilityBad"
        Me.grpVisibilityBad.Size = New System.Drawing.Size(477, 100)
        Me.grpVisibilityBad.TabIndex = 124
        Me.grpVisibilityBad.TabStop = False
        Me.grpVisibilityBad.Text = "Visibility"
        '
        'grpCloudBaseBad
        '
        Me.grpCloudBaseBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpCloudBaseBad.Controls.Add(Me.lblCloudBad_0)
        Me.grpCloudBaseBad.Controls.Add(Me.lblCloudBad_10)
        Me.grpCloudBaseBad.Controls.Add(Me.lblCloudBad_5)
        Me.grpCloudBaseBad.Controls.Add(Me.lblCloudBadVal)
        Me.grpCloudBaseBad.Controls.Add(Me.trbCloudBaseBad)
        Me.grpCloudBaseBad.ForeColor = System.Drawing.Color.Black
        Me.grpCloudBaseBad.Location = New System.Drawing.Point(7, 8)
        Me.grpCloudBaseBad.Name = "grpCloudBaseBad"
        Me.grpCloudBaseBad.Size = New System.Drawing.Size(186, 344)
        Me.grpCloudBaseBad.TabIndex = 125
        Me.grpCloudBaseBad.TabStop = False
        Me.grpCloudBaseBad.Text = "Cloud Base"
        '
        'tabWeatherTypes
        '
        Me.tabWeatherTypes.Controls.Add(Me.tabGood)
        Me.tabWeatherTypes.Controls.Add(Me.tabFair)
        Me.tabWeatherTypes.Controls.Add(Me.tabPoor)
        Me.tabWeatherTypes.Controls.Add(Me.tabBad)
        Me.tabWeatherTypes.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabWeatherTypes.Location = New System.Drawing.Point(13, 102)
        Me.tabWeatherTypes.Name = "tabWeatherTypes"
        Me.tabWeatherTypes.SelectedIndex = 0
        Me.tabWeatherTypes.Size = New System.Drawing.Size(1214, 600)
        Me.tabWeatherTypes.TabIndex = 126
        '
        'tabGood
        '
        Me.tabGood.BackColor = System.Drawing.Color.LightBlue
        Me.tabGood.Controls.Add(Me.tabWeatherGood)
        Me.tabGood.Location = New System.Drawing.Point(4, 33)
        Me.tabGood.Name = "tabGood"
        Me.tabGood.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGood.Size = New System.Drawing.Size(1206, 563)
        Me.tabGood.TabIndex = 0
        Me.tabGood.Text = "    GOOD    "
        '
        'tabWeatherGood
        '
        Me.tabWeatherGood.Controls.Add(Me.tabWindGood)
        Me.tabWeatherGood.Controls.Add(Me.tabVisibilityGood)
        Me.tabWeatherGood.Controls.Add(Me.tabCloudsGood)
        Me.tabWeatherGood.Controls.Add(Me.tabTempGood)
        Me.tabWeatherGood.Controls.Add(Me.tabPressGood)
        Me.tabWeatherGood.Location = New System.Drawing.Point(6, 6)
        Me.tabWeatherGood.Name = "tabWeatherGood"
        Me.tabWeatherGood.SelectedIndex = 0
        Me.tabWeatherGood.Size = New System.Drawing.Size(1194, 551)
        Me.tabWeatherGood.TabIndex = 136
        '
        'tabWindGood
        '
        Me.tabWindGood.BackColor = System.Drawing.Color.LightBlue
        Me.tabWindGood.Controls.Add(Me.grpWindGood)
        Me.tabWindGood.Location = New System.Drawing.Point(4, 33)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
