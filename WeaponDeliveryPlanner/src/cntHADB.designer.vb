Partial Class cntHADB
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntHADB))
        Me.lblNm1 = New System.Windows.Forms.Label()
        Me.lblG = New System.Windows.Forms.Label()
        Me.lblSec1 = New System.Windows.Forms.Label()
        Me.lblFeet7 = New System.Windows.Forms.Label()
        Me.lblKTS2 = New System.Windows.Forms.Label()
        Me.lblKTS1 = New System.Windows.Forms.Label()
        Me.lblDeg4 = New System.Windows.Forms.Label()
        Me.lblDeg3 = New System.Windows.Forms.Label()
        Me.lblDeg2 = New System.Windows.Forms.Label()
        Me.lblDeg1 = New System.Windows.Forms.Label()
        Me.lblAdvIngAltVal = New System.Windows.Forms.Label()
        Me.lblAdvIngAlt = New System.Windows.Forms.Label()
        Me.lblHeadings = New System.Windows.Forms.Label()
        Me.lblReleaseData = New System.Windows.Forms.Label()
        Me.lblIngressData = New System.Windows.Forms.Label()
        Me.lblApproachHedVal = New System.Windows.Forms.Label()
        Me.lblApproachHed = New System.Windows.Forms.Label()
        Me.lblAngleOffInput = New System.Windows.Forms.Label()
        Me.lblAttackHed = New System.Windows.Forms.Label()
        Me.lblVRPtoVRPPUP = New System.Windows.Forms.Label()
        Me.pnlName = New System.Windows.Forms.Panel()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.lblShowProfile = New System.Windows.Forms.Label()
        Me.lblHideSelections = New System.Windows.Forms.Label()
        Me.lblShowSelections = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.pnlSelections_Up = New System.Windows.Forms.Panel()
        Me.pnlSelections_Middle = New System.Windows.Forms.Panel()
        Me.pnlSelections_Down = New System.Windows.Forms.Panel()
        Me.lblTurnToTarget = New System.Windows.Forms.Label()
        Me.lblPullingGs = New System.Windows.Forms.Label()
        Me.lblIngressSpeed = New System.Windows.Forms.Label()
        Me.lblNewCoordinate = New System.Windows.Forms.Label()
        Me.grpCoordinates = New System.Windows.Forms.GroupBox()
        Me.lblTGT_EW = New System.Windows.Forms.Label()
        Me.lblTGT_NS = New System.Windows.Forms.Label()
        Me.lblIP_elv = New System.Windows.Forms.Label()
        Me.lblIP_E = New System.Windows.Forms.Label()
        Me.lblIP_N = New System.Windows.Forms.Label()
        Me.lblTGT_elv = New System.Windows.Forms.Label()
        Me.lblTGT_E = New System.Windows.Forms.Label()
        Me.lblTGT_N = New System.Windows.Forms.Label()
        Me.btnTE = New System.Windows.Forms.Button()
        Me.btnCamp = New System.Windows.Forms.Button()
        Me.lblIPelv = New System.Windows.Forms.Label()
        Me.lblTGTelv = New System.Windows.Forms.Label()
        Me.lblIPelv2 = New System.Windows.Forms.Label()
        Me.lblTGTelv2 = New System.Windows.Forms.Label()
        Me.lblIP_EW = New System.Windows.Forms.Label()
        Me.lblIP_NS = New System.Windows.Forms.Label()
        Me.numWaypoint = New System.Windows.Forms.NumericUpDown()
        Me.lblWaypoint = New System.Windows.Forms.Label()
        Me.lblTarget = New System.Windows.Forms.Label()
        Me.lblDeliveryMode = New System.Windows.Forms.Label()
        Me.lblExtraInfoHide = New System.Windows.Forms.Label()
        Me.pnlAdvanced = New System.Windows.Forms.Panel()
        Me.lblAttackHdgVal = New System.Windows.Forms.Label()
        Me.lblAngleOffVal = New System.Windows.Forms.Label()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.lbl60 = New System.Windows.Forms.Label()
        Me.lbl90 = New System.Windows.Forms.Label()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.lblE = New System.Windows.Forms.Label()
        Me.lblS = New System.Windows.Forms.Label()
        Me.lblW = New System.Windows.Forms.Label()
        Me.trbIngrSpd = New System.Windows.Forms.TrackBar()
        Me.lblN360 = New System.Windows.Forms.Label()
        Me.lblIngrCasVal = New System.Windows.Forms.Label()
        Me.lblN = New System.Windows.Forms.Label()
        Me.trbG = New System.Windows.Forms.TrackBar()
        Me.trbHeading = New System.Windows.Forms.TrackBar()
        Me.lblVrpToPupVal = New System.Windows.Forms.Label()
        Me.trbAngleOff = New System.Windows.Forms.TrackBar()
        Me.lblGVal = New System.Windows.Forms.Label()
        Me.lblTrackingTimeVal = New System.Windows.Forms.Label()
        Me.trbVrpToPup = New System.Windows.Forms.TrackBar()
        Me.trbTrackingTime = New System.Windows.Forms.TrackBar()
        Me.trbTurn = New System.Windows.Forms.TrackBar()
        Me.lblRelCasVal = New System.Windows.Forms.Label()
        Me.lblTurnVal = New System.Windows.Forms.Label()
        Me.trbReleaseSpd = New System.Windows.Forms.TrackBar()
        Me.lblReleaseHeightVal = New System.Windows.Forms.Label()
        Me.trbReleaseHeight = New System.Windows.Forms.TrackBar()
        Me.lblDiveAngleVal = New System.Windows.Forms.Label()
        Me.trbDiveAngle = New System.Windows.Forms.TrackBar()
        Me.lblTrackingTime = New System.Windows.Forms.Label()
        Me.lblReleaseHeight = New System.Windows.Forms.Label()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.lblDiveAngle = New System.Windows.Forms.Label()
        Me.lblKts = New System.Windows.Forms.Label()
        Me.pnlProfile = New System.Windows.Forms.Panel()
        Me.lblZoomText = New System.Windows.Forms.Label()
        Me.trbZoom = New System.Windows.Forms.TrackBar()
        Me.lblZoom = New System.Windows.Forms.Label()
        Me.btnPPTnr = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblVIP = New System.Windows.Forms.Label()
        Me.lblPUP = New System.Windows.Forms.Label()
        Me.lblOA1 = New System.Windows.Forms.Label()
        Me.lblOA2 = New System.Windows.Forms.Label()
        Me.btnSaveMap = New System.Windows.Forms.Button()
        Me.picSatView = New System.Windows.Forms.PictureBox()
        Me.picProfile = New System.Windows.Forms.PictureBox()
        Me.lblProfile = New System.Windows.Forms.Label()
        Me.pnlExtraInfo = New System.Windows.Forms.Panel()
        Me.btnSaveDTC = New System.Windows.Forms.Button()
        Me.lblFeet6 = New System.Windows.Forms.Label()
        Me.lblFeet5 = New System.Windows.Forms.Label()
        Me.lblFeet4 = New System.Windows.Forms.Label()
        Me.lblExtraInfo2 = New System.Windows.Forms.Label()
        Me.lblTASval = New System.Windows.Forms.Label()
        Me.lblTAS = New System.Windows.Forms.Label()
        Me.lblAODval = New System.Windows.Forms.Label()
        Me.lblAOD = New System.Windows.Forms.Label()
        Me.lblBombrangeVAl = New System.Windows.Forms.Label()
        Me.lblMAPVal = New System.Windows.Forms.Label()
        Me.lblMAP = New System.Windows.Forms.Label()
        Me.lblBombRange = New System.Windows.Forms.Label()
        Me.lblWheelRadius = New System.Windows.Forms.Label()
        Me.lblnm = New System.Windows.Forms.Label()
        Me.lblFeet3 = New System.Windows.Forms.Label()
        Me.lblFeet2 = New System.Windows.Forms.Label()
        Me.lblWheelRad = New System.Windows.Forms.Label()
        Me.pnlTheWheel = New System.Windows.Forms.Panel()
        Me.lblFeet1 = New System.Windows.Forms.Label()
        Me.lblTheWheel = New System.Windows.Forms.Label()
        Me.lblWheelElv = New System.Windows.Forms.Label()
        Me.lblWheelElevation = New System.Windows.Forms.Label()
        Me.lblSlantRangeNm = New System.Windows.Forms.Label()
        Me.lblSlantRangeFeet = New System.Windows.Forms.Label()
        Me.lblSlantRange = New System.Windows.Forms.Label()
        Me.lblVRPOA2wp = New System.Windows.Forms.Label()
        Me.lblOA2elv = New System.Windows.Forms.Label()
        Me.lblOA2rng = New System.Windows.Forms.Label()
        Me.lblOA2brg = New System.Windows.Forms.Label()
        Me.lblDEDoa2_52 = New System.Windows.Forms.Label()
        Me.lblVRPOA1wp = New System.Windows.Forms.Label()
        Me.lblDEDOA2elv1 = New System.Windows.Forms.Label()
        Me.lblOA1elv = New System.Windows.Forms.Label()
        Me.pnlDEDoa2 = New System.Windows.Forms.Panel()
        Me.lblDEDoa2_5 = New System.Windows.Forms.Label()
        Me.lblDEDoa2_4 = New System.Windows.Forms.Label()
        Me.lblDEDOA2_3 = New System.Windows.Forms.Label()
        Me.lblDEDoa2_1 = New System.Windows.Forms.Label()
        Me.lblOA1rng = New System.Windows.Forms.Label()
        Me.lblDED_VRP_2 = New System.Windows.Forms.Label()
        Me.lblVRPwp = New System.Windows.Forms.Label()
        Me.pnlDEDvrp = New System.Windows.Forms.Panel()
        Me.lblVRPelv = New System.Windows.Forms.Label()
        Me.lblVRPbrg = New System.Windows.Forms.Label()
        Me.lblVRPrng = New System.Windows.Forms.Label()
        Me.lblDEDOA1elv2 = New System.Windows.Forms.Label()
        Me.lblDEDOA1elv1 = New System.Windows.Forms.Label()
        Me.lblDEDTEMPelv = New System.Windows.Forms.Label()
        Me.lblDEDTEMP_1 = New System.Windows.Forms.Label()
        Me.lblDEDTEMPrng = New System.Windows.Forms.Label()
        Me.lblDEDTEMPtbrg = New System.Windows.Forms.Label()
        Me.lblOA1brg = New System.Windows.Forms.Label()
        Me.lblDEDoa1_52 = New System.Windows.Forms.Label()
        Me.lblDEDVRPelv1 = New System.Windows.Forms.Label()
        Me.lblDEDData = New System.Windows.Forms.Label()
        Me.pnlDEDData = New System.Windows.Forms.Panel()
        Me.lblPUPnmName = New System.Windows.Forms.Label()
        Me.lblPUPnm = New System.Windows.Forms.Label()
        Me.lblVRPnmName = New System.Windows.Forms.Label()
        Me.lblVRPnm = New System.Windows.Forms.Label()
        Me.lblOA2nmName = New System.Windows.Forms.Label()
        Me.lblOA1nmName = New System.Windows.Forms.Label()
        Me.lblOA1nm = New System.Windows.Forms.Label()
        Me.lblOA2nm = New System.Windows.Forms.Label()
        Me.lblTargetHUDval = New System.Windows.Forms.Label()
        Me.lblTargetHUD = New System.Windows.Forms.Label()
        Me.pnlDEDoa1 = New System.Windows.Forms.Panel()
        Me.lblDEDoa1_5 = New System.Windows.Forms.Label()
        Me.lblDEDoa1_3 = New System.Windows.Forms.Label()
        Me.lblDEDoa1_4 = New System.Windows.Forms.Label()
        Me.lblDEDoa1_1 = New System.Windows.Forms.Label()
        Me.pnlDEDvrppup = New System.Windows.Forms.Panel()
        Me.lblDED_VRPPUP_2 = New System.Windows.Forms.Label()
        Me.lblVRPPUPelv = New System.Windows.Forms.Label()
        Me.lblVRPPUPrng = New System.Windows.Forms.Label()
        Me.lblVRPPUPbrg = New System.Windows.Forms.Label()
        Me.lblDEDvrppup_52 = New System.Windows.Forms.Label()
        Me.lblDEDvip_51 = New System.Windows.Forms.Label()
        Me.lblDEDvrppup_5 = New System.Windows.Forms.Label()
        Me.lblDEDvrppup_4 = New System.Windows.Forms.Label()
        Me.lblDEDvrppup_3 = New System.Windows.Forms.Label()
        Me.lblVRPPUPwp = New System.Windows.Forms.Label()
        Me.lblDEDvrppup_1 = New System.Windows.Forms.Label()
        Me.lblExtraInfoShow = New System.Windows.Forms.Label()
        Me.lblExtraInfo = New System.Windows.Forms.Label()
        Me.pnlHighDrag = New System.Windows.Forms.Panel()
        Me.pnlLowDrag = New System.Windows.Forms.Panel()
        Me.lblLowDrag = New System.Windows.Forms.Label()
        Me.lblHighDrag = New System.Windows.Forms.Label()
        Me.lblBomb = New System.Windows.Forms.Label()
        Me.lblSelections = New System.Windows.Forms.Label()
        Me.pnlBomb_Up = New System.Windows.Forms.Panel()
        Me.pnlBomb_Down = New System.Windows.Forms.Panel()
        Me.pnlExtraInfo_Up = New System.Windows.Forms.Panel()
        Me.pnlSelections = New System.Windows.Forms.Panel()
        Me.pnlExtraInfo_Down = New System.Windows.Forms.Panel()
        Me.pnlName.SuspendLayout()
        Me.grpCoordinates.SuspendLayout()
        CType(Me.numWaypoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAdvanced.SuspendLayout()
        CType(Me.trbIngrSpd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbHeading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbAngleOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbVrpToPup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbTrackingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbTurn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbReleaseSpd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbReleaseHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbDiveAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProfile.SuspendLayout()
        CType(Me.trbZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picSatView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExtraInfo.SuspendLayout()
        Me.pnlTheWheel.SuspendLayout()
        Me.pnlDEDoa2.SuspendLayout()
        Me.pnlDEDvrp.SuspendLayout()
        Me.pnlDEDData.SuspendLayout()
        Me.pnlDEDoa1.SuspendLayout()
        Me.pnlDEDvrppup.SuspendLayout()
        Me.pnlSelections.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNm1
        '
        Me.lblNm1.AutoSize = True
        Me.lblNm1.BackColor = System.Drawing.Color.Transparent
        Me.lblNm1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNm1.Location = New System.Drawing.Point(415, 118)
        Me.lblNm1.Name = "lblNm1"
        Me.lblNm1.Size = New System.Drawing.Size(26, 16)
        Me.lblNm1.TabIndex = 134
        Me.lblNm1.Text = "nm"
        '
        'lblG
        '
        Me.lblG.AutoSize = True
        Me.lblG.BackColor = System.Drawing.Color.Transparent
        Me.lblG.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG.Location = New System.Drawing.Point(415, 70)
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(15, 16)
        Me.lblG.TabIndex = 133
        Me.lblG.Text = "g"
        '
        'lblSec1
        '
        Me.lblSec1.AutoSize = True
        Me.lblSec1.BackColor = System.Drawing.Color.Transparent
        Me.lblSec1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSec1.Location = New System.Drawing.Point(415, 287)
        Me.lblSec1.Name = "lblSec1"
        Me.lblSec1.Size = New System.Drawing.Size(29, 16)
        Me.lblSec1.TabIndex = 132
        Me.lblSec1.Text = "sec"
        '
        'lblFeet7
        '
        Me.lblFeet7.AutoSize = True
        Me.lblFeet7.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet7.Location = New System.Drawing.Point(415, 263)
        Me.lblFeet7.Name = "lblFeet7"
        Me.lblFeet7.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet7.TabIndex = 131
        Me.lblFeet7.Text = "feet"
        '
        'lblKTS2
        '
        Me.lblKTS2.AutoSize = True
        Me.lblKTS2.BackColor = System.Drawing.Color.Transparent
        Me.lblKTS2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKTS2.Location = New System.Drawing.Point(415, 46)
        Me.lblKTS2.Name = "lblKTS2"
        Me.lblKTS2.Size = New System.Drawing.Size(65, 16)
        Me.lblKTS2.TabIndex = 130
        Me.lblKTS2.Text = "kts (CAS)"
        '
        'lblKTS1
        '
        Me.lblKTS1.AutoSize = True
        Me.lblKTS1.BackColor = System.Drawing.Color.Transparent
        Me.lblKTS1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKTS1.Location = New System.Drawing.Point(415, 239)
        Me.lblKTS1.Name = "lblKTS1"
        Me.lblKTS1.Size = New System.Drawing.Size(65, 16)
        Me.lblKTS1.TabIndex = 129
        Me.lblKTS1.Text = "kts (CAS)"
        '
        'lblDeg4
        '
        Me.lblDeg4.AutoSize = True
        Me.lblDeg4.BackColor = System.Drawing.Color.Transparent
        Me.lblDeg4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeg4.Location = New System.Drawing.Point(220, 455)
        Me.lblDeg4.Name = "lblDeg4"
        Me.lblDeg4.Size = New System.Drawing.Size(29, 16)
        Me.lblDeg4.TabIndex = 128
        Me.lblDeg4.Text = "deg"
        '
        'lblDeg3
        '
        Me.lblDeg3.AutoSize = True
        Me.lblDeg3.BackColor = System.Drawing.Color.Transparent
        Me.lblDeg3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeg3.Location = New System.Drawing.Point(415, 409)
        Me.lblDeg3.Name = "lblDeg3"
        Me.lblDeg3.Size = New System.Drawing.Size(29, 16)
        Me.lblDeg3.TabIndex = 127
        Me.lblDeg3.Text = "deg"
        '
        'lblDeg2
        '
        Me.lblDeg2.AutoSize = True
        Me.lblDeg2.BackColor = System.Drawing.Color.Transparent
        Me.lblDeg2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeg2.Location = New System.Drawing.Point(415, 351)
        Me.lblDeg2.Name = "lblDeg2"
        Me.lblDeg2.Size = New System.Drawing.Size(29, 16)
        Me.lblDeg2.TabIndex = 126
        Me.lblDeg2.Text = "deg"
        '
        'lblDeg1
        '
        Me.lblDeg1.AutoSize = True
        Me.lblDeg1.BackColor = System.Drawing.Color.Transparent
        Me.lblDeg1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeg1.Location = New System.Drawing.Point(415, 215)
        Me.lblDeg1.Name = "lblDeg1"
        Me.lblDeg1.Size = New System.Drawing.Size(29, 16)
        Me.lblDeg1.TabIndex = 125
        Me.lblDeg1.Text = "deg"
        '
        'lblAdvIngAltVal
        '
        Me.lblAdvIngAltVal.AutoSize = True
        Me.lblAdvIngAltVal.BackColor = System.Drawing.Color.Transparent
        Me.lblAdvIngAltVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdvIngAltVal.Location = New System.Drawing.Point(244, 143)
        Me.lblAdvIngAltVal.Name = "lblAdvIngAltVal"
        Me.lblAdvIngAltVal.Size = New System.Drawing.Size(43, 16)
        Me.lblAdvIngAltVal.TabIndex = 124
        Me.lblAdvIngAltVal.Text = "20000"
        '
        'lblAdvIngAlt
        '
        Me.lblAdvIngAlt.AutoSize = True
        Me.lblAdvIngAlt.BackColor = System.Drawing.Color.Transparent
        Me.lblAdvIngAlt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdvIngAlt.Location = New System.Drawing.Point(36, 143)
        Me.lblAdvIngAlt.Name = "lblAdvIngAlt"
        Me.lblAdvIngAlt.Size = New System.Drawing.Size(70, 16)
        Me.lblAdvIngAlt.TabIndex = 123
        Me.lblAdvIngAlt.Text = "Ingress Alt"
        '
        'lblHeadings
        '
        Me.lblHeadings.AutoSize = True
        Me.lblHeadings.BackColor = System.Drawing.Color.Transparent
        Me.lblHeadings.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeadings.Location = New System.Drawing.Point(35, 321)
        Me.lblHeadings.Name = "lblHeadings"
        Me.lblHeadings.Size = New System.Drawing.Size(125, 19)
        Me.lblHeadings.TabIndex = 61
        Me.lblHeadings.Text = "Headings  Data"
        '
        'lblReleaseData
        '
        Me.lblReleaseData.AutoSize = True
        Me.lblReleaseData.BackColor = System.Drawing.Color.Transparent
        Me.lblReleaseData.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReleaseData.Location = New System.Drawing.Point(35, 185)
        Me.lblReleaseData.Name = "lblReleaseData"
        Me.lblReleaseData.Size = New System.Drawing.Size(113, 19)
        Me.lblReleaseData.TabIndex = 60
        Me.lblReleaseData.Text = "Release  Data"
        '
        'lblIngressData
        '
        Me.lblIngressData.AutoSize = True
        Me.lblIngressData.BackColor = System.Drawing.Color.Transparent
        Me.lblIngressData.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIngressData.Location = New System.Drawing.Point(35, 16)
        Me.lblIngressData.Name = "lblIngressData"
        Me.lblIngressData.Size = New System.Drawing.Size(109, 19)
        Me.lblIngressData.TabIndex = 59
        Me.lblIngressData.Text = "Ingress  Data"
        '
        'lblApproachHedVal
        '
        Me.lblApproachHedVal.BackColor = System.Drawing.Color.Transparent
        Me.lblApproachHedVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApproachHedVal.Location = New System.Drawing.Point(170, 455)
        Me.lblApproachHedVal.Name = "lblApproachHedVal"
        Me.lblApproachHedVal.Size = New System.Drawing.Size(48, 16)
        Me.lblApproachHedVal.TabIndex = 48
        Me.lblApproachHedVal.Text = "120"
        Me.lblApproachHedVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblApproachHed
        '
        Me.lblApproachHed.AutoSize = True
        Me.lblApproachHed.BackColor = System.Drawing.Color.Transparent
        Me.lblApproachHed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApproachHed.Location = New System.Drawing.Point(36, 455)
        Me.lblApproachHed.Name = "lblApproachHed"
        Me.lblApproachHed.Size = New System.Drawing.Size(114, 16)
        Me.lblApproachHed.TabIndex = 53
        Me.lblApproachHed.Text = "Approach Heading"
        '
        'lblAngleOffInput
        '
        Me.lblAngleOffInput.AutoSize = True
        Me.lblAngleOffInput.BackColor = System.Drawing.Color.Transparent
        Me.lblAngleOffInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngleOffInput.Location = New System.Drawing.Point(36, 351)
        Me.lblAngleOffInput.Name = "lblAngleOffInput"
        Me.lblAngleOffInput.Size = New System.Drawing.Size(61, 16)
        Me.lblAngleOffInput.TabIndex = 51
        Me.lblAngleOffInput.Text = "Angle Off"
        Me.lblAngleOffInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttackHed
        '
        Me.lblAttackHed.AutoSize = True
        Me.lblAttackHed.BackColor = System.Drawing.Color.Transparent
        Me.lblAttackHed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttackHed.Location = New System.Drawing.Point(36, 409)
        Me.lblAttackHed.Name = "lblAttackHed"
        Me.lblAttackHed.Size = New System.Drawing.Size(97, 16)
        Me.lblAttackHed.TabIndex = 50
        Me.lblAttackHed.Text = "Attack Heading"
        Me.lblAttackHed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVRPtoVRPPUP
        '
        Me.lblVRPtoVRPPUP.AutoSize = True
        Me.lblVRPtoVRPPUP.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPtoVRPPUP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPtoVRPPUP.Location = New System.Drawing.Point(36, 118)
        Me.lblVRPtoVRPPUP.Name = "lblVRPtoVRPPUP"
        Me.lblVRPtoVRPPUP.Size = New System.Drawing.Size(106, 16)
        Me.lblVRPtoVRPPUP.TabIndex = 45
        Me.lblVRPtoVRPPUP.Text = "VRP to PUP dist"
        Me.lblVRPtoVRPPUP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlName
        '
        Me.pnlName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlName.Controls.Add(Me.lblMode)
        Me.pnlName.Controls.Add(Me.lblShowProfile)
        Me.pnlName.Controls.Add(Me.lblHideSelections)
        Me.pnlName.Controls.Add(Me.lblShowSelections)
        Me.pnlName.Controls.Add(Me.lblName)
        Me.pnlName.Controls.Add(Me.pnlSelections_Up)
        Me.pnlName.Controls.Add(Me.pnlSelections_Middle)
        Me.pnlName.Controls.Add(Me.pnlSelections_Down)
        Me.pnlName.ForeColor = System.Drawing.Color.White
        Me.pnlName.Location = New System.Drawing.Point(13, 13)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(507, 70)
        Me.pnlName.TabIndex = 69
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.BackColor = System.Drawing.Color.Transparent
        Me.lblMode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.Location = New System.Drawing.Point(259, 27)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(38, 14)
        Me.lblMode.TabIndex = 53
        Me.lblMode.Text = "Mode"
        '
        'lblShowProfile
        '
        Me.lblShowProfile.AutoSize = True
        Me.lblShowProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblShowProfile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowProfile.Location = New System.Drawing.Point(364, 27)
        Me.lblShowProfile.Name = "lblShowProfile"
        Me.lblShowProfile.Size = New System.Drawing.Size(43, 14)
        Me.lblShowProfile.TabIndex = 43
        Me.lblShowProfile.Text = "Profile"
        '
        'lblHideSelections
        '
        Me.lblHideSelections.AutoSize = True
        Me.lblHideSelections.BackColor = System.Drawing.Color.Transparent
        Me.lblHideSelections.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHideSelections.Location = New System.Drawing.Point(364, 9)
        Me.lblHideSelections.Name = "lblHideSelections"
        Me.lblHideSelections.Size = New System.Drawing.Size(65, 14)
        Me.lblHideSelections.TabIndex = 41
        Me.lblHideSelections.Text = "Selections"
        '
        'lblShowSelections
        '
        Me.lblShowSelections.AutoSize = True
        Me.lblShowSelections.BackColor = System.Drawing.Color.Transparent
        Me.lblShowSelections.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowSelections.Location = New System.Drawing.Point(364, 45)
        Me.lblShowSelections.Name = "lblShowSelections"
        Me.lblShowSelections.Size = New System.Drawing.Size(53, 14)
        Me.lblShowSelections.TabIndex = 40
        Me.lblShowSelections.Text = "DED Data"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(52, 18)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(92, 32)
        Me.lblName.TabIndex = 37
        Me.lblName.Text = "HADB"
        '
        'pnlSelections_Up
        '
        Me.pnlSelections_Up.BackColor = System.Drawing.Color.Transparent
        Me.pnlSelections_Up.BackgroundImage = CType(resources.GetObject("pnlSelections_Up.BackgroundImage"), System.Drawing.Image)
        Me.pnlSelections_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSelections_Up.Location = New System.Drawing.Point(299, 5)
        Me.pnlSelections_Up.Name = "pnlSelections_Up"
        Me.pnlSelections_Up.Size = New System.Drawing.Size(62, 57)
        Me.pnlSelections_Up.TabIndex = 38
        '
        'pnlSelections_Middle
        '
        Me.pnlSelections_Middle.BackColor = System.Drawing.Color.Transparent
        Me.pnlSelections_Middle.BackgroundImage = CType(resources.GetObject("pnlSelections_Middle.BackgroundImage"), System.Drawing.Image)
        Me.pnlSelections_Middle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSelections_Middle.Location = New System.Drawing.Point(299, 5)
        Me.pnlSelections_Middle.Name = "pnlSelections_Middle"
        Me.pnlSelections_Middle.Size = New System.Drawing.Size(62, 57)
        Me.pnlSelections_Middle.TabIndex = 44
        '
        'pnlSelections_Down
        '
        Me.pnlSelections_Down.BackColor = System.Drawing.Color.Transparent
        Me.pnlSelections_Down.BackgroundImage = CType(resources.GetObject("pnlSelections_Down.BackgroundImage"), System.Drawing.Image)
        Me.pnlSelections_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSelections_Down.Location = New System.Drawing.Point(299, 5)
        Me.pnlSelections_Down.Name = "pnlSelections_Down"
        Me.pnlSelections_Down.Size = New System.Drawing.Size(62, 57)
        Me.pnlSelections_Down.TabIndex = 39
        '
        'lblTurnToTarget
        '
        Me.lblTurnToTarget.AutoSize = True
        Me.lblTurnToTarget.BackColor = System.Drawing.Color.Transparent
        Me.lblTurnToTarget.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTurnToTarget.Location = New System.Drawing.Point(36, 94)
        Me.lblTurnToTarget.Name = "lblTurnToTarget"
        Me.lblTurnToTarget.Size = New System.Drawing.Size(91, 16)
        Me.lblTurnToTarget.TabIndex = 39
        Me.lblTurnToTarget.Text = "Turn To Target"
        Me.lblTurnToTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPullingGs
        '
        Me.lblPullingGs.AutoSize = True
        Me.lblPullingGs.BackColor = System.Drawing.Color.Transparent
        Me.lblPullingGs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPullingGs.Location = New System.Drawing.Point(36, 70)
        Me.lblPullingGs.Name = "lblPullingGs"
        Me.lblPullingGs.Size = New System.Drawing.Size(70, 16)
        Me.lblPullingGs.TabIndex = 43
        Me.lblPullingGs.Text = "Pulling G's"
        Me.lblPullingGs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIngressSpeed
        '
        Me.lblIngressSpeed.AutoSize = True
        Me.lblIngressSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblIngressSpeed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIngressSpeed.Location = New System.Drawing.Point(36, 46)
        Me.lblIngressSpeed.Name = "lblIngressSpeed"
        Me.lblIngressSpeed.Size = New System.Drawing.Size(91, 16)
        Me.lblIngressSpeed.TabIndex = 44
        Me.lblIngressSpeed.Text = "Ingress Speed"
        Me.lblIngressSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNewCoordinate
        '
        Me.lblNewCoordinate.AutoSize = True
        Me.lblNewCoordinate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewCoordinate.Location = New System.Drawing.Point(47, 179)
        Me.lblNewCoordinate.Name = "lblNewCoordinate"
        Me.lblNewCoordinate.Size = New System.Drawing.Size(95, 16)
        Me.lblNewCoordinate.TabIndex = 162
        Me.lblNewCoordinate.Text = "IP Coordinate"
        '
        'grpCoordinates
        '
        Me.grpCoordinates.Controls.Add(Me.lblTGT_EW)
        Me.grpCoordinates.Controls.Add(Me.lblTGT_NS)
        Me.grpCoordinates.Controls.Add(Me.lblIP_elv)
        Me.grpCoordinates.Controls.Add(Me.lblIP_E)
        Me.grpCoordinates.Controls.Add(Me.lblIP_N)
        Me.grpCoordinates.Controls.Add(Me.lblTGT_elv)
        Me.grpCoordinates.Controls.Add(Me.lblTGT_E)
        Me.grpCoordinates.Controls.Add(Me.lblTGT_N)
        Me.grpCoordinates.Controls.Add(Me.btnTE)
        Me.grpCoordinates.Controls.Add(Me.btnCamp)
        Me.grpCoordinates.Controls.Add(Me.lblIPelv)
        Me.grpCoordinates.Controls.Add(Me.lblTGTelv)
        Me.grpCoordinates.Controls.Add(Me.lblIPelv2)
        Me.grpCoordinates.Controls.Add(Me.lblTGTelv2)
        Me.grpCoordinates.Controls.Add(Me.lblIP_EW)
        Me.grpCoordinates.Controls.Add(Me.lblIP_NS)
        Me.grpCoordinates.Controls.Add(Me.numWaypoint)
        Me.grpCoordinates.Controls.Add(Me.lblWaypoint)
        Me.grpCoordinates.Controls.Add(Me.lblNewCoordinate)
        Me.grpCoordinates.Controls.Add(Me.lblTarget)
        Me.grpCoordinates.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCoordinates.ForeColor = System.Drawing.Color.White
        Me.grpCoordinates.Location = New System.Drawing.Point(84, 246)
        Me.grpCoordinates.Name = "grpCoordinates"
        Me.grpCoordinates.Size = New System.Drawing.Size(264, 247)
        Me.grpCoordinates.TabIndex = 167
        Me.grpCoordinates.TabStop = False
        Me.grpCoordinates.Text = "Coordinates"
        '
        'lblTGT_EW
        '
        Me.lblTGT_EW.AutoSize = True
        Me.lblTGT_EW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGT_EW.Location = New System.Drawing.Point(40, 147)
        Me.lblTGT_EW.Name = "lblTGT_EW"
        Me.lblTGT_EW.Size = New System.Drawing.Size(13, 14)
        Me.lblTGT_EW.TabIndex = 190
        Me.lblTGT_EW.Text = "E"
        Me.lblTGT_EW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTGT_NS
        '
        Me.lblTGT_NS.AutoSize = True
        Me.lblTGT_NS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGT_NS.Location = New System.Drawing.Point(39, 125)
        Me.lblTGT_NS.Name = "lblTGT_NS"
        Me.lblTGT_NS.Size = New System.Drawing.Size(14, 14)
        Me.lblTGT_NS.TabIndex = 189
        Me.lblTGT_NS.Text = "N"
        Me.lblTGT_NS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIP_elv
        '
        Me.lblIP_elv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP_elv.Location = New System.Drawing.Point(148, 206)
        Me.lblIP_elv.Name = "lblIP_elv"
        Me.lblIP_elv.Size = New System.Drawing.Size(40, 20)
        Me.lblIP_elv.TabIndex = 196
        Me.lblIP_elv.Text = "0000"
        Me.lblIP_elv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIP_E
        '
        Me.lblIP_E.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP_E.Location = New System.Drawing.Point(51, 217)
        Me.lblIP_E.Name = "lblIP_E"
        Me.lblIP_E.Size = New System.Drawing.Size(64, 20)
        Me.lblIP_E.TabIndex = 195
        Me.lblIP_E.Text = "000,00.000"
        Me.lblIP_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIP_N
        '
        Me.lblIP_N.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP_N.Location = New System.Drawing.Point(51, 195)
        Me.lblIP_N.Name = "lblIP_N"
        Me.lblIP_N.Size = New System.Drawing.Size(64, 20)
        Me.lblIP_N.TabIndex = 194
        Me.lblIP_N.Text = "00,00.000"
        Me.lblIP_N.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTGT_elv
        '
        Me.lblTGT_elv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGT_elv.Location = New System.Drawing.Point(149, 132)
        Me.lblTGT_elv.Name = "lblTGT_elv"
        Me.lblTGT_elv.Size = New System.Drawing.Size(40, 20)
        Me.lblTGT_elv.TabIndex = 193
        Me.lblTGT_elv.Text = "0000"
        Me.lblTGT_elv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTGT_E
        '
        Me.lblTGT_E.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGT_E.Location = New System.Drawing.Point(51, 144)
        Me.lblTGT_E.Name = "lblTGT_E"
        Me.lblTGT_E.Size = New System.Drawing.Size(64, 20)
        Me.lblTGT_E.TabIndex = 192
        Me.lblTGT_E.Text = "000,00.000"
        Me.lblTGT_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTGT_N
        '
        Me.lblTGT_N.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGT_N.Location = New System.Drawing.Point(51, 122)
        Me.lblTGT_N.Name = "lblTGT_N"
        Me.lblTGT_N.Size = New System.Drawing.Size(64, 20)
        Me.lblTGT_N.TabIndex = 191
        Me.lblTGT_N.Text = "00,00.000"
        Me.lblTGT_N.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTE
        '
        Me.btnTE.BackColor = System.Drawing.SystemColors.Control
        Me.btnTE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTE.ForeColor = System.Drawing.Color.Black
        Me.btnTE.Location = New System.Drawing.Point(147, 27)
        Me.btnTE.Name = "btnTE"
        Me.btnTE.Size = New System.Drawing.Size(97, 33)
        Me.btnTE.TabIndex = 188
        Me.btnTE.Text = "TE"
        Me.btnTE.UseVisualStyleBackColor = True
        '
        'btnCamp
        '
        Me.btnCamp.BackColor = System.Drawing.SystemColors.Control
        Me.btnCamp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCamp.ForeColor = System.Drawing.Color.Black
        Me.btnCamp.Location = New System.Drawing.Point(20, 27)
        Me.btnCamp.Name = "btnCamp"
        Me.btnCamp.Size = New System.Drawing.Size(97, 33)
        Me.btnCamp.TabIndex = 187
        Me.btnCamp.Text = "Campaign"
        Me.btnCamp.UseVisualStyleBackColor = True
        '
        'lblIPelv
        '
        Me.lblIPelv.AutoSize = True
        Me.lblIPelv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPelv.Location = New System.Drawing.Point(128, 209)
        Me.lblIPelv.Name = "lblIPelv"
        Me.lblIPelv.Size = New System.Drawing.Size(24, 14)
        Me.lblIPelv.TabIndex = 186
        Me.lblIPelv.Text = "Elv:"
        '
        'lblTGTelv
        '
        Me.lblTGTelv.AutoSize = True
        Me.lblTGTelv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGTelv.Location = New System.Drawing.Point(128, 135)
        Me.lblTGTelv.Name = "lblTGTelv"
        Me.lblTGTelv.Size = New System.Drawing.Size(24, 14)
        Me.lblTGTelv.TabIndex = 185
        Me.lblTGTelv.Text = "Elv:"
        '
        'lblIPelv2
        '
        Me.lblIPelv2.AutoSize = True
        Me.lblIPelv2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPelv2.Location = New System.Drawing.Point(188, 209)
        Me.lblIPelv2.Name = "lblIPelv2"
        Me.lblIPelv2.Size = New System.Drawing.Size(26, 14)
        Me.lblIPelv2.TabIndex = 183
        Me.lblIPelv2.Text = "feet"
        '
        'lblTGTelv2
        '
        Me.lblTGTelv2.AutoSize = True
        Me.lblTGTelv2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGTelv2.Location = New System.Drawing.Point(188, 135)
        Me.lblTGTelv2.Name = "lblTGTelv2"
        Me.lblTGTelv2.Size = New System.Drawing.Size(26, 14)
        Me.lblTGTelv2.TabIndex = 181
        Me.lblTGTelv2.Text = "feet"
        '
        'lblIP_EW
        '
        Me.lblIP_EW.AutoSize = True
        Me.lblIP_EW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP_EW.Location = New System.Drawing.Point(39, 220)
        Me.lblIP_EW.Name = "lblIP_EW"
        Me.lblIP_EW.Size = New System.Drawing.Size(13, 14)
        Me.lblIP_EW.TabIndex = 180
        Me.lblIP_EW.Text = "E"
        Me.lblIP_EW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIP_NS
        '
        Me.lblIP_NS.AutoSize = True
        Me.lblIP_NS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP_NS.Location = New System.Drawing.Point(39, 198)
        Me.lblIP_NS.Name = "lblIP_NS"
        Me.lblIP_NS.Size = New System.Drawing.Size(14, 14)
        Me.lblIP_NS.TabIndex = 126
        Me.lblIP_NS.Text = "N"
        Me.lblIP_NS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numWaypoint
        '
        Me.numWaypoint.Location = New System.Drawing.Point(144, 74)
        Me.numWaypoint.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.numWaypoint.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numWaypoint.Name = "numWaypoint"
        Me.numWaypoint.Size = New System.Drawing.Size(34, 20)
        Me.numWaypoint.TabIndex = 164
        Me.numWaypoint.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblWaypoint
        '
        Me.lblWaypoint.AutoSize = True
        Me.lblWaypoint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaypoint.Location = New System.Drawing.Point(86, 77)
        Me.lblWaypoint.Name = "lblWaypoint"
        Me.lblWaypoint.Size = New System.Drawing.Size(58, 14)
        Me.lblWaypoint.TabIndex = 163
        Me.lblWaypoint.Text = "TGT STPT:"
        '
        'lblTarget
        '
        Me.lblTarget.AutoSize = True
        Me.lblTarget.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarget.Location = New System.Drawing.Point(47, 101)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(123, 16)
        Me.lblTarget.TabIndex = 161
        Me.lblTarget.Text = "Target Coordinate"
        '
        'lblDeliveryMode
        '
        Me.lblDeliveryMode.AutoSize = True
        Me.lblDeliveryMode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeliveryMode.Location = New System.Drawing.Point(126, 547)
        Me.lblDeliveryMode.Name = "lblDeliveryMode"
        Me.lblDeliveryMode.Size = New System.Drawing.Size(180, 14)
        Me.lblDeliveryMode.TabIndex = 68
        Me.lblDeliveryMode.Text = "Use CCIP or CCRP as Delivery Mode"
        '
        'lblExtraInfoHide
        '
        Me.lblExtraInfoHide.AutoSize = True
        Me.lblExtraInfoHide.BackColor = System.Drawing.Color.Transparent
        Me.lblExtraInfoHide.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraInfoHide.Location = New System.Drawing.Point(168, 70)
        Me.lblExtraInfoHide.Name = "lblExtraInfoHide"
        Me.lblExtraInfoHide.Size = New System.Drawing.Size(31, 14)
        Me.lblExtraInfoHide.TabIndex = 66
        Me.lblExtraInfoHide.Text = "Hide"
        '
        'pnlAdvanced
        '
        Me.pnlAdvanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlAdvanced.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlAdvanced.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAdvanced.Controls.Add(Me.lblIngressData)
        Me.pnlAdvanced.Controls.Add(Me.lblIngressSpeed)
        Me.pnlAdvanced.Controls.Add(Me.lblAttackHdgVal)
        Me.pnlAdvanced.Controls.Add(Me.lblPullingGs)
        Me.pnlAdvanced.Controls.Add(Me.lblAngleOffVal)
        Me.pnlAdvanced.Controls.Add(Me.lblTurnToTarget)
        Me.pnlAdvanced.Controls.Add(Me.lbl30)
        Me.pnlAdvanced.Controls.Add(Me.lblVRPtoVRPPUP)
        Me.pnlAdvanced.Controls.Add(Me.lbl60)
        Me.pnlAdvanced.Controls.Add(Me.lblAdvIngAlt)
        Me.pnlAdvanced.Controls.Add(Me.lbl90)
        Me.pnlAdvanced.Controls.Add(Me.lblAdvIngAltVal)
        Me.pnlAdvanced.Controls.Add(Me.lbl0)
        Me.pnlAdvanced.Controls.Add(Me.lblKTS2)
        Me.pnlAdvanced.Controls.Add(Me.lblE)
        Me.pnlAdvanced.Controls.Add(Me.lblG)
        Me.pnlAdvanced.Controls.Add(Me.lblS)
        Me.pnlAdvanced.Controls.Add(Me.lblNm1)
        Me.pnlAdvanced.Controls.Add(Me.lblW)
        Me.pnlAdvanced.Controls.Add(Me.trbIngrSpd)
        Me.pnlAdvanced.Controls.Add(Me.lblN360)
        Me.pnlAdvanced.Controls.Add(Me.lblIngrCasVal)
        Me.pnlAdvanced.Controls.Add(Me.lblN)
        Me.pnlAdvanced.Controls.Add(Me.trbG)
        Me.pnlAdvanced.Controls.Add(Me.trbHeading)
        Me.pnlAdvanced.Controls.Add(Me.lblVrpToPupVal)
        Me.pnlAdvanced.Controls.Add(Me.trbAngleOff)
        Me.pnlAdvanced.Controls.Add(Me.lblGVal)
        Me.pnlAdvanced.Controls.Add(Me.lblTrackingTimeVal)
        Me.pnlAdvanced.Controls.Add(Me.trbVrpToPup)
        Me.pnlAdvanced.Controls.Add(Me.trbTrackingTime)
        Me.pnlAdvanced.Controls.Add(Me.trbTurn)
        Me.pnlAdvanced.Controls.Add(Me.lblRelCasVal)
        Me.pnlAdvanced.Controls.Add(Me.lblTurnVal)
        Me.pnlAdvanced.Controls.Add(Me.trbReleaseSpd)
        Me.pnlAdvanced.Controls.Add(Me.lblReleaseHeightVal)
        Me.pnlAdvanced.Controls.Add(Me.trbReleaseHeight)
        Me.pnlAdvanced.Controls.Add(Me.lblDiveAngleVal)
        Me.pnlAdvanced.Controls.Add(Me.trbDiveAngle)
        Me.pnlAdvanced.Controls.Add(Me.lblSec1)
        Me.pnlAdvanced.Controls.Add(Me.lblFeet7)
        Me.pnlAdvanced.Controls.Add(Me.lblKTS1)
        Me.pnlAdvanced.Controls.Add(Me.lblDeg4)
        Me.pnlAdvanced.Controls.Add(Me.lblDeg3)
        Me.pnlAdvanced.Controls.Add(Me.lblDeg2)
        Me.pnlAdvanced.Controls.Add(Me.lblDeg1)
        Me.pnlAdvanced.Controls.Add(Me.lblHeadings)
        Me.pnlAdvanced.Controls.Add(Me.lblReleaseData)
        Me.pnlAdvanced.Controls.Add(Me.lblApproachHedVal)
        Me.pnlAdvanced.Controls.Add(Me.lblApproachHed)
        Me.pnlAdvanced.Controls.Add(Me.lblAngleOffInput)
        Me.pnlAdvanced.Controls.Add(Me.lblAttackHed)
        Me.pnlAdvanced.Controls.Add(Me.lblTrackingTime)
        Me.pnlAdvanced.Controls.Add(Me.lblReleaseHeight)
        Me.pnlAdvanced.Controls.Add(Me.lblSpeed)
        Me.pnlAdvanced.Controls.Add(Me.lblDiveAngle)
        Me.pnlAdvanced.ForeColor = System.Drawing.Color.White
        Me.pnlAdvanced.Location = New System.Drawing.Point(13, 89)
        Me.pnlAdvanced.Name = "pnlAdvanced"
        Me.pnlAdvanced.Size = New System.Drawing.Size(507, 488)
        Me.pnlAdvanced.TabIndex = 72
        '
        'lblAttackHdgVal
        '
        Me.lblAttackHdgVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttackHdgVal.Location = New System.Drawing.Point(379, 409)
        Me.lblAttackHdgVal.Name = "lblAttackHdgVal"
        Me.lblAttackHdgVal.Size = New System.Drawing.Size(39, 13)
        Me.lblAttackHdgVal.TabIndex = 217
        Me.lblAttackHdgVal.Text = "5"
        Me.lblAttackHdgVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAngleOffVal
        '
        Me.lblAngleOffVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngleOffVal.Location = New System.Drawing.Point(379, 351)
        Me.lblAngleOffVal.Name = "lblAngleOffVal"
        Me.lblAngleOffVal.Size = New System.Drawing.Size(39, 13)
        Me.lblAngleOffVal.TabIndex = 216
        Me.lblAngleOffVal.Text = "30"
        Me.lblAngleOffVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl30
        '
        Me.lbl30.AutoSize = True
        Me.lbl30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl30.Location = New System.Drawing.Point(224, 377)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Size = New System.Drawing.Size(22, 16)
        Me.lbl30.TabIndex = 215
        Me.lbl30.Text = "30"
        '
        'lbl60
        '
        Me.lbl60.AutoSize = True
        Me.lbl60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl60.Location = New System.Drawing.Point(292, 377)
        Me.lbl60.Name = "lbl60"
        Me.lbl60.Size = New System.Drawing.Size(22, 16)
        Me.lbl60.TabIndex = 214
        Me.lbl60.Text = "60"
        '
        'lbl90
        '
        Me.lbl90.AutoSize = True
        Me.lbl90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl90.Location = New System.Drawing.Point(359, 377)
        Me.lbl90.Name = "lbl90"
        Me.lbl90.Size = New System.Drawing.Size(22, 16)
        Me.lbl90.TabIndex = 213
        Me.lbl90.Text = "90"
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0.Location = New System.Drawing.Point(160, 377)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(15, 16)
        Me.lbl0.TabIndex = 212
        Me.lbl0.Text = "0"
        '
        'lblE
        '
        Me.lblE.AutoSize = True
        Me.lblE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE.Location = New System.Drawing.Point(209, 435)
        Me.lblE.Name = "lblE"
        Me.lblE.Size = New System.Drawing.Size(17, 16)
        Me.lblE.TabIndex = 211
        Me.lblE.Text = "E"
        '
        'lblS
        '
        Me.lblS.AutoSize = True
        Me.lblS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS.Location = New System.Drawing.Point(260, 435)
        Me.lblS.Name = "lblS"
        Me.lblS.Size = New System.Drawing.Size(17, 16)
        Me.lblS.TabIndex = 210
        Me.lblS.Text = "S"
        '
        'lblW
        '
        Me.lblW.AutoSize = True
        Me.lblW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblW.Location = New System.Drawing.Point(309, 435)
        Me.lblW.Name = "lblW"
        Me.lblW.Size = New System.Drawing.Size(21, 16)
        Me.lblW.TabIndex = 209
        Me.lblW.Text = "W"
        '
        'trbIngrSpd
        '
        Me.trbIngrSpd.AutoSize = False
        Me.trbIngrSpd.LargeChange = 1
        Me.trbIngrSpd.Location = New System.Drawing.Point(145, 43)
        Me.trbIngrSpd.Maximum = 55
        Me.trbIngrSpd.Minimum = 30
        Me.trbIngrSpd.Name = "trbIngrSpd"
        Me.trbIngrSpd.Size = New System.Drawing.Size(230, 22)
        Me.trbIngrSpd.TabIndex = 188
        Me.trbIngrSpd.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbIngrSpd.Value = 45
        '
        'lblN360
        '
        Me.lblN360.AutoSize = True
        Me.lblN360.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN360.Location = New System.Drawing.Point(362, 435)
        Me.lblN360.Name = "lblN360"
        Me.lblN360.Size = New System.Drawing.Size(17, 16)
        Me.lblN360.TabIndex = 208
        Me.lblN360.Text = "N"
        '
        'lblIngrCasVal
        '
        Me.lblIngrCasVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIngrCasVal.Location = New System.Drawing.Point(379, 46)
        Me.lblIngrCasVal.Name = "lblIngrCasVal"
        Me.lblIngrCasVal.Size = New System.Drawing.Size(39, 13)
        Me.lblIngrCasVal.TabIndex = 189
        Me.lblIngrCasVal.Text = "300"
        Me.lblIngrCasVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblN
        '
        Me.lblN.AutoSize = True
        Me.lblN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN.Location = New System.Drawing.Point(159, 435)
        Me.lblN.Name = "lblN"
        Me.lblN.Size = New System.Drawing.Size(17, 16)
        Me.lblN.TabIndex = 207
        Me.lblN.Text = "N"
        '
        'trbG
        '
        Me.trbG.AutoSize = False
        Me.trbG.LargeChange = 1
        Me.trbG.Location = New System.Drawing.Point(145, 67)
        Me.trbG.Maximum = 6
        Me.trbG.Minimum = 2
        Me.trbG.Name = "trbG"
        Me.trbG.Size = New System.Drawing.Size(230, 22)
        Me.trbG.TabIndex = 190
        Me.trbG.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbG.Value = 6
        '
        'trbHeading
        '
        Me.trbHeading.AutoSize = False
        Me.trbHeading.LargeChange = 1
        Me.trbHeading.Location = New System.Drawing.Point(153, 406)
        Me.trbHeading.Maximum = 360
        Me.trbHeading.Name = "trbHeading"
        Me.trbHeading.Size = New System.Drawing.Size(230, 32)
        Me.trbHeading.TabIndex = 206
        Me.trbHeading.TickFrequency = 90
        Me.trbHeading.Value = 6
        '
        'lblVrpToPupVal
        '
        Me.lblVrpToPupVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVrpToPupVal.Location = New System.Drawing.Point(379, 118)
        Me.lblVrpToPupVal.Name = "lblVrpToPupVal"
        Me.lblVrpToPupVal.Size = New System.Drawing.Size(39, 13)
        Me.lblVrpToPupVal.TabIndex = 195
        Me.lblVrpToPupVal.Text = "5"
        Me.lblVrpToPupVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbAngleOff
        '
        Me.trbAngleOff.AutoSize = False
        Me.trbAngleOff.LargeChange = 1
        Me.trbAngleOff.Location = New System.Drawing.Point(153, 348)
        Me.trbAngleOff.Maximum = 90
        Me.trbAngleOff.Name = "trbAngleOff"
        Me.trbAngleOff.Size = New System.Drawing.Size(230, 32)
        Me.trbAngleOff.TabIndex = 205
        Me.trbAngleOff.TickFrequency = 30
        Me.trbAngleOff.Value = 10
        '
        'lblGVal
        '
        Me.lblGVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVal.Location = New System.Drawing.Point(379, 70)
        Me.lblGVal.Name = "lblGVal"
        Me.lblGVal.Size = New System.Drawing.Size(39, 13)
        Me.lblGVal.TabIndex = 191
        Me.lblGVal.Text = "5"
        Me.lblGVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTrackingTimeVal
        '
        Me.lblTrackingTimeVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrackingTimeVal.Location = New System.Drawing.Point(379, 287)
        Me.lblTrackingTimeVal.Name = "lblTrackingTimeVal"
        Me.lblTrackingTimeVal.Size = New System.Drawing.Size(39, 13)
        Me.lblTrackingTimeVal.TabIndex = 164
        Me.lblTrackingTimeVal.Text = "5"
        Me.lblTrackingTimeVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbVrpToPup
        '
        Me.trbVrpToPup.AutoSize = False
        Me.trbVrpToPup.LargeChange = 1
        Me.trbVrpToPup.Location = New System.Drawing.Point(145, 115)
        Me.trbVrpToPup.Maximum = 5
        Me.trbVrpToPup.Minimum = 1
        Me.trbVrpToPup.Name = "trbVrpToPup"
        Me.trbVrpToPup.Size = New System.Drawing.Size(230, 22)
        Me.trbVrpToPup.TabIndex = 194
        Me.trbVrpToPup.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbVrpToPup.Value = 5
        '
        'trbTrackingTime
        '
        Me.trbTrackingTime.AutoSize = False
        Me.trbTrackingTime.LargeChange = 1
        Me.trbTrackingTime.Location = New System.Drawing.Point(145, 284)
        Me.trbTrackingTime.Minimum = 1
        Me.trbTrackingTime.Name = "trbTrackingTime"
        Me.trbTrackingTime.Size = New System.Drawing.Size(230, 22)
        Me.trbTrackingTime.TabIndex = 163
        Me.trbTrackingTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbTrackingTime.Value = 10
        '
        'trbTurn
        '
        Me.trbTurn.AutoSize = False
        Me.trbTurn.LargeChange = 1
        Me.trbTurn.Location = New System.Drawing.Point(146, 90)
        Me.trbTurn.Maximum = 1
        Me.trbTurn.Name = "trbTurn"
        Me.trbTurn.Size = New System.Drawing.Size(230, 22)
        Me.trbTurn.TabIndex = 192
        Me.trbTurn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbTurn.Value = 1
        '
        'lblRelCasVal
        '
        Me.lblRelCasVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelCasVal.Location = New System.Drawing.Point(379, 239)
        Me.lblRelCasVal.Name = "lblRelCasVal"
        Me.lblRelCasVal.Size = New System.Drawing.Size(39, 13)
        Me.lblRelCasVal.TabIndex = 162
        Me.lblRelCasVal.Text = "300"
        Me.lblRelCasVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTurnVal
        '
        Me.lblTurnVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTurnVal.Location = New System.Drawing.Point(379, 94)
        Me.lblTurnVal.Name = "lblTurnVal"
        Me.lblTurnVal.Size = New System.Drawing.Size(39, 18)
        Me.lblTurnVal.TabIndex = 193
        Me.lblTurnVal.Text = "Right"
        Me.lblTurnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbReleaseSpd
        '
        Me.trbReleaseSpd.AutoSize = False
        Me.trbReleaseSpd.LargeChange = 1
        Me.trbReleaseSpd.Location = New System.Drawing.Point(145, 236)
        Me.trbReleaseSpd.Maximum = 55
        Me.trbReleaseSpd.Minimum = 30
        Me.trbReleaseSpd.Name = "trbReleaseSpd"
        Me.trbReleaseSpd.Size = New System.Drawing.Size(230, 22)
        Me.trbReleaseSpd.TabIndex = 161
        Me.trbReleaseSpd.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbReleaseSpd.Value = 45
        '
        'lblReleaseHeightVal
        '
        Me.lblReleaseHeightVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReleaseHeightVal.Location = New System.Drawing.Point(369, 263)
        Me.lblReleaseHeightVal.Name = "lblReleaseHeightVal"
        Me.lblReleaseHeightVal.Size = New System.Drawing.Size(49, 13)
        Me.lblReleaseHeightVal.TabIndex = 160
        Me.lblReleaseHeightVal.Text = "10000"
        Me.lblReleaseHeightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbReleaseHeight
        '
        Me.trbReleaseHeight.AutoSize = False
        Me.trbReleaseHeight.LargeChange = 1
        Me.trbReleaseHeight.Location = New System.Drawing.Point(145, 260)
        Me.trbReleaseHeight.Maximum = 100
        Me.trbReleaseHeight.Minimum = 1
        Me.trbReleaseHeight.Name = "trbReleaseHeight"
        Me.trbReleaseHeight.Size = New System.Drawing.Size(230, 22)
        Me.trbReleaseHeight.TabIndex = 159
        Me.trbReleaseHeight.TickFrequency = 100
        Me.trbReleaseHeight.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbReleaseHeight.Value = 100
        '
        'lblDiveAngleVal
        '
        Me.lblDiveAngleVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiveAngleVal.Location = New System.Drawing.Point(379, 215)
        Me.lblDiveAngleVal.Name = "lblDiveAngleVal"
        Me.lblDiveAngleVal.Size = New System.Drawing.Size(39, 13)
        Me.lblDiveAngleVal.TabIndex = 158
        Me.lblDiveAngleVal.Text = "30"
        Me.lblDiveAngleVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbDiveAngle
        '
        Me.trbDiveAngle.AutoSize = False
        Me.trbDiveAngle.LargeChange = 1
        Me.trbDiveAngle.Location = New System.Drawing.Point(145, 212)
        Me.trbDiveAngle.Maximum = 45
        Me.trbDiveAngle.Minimum = 10
        Me.trbDiveAngle.Name = "trbDiveAngle"
        Me.trbDiveAngle.Size = New System.Drawing.Size(230, 22)
        Me.trbDiveAngle.TabIndex = 157
        Me.trbDiveAngle.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbDiveAngle.Value = 10
        '
        'lblTrackingTime
        '
        Me.lblTrackingTime.AutoSize = True
        Me.lblTrackingTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTrackingTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrackingTime.Location = New System.Drawing.Point(36, 287)
        Me.lblTrackingTime.Name = "lblTrackingTime"
        Me.lblTrackingTime.Size = New System.Drawing.Size(89, 16)
        Me.lblTrackingTime.TabIndex = 14
        Me.lblTrackingTime.Text = "Tracking Time"
        Me.lblTrackingTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReleaseHeight
        '
        Me.lblReleaseHeight.AutoSize = True
        Me.lblReleaseHeight.BackColor = System.Drawing.Color.Transparent
        Me.lblReleaseHeight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReleaseHeight.Location = New System.Drawing.Point(36, 263)
        Me.lblReleaseHeight.Name = "lblReleaseHeight"
        Me.lblReleaseHeight.Size = New System.Drawing.Size(96, 16)
        Me.lblReleaseHeight.TabIndex = 13
        Me.lblReleaseHeight.Text = "Release Height"
        Me.lblReleaseHeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeed.Location = New System.Drawing.Point(36, 239)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(96, 16)
        Me.lblSpeed.TabIndex = 12
        Me.lblSpeed.Text = "Release Speed"
        Me.lblSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiveAngle
        '
        Me.lblDiveAngle.AutoSize = True
        Me.lblDiveAngle.BackColor = System.Drawing.Color.Transparent
        Me.lblDiveAngle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiveAngle.Location = New System.Drawing.Point(36, 215)
        Me.lblDiveAngle.Name = "lblDiveAngle"
        Me.lblDiveAngle.Size = New System.Drawing.Size(69, 16)
        Me.lblDiveAngle.TabIndex = 10
        Me.lblDiveAngle.Text = "Dive Angle"
        Me.lblDiveAngle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKts
        '
        Me.lblKts.AutoSize = True
        Me.lblKts.BackColor = System.Drawing.Color.Transparent
        Me.lblKts.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKts.ForeColor = System.Drawing.Color.White
        Me.lblKts.Location = New System.Drawing.Point(201, 31)
        Me.lblKts.Name = "lblKts"
        Me.lblKts.Size = New System.Drawing.Size(26, 16)
        Me.lblKts.TabIndex = 88
        Me.lblKts.Text = "kts"
        '
        'pnlProfile
        '
        Me.pnlProfile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlProfile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlProfile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlProfile.Controls.Add(Me.lblZoomText)
        Me.pnlProfile.Controls.Add(Me.trbZoom)
        Me.pnlProfile.Controls.Add(Me.lblZoom)
        Me.pnlProfile.Controls.Add(Me.btnPPTnr)
        Me.pnlProfile.Controls.Add(Me.Panel1)
        Me.pnlProfile.Controls.Add(Me.btnSaveMap)
        Me.pnlProfile.Controls.Add(Me.picSatView)
        Me.pnlProfile.Controls.Add(Me.picProfile)
        Me.pnlProfile.Controls.Add(Me.lblProfile)
        Me.pnlProfile.ForeColor = System.Drawing.Color.White
        Me.pnlProfile.Location = New System.Drawing.Point(526, 13)
        Me.pnlProfile.Name = "pnlProfile"
        Me.pnlProfile.Size = New System.Drawing.Size(475, 670)
        Me.pnlProfile.TabIndex = 75
        '
        'lblZoomText
        '
        Me.lblZoomText.Location = New System.Drawing.Point(20, 643)
        Me.lblZoomText.Name = "lblZoomText"
        Me.lblZoomText.Size = New System.Drawing.Size(36, 14)
        Me.lblZoomText.TabIndex = 170
        Me.lblZoomText.Text = "Zoom"
        '
        'trbZoom
        '
        Me.trbZoom.AutoSize = False
        Me.trbZoom.LargeChange = 1
        Me.trbZoom.Location = New System.Drawing.Point(62, 639)
        Me.trbZoom.Maximum = 100
        Me.trbZoom.Name = "trbZoom"
        Me.trbZoom.Size = New System.Drawing.Size(346, 22)
        Me.trbZoom.TabIndex = 169
        Me.trbZoom.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbZoom.Value = 5
        '
        'lblZoom
        '
        Me.lblZoom.Location = New System.Drawing.Point(420, 643)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.Size = New System.Drawing.Size(36, 14)
        Me.lblZoom.TabIndex = 168
        Me.lblZoom.Text = "100%"
        '
        'btnPPTnr
        '
        Me.btnPPTnr.ForeColor = System.Drawing.Color.Black
        Me.btnPPTnr.Location = New System.Drawing.Point(16, 137)
        Me.btnPPTnr.Name = "btnPPTnr"
        Me.btnPPTnr.Size = New System.Drawing.Size(90, 23)
        Me.btnPPTnr.TabIndex = 147
        Me.btnPPTnr.Text = "Show PPT Nr"
        Me.btnPPTnr.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.lblVIP)
        Me.Panel1.Controls.Add(Me.lblPUP)
        Me.Panel1.Controls.Add(Me.lblOA1)
        Me.Panel1.Controls.Add(Me.lblOA2)
        Me.Panel1.Location = New System.Drawing.Point(16, 199)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(63, 34)
        Me.Panel1.TabIndex = 146
        '
        'lblVIP
        '
        Me.lblVIP.AutoSize = True
        Me.lblVIP.BackColor = System.Drawing.Color.Black
        Me.lblVIP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVIP.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblVIP.Location = New System.Drawing.Point(3, 3)
        Me.lblVIP.Name = "lblVIP"
        Me.lblVIP.Size = New System.Drawing.Size(28, 14)
        Me.lblVIP.TabIndex = 3
        Me.lblVIP.Text = "VRP"
        '
        'lblPUP
        '
        Me.lblPUP.AutoSize = True
        Me.lblPUP.BackColor = System.Drawing.Color.Black
        Me.lblPUP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPUP.ForeColor = System.Drawing.Color.Orange
        Me.lblPUP.Location = New System.Drawing.Point(3, 17)
        Me.lblPUP.Name = "lblPUP"
        Me.lblPUP.Size = New System.Drawing.Size(26, 14)
        Me.lblPUP.TabIndex = 4
        Me.lblPUP.Text = "PUP"
        '
        'lblOA1
        '
        Me.lblOA1.AutoSize = True
        Me.lblOA1.BackColor = System.Drawing.Color.Black
        Me.lblOA1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1.ForeColor = System.Drawing.Color.Magenta
        Me.lblOA1.Location = New System.Drawing.Point(31, 3)
        Me.lblOA1.Name = "lblOA1"
        Me.lblOA1.Size = New System.Drawing.Size(29, 14)
        Me.lblOA1.TabIndex = 5
        Me.lblOA1.Text = "OA1"
        '
        'lblOA2
        '
        Me.lblOA2.AutoSize = True
        Me.lblOA2.BackColor = System.Drawing.Color.Black
        Me.lblOA2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2.ForeColor = System.Drawing.Color.White
        Me.lblOA2.Location = New System.Drawing.Point(31, 17)
        Me.lblOA2.Name = "lblOA2"
        Me.lblOA2.Size = New System.Drawing.Size(29, 14)
        Me.lblOA2.TabIndex = 6
        Me.lblOA2.Text = "OA2"
        '
        'btnSaveMap
        '
        Me.btnSaveMap.ForeColor = System.Drawing.Color.Black
        Me.btnSaveMap.Location = New System.Drawing.Point(16, 164)
        Me.btnSaveMap.Name = "btnSaveMap"
        Me.btnSaveMap.Size = New System.Drawing.Size(90, 23)
        Me.btnSaveMap.TabIndex = 145
        Me.btnSaveMap.Text = "Save Map"
        Me.btnSaveMap.UseVisualStyleBackColor = True
        '
        'picSatView
        '
        Me.picSatView.BackColor = System.Drawing.Color.Black
        Me.picSatView.Location = New System.Drawing.Point(16, 199)
        Me.picSatView.Name = "picSatView"
        Me.picSatView.Size = New System.Drawing.Size(435, 435)
        Me.picSatView.TabIndex = 144
        Me.picSatView.TabStop = False
        '
        'picProfile
        '
        Me.picProfile.BackColor = System.Drawing.Color.White
        Me.picProfile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picProfile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picProfile.ErrorImage = Nothing
        Me.picProfile.InitialImage = Nothing
        Me.picProfile.Location = New System.Drawing.Point(126, 37)
        Me.picProfile.Name = "picProfile"
        Me.picProfile.Size = New System.Drawing.Size(324, 150)
        Me.picProfile.TabIndex = 58
        Me.picProfile.TabStop = False
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblProfile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfile.Location = New System.Drawing.Point(166, 12)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(101, 18)
        Me.lblProfile.TabIndex = 56
        Me.lblProfile.Text = "Profile  Panel"
        Me.lblProfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlExtraInfo
        '
        Me.pnlExtraInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlExtraInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlExtraInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlExtraInfo.Controls.Add(Me.btnSaveDTC)
        Me.pnlExtraInfo.Controls.Add(Me.lblKts)
        Me.pnlExtraInfo.Controls.Add(Me.lblFeet6)
        Me.pnlExtraInfo.Controls.Add(Me.lblFeet5)
        Me.pnlExtraInfo.Controls.Add(Me.lblFeet4)
        Me.pnlExtraInfo.Controls.Add(Me.lblExtraInfo2)
        Me.pnlExtraInfo.Controls.Add(Me.lblTASval)
        Me.pnlExtraInfo.Controls.Add(Me.lblTAS)
        Me.pnlExtraInfo.Controls.Add(Me.lblAODval)
        Me.pnlExtraInfo.Controls.Add(Me.lblAOD)
        Me.pnlExtraInfo.Controls.Add(Me.lblBombrangeVAl)
        Me.pnlExtraInfo.Controls.Add(Me.lblMAPVal)
        Me.pnlExtraInfo.Controls.Add(Me.lblMAP)
        Me.pnlExtraInfo.Controls.Add(Me.lblBombRange)
        Me.pnlExtraInfo.Location = New System.Drawing.Point(13, 585)
        Me.pnlExtraInfo.Name = "pnlExtraInfo"
        Me.pnlExtraInfo.Size = New System.Drawing.Size(507, 100)
        Me.pnlExtraInfo.TabIndex = 74
        '
        'btnSaveDTC
        '
        Me.btnSaveDTC.BackColor = System.Drawing.SystemColors.Control
        Me.btnSaveDTC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDTC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDTC.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDTC.Location = New System.Drawing.Point(324, 56)
        Me.btnSaveDTC.Name = "btnSaveDTC"
        Me.btnSaveDTC.Size = New System.Drawing.Size(108, 30)
        Me.btnSaveDTC.TabIndex = 167
        Me.btnSaveDTC.Text = "Save to DTC"
        Me.btnSaveDTC.UseVisualStyleBackColor = False
        '
        'lblFeet6
        '
        Me.lblFeet6.AutoSize = True
        Me.lblFeet6.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet6.ForeColor = System.Drawing.Color.White
        Me.lblFeet6.Location = New System.Drawing.Point(422, 29)
        Me.lblFeet6.Name = "lblFeet6"
        Me.lblFeet6.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet6.TabIndex = 87
        Me.lblFeet6.Text = "feet"
        '
        'lblFeet5
        '
        Me.lblFeet5.AutoSize = True
        Me.lblFeet5.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet5.ForeColor = System.Drawing.Color.White
        Me.lblFeet5.Location = New System.Drawing.Point(201, 65)
        Me.lblFeet5.Name = "lblFeet5"
        Me.lblFeet5.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet5.TabIndex = 86
        Me.lblFeet5.Text = "feet"
        '
        'lblFeet4
        '
        Me.lblFeet4.AutoSize = True
        Me.lblFeet4.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet4.ForeColor = System.Drawing.Color.White
        Me.lblFeet4.Location = New System.Drawing.Point(201, 48)
        Me.lblFeet4.Name = "lblFeet4"
        Me.lblFeet4.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet4.TabIndex = 85
        Me.lblFeet4.Text = "feet"
        '
        'lblExtraInfo2
        '
        Me.lblExtraInfo2.AutoSize = True
        Me.lblExtraInfo2.BackColor = System.Drawing.Color.Transparent
        Me.lblExtraInfo2.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraInfo2.ForeColor = System.Drawing.Color.White
        Me.lblExtraInfo2.Location = New System.Drawing.Point(35, 6)
        Me.lblExtraInfo2.Name = "lblExtraInfo2"
        Me.lblExtraInfo2.Size = New System.Drawing.Size(137, 19)
        Me.lblExtraInfo2.TabIndex = 83
        Me.lblExtraInfo2.Text = "Extra  Info  Panel"
        Me.lblExtraInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTASval
        '
        Me.lblTASval.BackColor = System.Drawing.Color.Transparent
        Me.lblTASval.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTASval.ForeColor = System.Drawing.Color.White
        Me.lblTASval.Location = New System.Drawing.Point(149, 31)
        Me.lblTASval.Name = "lblTASval"
        Me.lblTASval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTASval.Size = New System.Drawing.Size(50, 16)
        Me.lblTASval.TabIndex = 37
        Me.lblTASval.Text = "400"
        '
        'lblTAS
        '
        Me.lblTAS.AutoSize = True
        Me.lblTAS.BackColor = System.Drawing.Color.Transparent
        Me.lblTAS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAS.ForeColor = System.Drawing.Color.White
        Me.lblTAS.Location = New System.Drawing.Point(35, 29)
        Me.lblTAS.Name = "lblTAS"
        Me.lblTAS.Size = New System.Drawing.Size(94, 16)
        Me.lblTAS.TabIndex = 36
        Me.lblTAS.Text = "TAS at release"
        '
        'lblAODval
        '
        Me.lblAODval.BackColor = System.Drawing.Color.Transparent
        Me.lblAODval.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAODval.ForeColor = System.Drawing.Color.White
        Me.lblAODval.Location = New System.Drawing.Point(370, 29)
        Me.lblAODval.Name = "lblAODval"
        Me.lblAODval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAODval.Size = New System.Drawing.Size(50, 16)
        Me.lblAODval.TabIndex = 35
        Me.lblAODval.Text = "1"
        '
        'lblAOD
        '
        Me.lblAOD.AutoSize = True
        Me.lblAOD.BackColor = System.Drawing.Color.Transparent
        Me.lblAOD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAOD.ForeColor = System.Drawing.Color.White
        Me.lblAOD.Location = New System.Drawing.Point(296, 29)
        Me.lblAOD.Name = "lblAOD"
        Me.lblAOD.Size = New System.Drawing.Size(78, 16)
        Me.lblAOD.TabIndex = 34
        Me.lblAOD.Text = "Aim Off Dist"
        '
        'lblBombrangeVAl
        '
        Me.lblBombrangeVAl.BackColor = System.Drawing.Color.Transparent
        Me.lblBombrangeVAl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBombrangeVAl.ForeColor = System.Drawing.Color.White
        Me.lblBombrangeVAl.Location = New System.Drawing.Point(149, 65)
        Me.lblBombrangeVAl.Name = "lblBombrangeVAl"
        Me.lblBombrangeVAl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblBombrangeVAl.Size = New System.Drawing.Size(50, 16)
        Me.lblBombrangeVAl.TabIndex = 33
        Me.lblBombrangeVAl.Text = "1"
        '
        'lblMAPVal
        '
        Me.lblMAPVal.BackColor = System.Drawing.Color.Transparent
        Me.lblMAPVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAPVal.ForeColor = System.Drawing.Color.White
        Me.lblMAPVal.Location = New System.Drawing.Point(149, 48)
        Me.lblMAPVal.Name = "lblMAPVal"
        Me.lblMAPVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMAPVal.Size = New System.Drawing.Size(50, 16)
        Me.lblMAPVal.TabIndex = 32
        Me.lblMAPVal.Text = "1"
        '
        'lblMAP
        '
        Me.lblMAP.AutoSize = True
        Me.lblMAP.BackColor = System.Drawing.Color.Transparent
        Me.lblMAP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAP.ForeColor = System.Drawing.Color.White
        Me.lblMAP.Location = New System.Drawing.Point(35, 46)
        Me.lblMAP.Name = "lblMAP"
        Me.lblMAP.Size = New System.Drawing.Size(37, 16)
        Me.lblMAP.TabIndex = 30
        Me.lblMAP.Text = "MAP"
        '
        'lblBombRange
        '
        Me.lblBombRange.AutoSize = True
        Me.lblBombRange.BackColor = System.Drawing.Color.Transparent
        Me.lblBombRange.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBombRange.ForeColor = System.Drawing.Color.White
        Me.lblBombRange.Location = New System.Drawing.Point(35, 63)
        Me.lblBombRange.Name = "lblBombRange"
        Me.lblBombRange.Size = New System.Drawing.Size(79, 16)
        Me.lblBombRange.TabIndex = 31
        Me.lblBombRange.Text = "BombRange"
        '
        'lblWheelRadius
        '
        Me.lblWheelRadius.AutoSize = True
        Me.lblWheelRadius.BackColor = System.Drawing.Color.Transparent
        Me.lblWheelRadius.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWheelRadius.Location = New System.Drawing.Point(36, 31)
        Me.lblWheelRadius.Name = "lblWheelRadius"
        Me.lblWheelRadius.Size = New System.Drawing.Size(48, 16)
        Me.lblWheelRadius.TabIndex = 39
        Me.lblWheelRadius.Text = "Radius"
        '
        'lblnm
        '
        Me.lblnm.AutoSize = True
        Me.lblnm.BackColor = System.Drawing.Color.Transparent
        Me.lblnm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnm.Location = New System.Drawing.Point(264, 48)
        Me.lblnm.Name = "lblnm"
        Me.lblnm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblnm.Size = New System.Drawing.Size(26, 16)
        Me.lblnm.TabIndex = 87
        Me.lblnm.Text = "nm"
        '
        'lblFeet3
        '
        Me.lblFeet3.AutoSize = True
        Me.lblFeet3.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet3.Location = New System.Drawing.Point(197, 66)
        Me.lblFeet3.Name = "lblFeet3"
        Me.lblFeet3.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet3.TabIndex = 86
        Me.lblFeet3.Text = "feet"
        '
        'lblFeet2
        '
        Me.lblFeet2.AutoSize = True
        Me.lblFeet2.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet2.Location = New System.Drawing.Point(197, 48)
        Me.lblFeet2.Name = "lblFeet2"
        Me.lblFeet2.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet2.TabIndex = 85
        Me.lblFeet2.Text = "feet"
        '
        'lblWheelRad
        '
        Me.lblWheelRad.BackColor = System.Drawing.Color.Transparent
        Me.lblWheelRad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWheelRad.Location = New System.Drawing.Point(148, 31)
        Me.lblWheelRad.Name = "lblWheelRad"
        Me.lblWheelRad.Size = New System.Drawing.Size(48, 16)
        Me.lblWheelRad.TabIndex = 40
        Me.lblWheelRad.Text = "120"
        Me.lblWheelRad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlTheWheel
        '
        Me.pnlTheWheel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlTheWheel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlTheWheel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTheWheel.Controls.Add(Me.lblnm)
        Me.pnlTheWheel.Controls.Add(Me.lblFeet3)
        Me.pnlTheWheel.Controls.Add(Me.lblFeet2)
        Me.pnlTheWheel.Controls.Add(Me.lblFeet1)
        Me.pnlTheWheel.Controls.Add(Me.lblTheWheel)
        Me.pnlTheWheel.Controls.Add(Me.lblWheelElv)
        Me.pnlTheWheel.Controls.Add(Me.lblWheelElevation)
        Me.pnlTheWheel.Controls.Add(Me.lblSlantRangeNm)
        Me.pnlTheWheel.Controls.Add(Me.lblSlantRangeFeet)
        Me.pnlTheWheel.Controls.Add(Me.lblSlantRange)
        Me.pnlTheWheel.Controls.Add(Me.lblWheelRad)
        Me.pnlTheWheel.Controls.Add(Me.lblWheelRadius)
        Me.pnlTheWheel.ForeColor = System.Drawing.Color.White
        Me.pnlTheWheel.Location = New System.Drawing.Point(13, 585)
        Me.pnlTheWheel.Name = "pnlTheWheel"
        Me.pnlTheWheel.Size = New System.Drawing.Size(507, 100)
        Me.pnlTheWheel.TabIndex = 73
        '
        'lblFeet1
        '
        Me.lblFeet1.AutoSize = True
        Me.lblFeet1.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet1.Location = New System.Drawing.Point(197, 31)
        Me.lblFeet1.Name = "lblFeet1"
        Me.lblFeet1.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet1.TabIndex = 84
        Me.lblFeet1.Text = "feet"
        '
        'lblTheWheel
        '
        Me.lblTheWheel.AutoSize = True
        Me.lblTheWheel.BackColor = System.Drawing.Color.Transparent
        Me.lblTheWheel.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheWheel.Location = New System.Drawing.Point(35, 6)
        Me.lblTheWheel.Name = "lblTheWheel"
        Me.lblTheWheel.Size = New System.Drawing.Size(107, 19)
        Me.lblTheWheel.TabIndex = 83
        Me.lblTheWheel.Text = "Wheel  Panel"
        Me.lblTheWheel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWheelElv
        '
        Me.lblWheelElv.BackColor = System.Drawing.Color.Transparent
        Me.lblWheelElv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWheelElv.Location = New System.Drawing.Point(124, 66)
        Me.lblWheelElv.Name = "lblWheelElv"
        Me.lblWheelElv.Size = New System.Drawing.Size(72, 16)
        Me.lblWheelElv.TabIndex = 45
        Me.lblWheelElv.Text = "120"
        Me.lblWheelElv.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWheelElevation
        '
        Me.lblWheelElevation.AutoSize = True
        Me.lblWheelElevation.BackColor = System.Drawing.Color.Transparent
        Me.lblWheelElevation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWheelElevation.Location = New System.Drawing.Point(36, 66)
        Me.lblWheelElevation.Name = "lblWheelElevation"
        Me.lblWheelElevation.Size = New System.Drawing.Size(60, 16)
        Me.lblWheelElevation.TabIndex = 44
        Me.lblWheelElevation.Text = "Elevation"
        '
        'lblSlantRangeNm
        '
        Me.lblSlantRangeNm.BackColor = System.Drawing.Color.Transparent
        Me.lblSlantRangeNm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlantRangeNm.Location = New System.Drawing.Point(228, 48)
        Me.lblSlantRangeNm.Name = "lblSlantRangeNm"
        Me.lblSlantRangeNm.Size = New System.Drawing.Size(32, 16)
        Me.lblSlantRangeNm.TabIndex = 43
        Me.lblSlantRangeNm.Text = "120"
        Me.lblSlantRangeNm.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSlantRangeFeet
        '
        Me.lblSlantRangeFeet.BackColor = System.Drawing.Color.Transparent
        Me.lblSlantRangeFeet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlantRangeFeet.Location = New System.Drawing.Point(148, 48)
        Me.lblSlantRangeFeet.Name = "lblSlantRangeFeet"
        Me.lblSlantRangeFeet.Size = New System.Drawing.Size(48, 16)
        Me.lblSlantRangeFeet.TabIndex = 42
        Me.lblSlantRangeFeet.Text = "120"
        Me.lblSlantRangeFeet.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSlantRange
        '
        Me.lblSlantRange.AutoSize = True
        Me.lblSlantRange.BackColor = System.Drawing.Color.Transparent
        Me.lblSlantRange.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlantRange.Location = New System.Drawing.Point(36, 48)
        Me.lblSlantRange.Name = "lblSlantRange"
        Me.lblSlantRange.Size = New System.Drawing.Size(70, 16)
        Me.lblSlantRange.TabIndex = 41
        Me.lblSlantRange.Text = "Slantrange"
        '
        'lblVRPOA2wp
        '
        Me.lblVRPOA2wp.AutoSize = True
        Me.lblVRPOA2wp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPOA2wp.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPOA2wp.Location = New System.Drawing.Point(196, 8)
        Me.lblVRPOA2wp.Name = "lblVRPOA2wp"
        Me.lblVRPOA2wp.Size = New System.Drawing.Size(15, 16)
        Me.lblVRPOA2wp.TabIndex = 18
        Me.lblVRPOA2wp.Text = "5"
        '
        'lblOA2elv
        '
        Me.lblOA2elv.BackColor = System.Drawing.Color.Black
        Me.lblOA2elv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2elv.ForeColor = System.Drawing.Color.Yellow
        Me.lblOA2elv.Location = New System.Drawing.Point(94, 75)
        Me.lblOA2elv.Name = "lblOA2elv"
        Me.lblOA2elv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA2elv.Size = New System.Drawing.Size(64, 16)
        Me.lblOA2elv.TabIndex = 15
        Me.lblOA2elv.Text = "0"
        '
        'lblOA2rng
        '
        Me.lblOA2rng.BackColor = System.Drawing.Color.Black
        Me.lblOA2rng.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2rng.ForeColor = System.Drawing.Color.Yellow
        Me.lblOA2rng.Location = New System.Drawing.Point(78, 43)
        Me.lblOA2rng.Name = "lblOA2rng"
        Me.lblOA2rng.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA2rng.Size = New System.Drawing.Size(80, 16)
        Me.lblOA2rng.TabIndex = 13
        Me.lblOA2rng.Text = "1"
        '
        'lblOA2brg
        '
        Me.lblOA2brg.BackColor = System.Drawing.Color.Black
        Me.lblOA2brg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2brg.ForeColor = System.Drawing.Color.Yellow
        Me.lblOA2brg.Location = New System.Drawing.Point(78, 59)
        Me.lblOA2brg.Name = "lblOA2brg"
        Me.lblOA2brg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA2brg.Size = New System.Drawing.Size(80, 16)
        Me.lblOA2brg.TabIndex = 14
        Me.lblOA2brg.Text = "1"
        '
        'lblDEDoa2_52
        '
        Me.lblDEDoa2_52.AutoSize = True
        Me.lblDEDoa2_52.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDoa2_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa2_52.ForeColor = System.Drawing.Color.Black
        Me.lblDEDoa2_52.Location = New System.Drawing.Point(182, 75)
        Me.lblDEDoa2_52.Name = "lblDEDoa2_52"
        Me.lblDEDoa2_52.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDoa2_52.TabIndex = 12
        Me.lblDEDoa2_52.Text = "X"
        '
        'lblVRPOA1wp
        '
        Me.lblVRPOA1wp.AutoSize = True
        Me.lblVRPOA1wp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPOA1wp.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPOA1wp.Location = New System.Drawing.Point(196, 8)
        Me.lblVRPOA1wp.Name = "lblVRPOA1wp"
        Me.lblVRPOA1wp.Size = New System.Drawing.Size(15, 16)
        Me.lblVRPOA1wp.TabIndex = 17
        Me.lblVRPOA1wp.Text = "5"
        '
        'lblDEDOA2elv1
        '
        Me.lblDEDOA2elv1.AutoSize = True
        Me.lblDEDOA2elv1.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDOA2elv1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDOA2elv1.ForeColor = System.Drawing.Color.Black
        Me.lblDEDOA2elv1.Location = New System.Drawing.Point(78, 75)
        Me.lblDEDOA2elv1.Name = "lblDEDOA2elv1"
        Me.lblDEDOA2elv1.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDOA2elv1.TabIndex = 11
        Me.lblDEDOA2elv1.Text = "X"
        '
        'lblOA1elv
        '
        Me.lblOA1elv.BackColor = System.Drawing.Color.Black
        Me.lblOA1elv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1elv.ForeColor = System.Drawing.Color.Yellow
        Me.lblOA1elv.Location = New System.Drawing.Point(94, 75)
        Me.lblOA1elv.Name = "lblOA1elv"
        Me.lblOA1elv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA1elv.Size = New System.Drawing.Size(64, 16)
        Me.lblOA1elv.TabIndex = 16
        Me.lblOA1elv.Text = "1"
        '
        'pnlDEDoa2
        '
        Me.pnlDEDoa2.BackColor = System.Drawing.Color.Black
        Me.pnlDEDoa2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDEDoa2.Controls.Add(Me.lblVRPOA2wp)
        Me.pnlDEDoa2.Controls.Add(Me.lblOA2elv)
        Me.pnlDEDoa2.Controls.Add(Me.lblOA2brg)
        Me.pnlDEDoa2.Controls.Add(Me.lblOA2rng)
        Me.pnlDEDoa2.Controls.Add(Me.lblDEDoa2_52)
        Me.pnlDEDoa2.Controls.Add(Me.lblDEDOA2elv1)
        Me.pnlDEDoa2.Controls.Add(Me.lblDEDoa2_5)
        Me.pnlDEDoa2.Controls.Add(Me.lblDEDoa2_4)
        Me.pnlDEDoa2.Controls.Add(Me.lblDEDOA2_3)
        Me.pnlDEDoa2.Controls.Add(Me.lblDEDoa2_1)
        Me.pnlDEDoa2.Location = New System.Drawing.Point(95, 421)
        Me.pnlDEDoa2.Name = "pnlDEDoa2"
        Me.pnlDEDoa2.Size = New System.Drawing.Size(234, 96)
        Me.pnlDEDoa2.TabIndex = 19
        '
        'lblDEDoa2_5
        '
        Me.lblDEDoa2_5.AutoSize = True
        Me.lblDEDoa2_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa2_5.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDoa2_5.Location = New System.Drawing.Point(30, 75)
        Me.lblDEDoa2_5.Name = "lblDEDoa2_5"
        Me.lblDEDoa2_5.Size = New System.Drawing.Size(153, 16)
        Me.lblDEDoa2_5.TabIndex = 10
        Me.lblDEDoa2_5.Text = "ELEV                        FT"
        '
        'lblDEDoa2_4
        '
        Me.lblDEDoa2_4.AutoSize = True
        Me.lblDEDoa2_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa2_4.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDoa2_4.Location = New System.Drawing.Point(30, 59)
        Me.lblDEDoa2_4.Name = "lblDEDoa2_4"
        Me.lblDEDoa2_4.Size = New System.Drawing.Size(140, 16)
        Me.lblDEDoa2_4.TabIndex = 9
        Me.lblDEDoa2_4.Text = "TBRG                       °"
        '
        'lblDEDOA2_3
        '
        Me.lblDEDOA2_3.AutoSize = True
        Me.lblDEDOA2_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDOA2_3.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDOA2_3.Location = New System.Drawing.Point(30, 43)
        Me.lblDEDOA2_3.Name = "lblDEDOA2_3"
        Me.lblDEDOA2_3.Size = New System.Drawing.Size(151, 16)
        Me.lblDEDOA2_3.TabIndex = 8
        Me.lblDEDOA2_3.Text = "  RNG                       FT"
        '
        'lblDEDoa2_1
        '
        Me.lblDEDoa2_1.AutoSize = True
        Me.lblDEDoa2_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa2_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDoa2_1.Location = New System.Drawing.Point(68, 8)
        Me.lblDEDoa2_1.Name = "lblDEDoa2_1"
        Me.lblDEDoa2_1.Size = New System.Drawing.Size(88, 16)
        Me.lblDEDoa2_1.TabIndex = 0
        Me.lblDEDoa2_1.Text = "DEST     OA2"
        '
        'lblOA1rng
        '
        Me.lblOA1rng.BackColor = System.Drawing.Color.Black
        Me.lblOA1rng.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1rng.ForeColor = System.Drawing.Color.Yellow
        Me.lblOA1rng.Location = New System.Drawing.Point(78, 43)
        Me.lblOA1rng.Name = "lblOA1rng"
        Me.lblOA1rng.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA1rng.Size = New System.Drawing.Size(80, 16)
        Me.lblOA1rng.TabIndex = 15
        Me.lblOA1rng.Text = "1"
        '
        'lblDED_VRP_2
        '
        Me.lblDED_VRP_2.AutoSize = True
        Me.lblDED_VRP_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDED_VRP_2.ForeColor = System.Drawing.Color.Yellow
        Me.lblDED_VRP_2.Location = New System.Drawing.Point(30, 27)
        Me.lblDED_VRP_2.Name = "lblDED_VRP_2"
        Me.lblDED_VRP_2.Size = New System.Drawing.Size(35, 16)
        Me.lblDED_VRP_2.TabIndex = 15
        Me.lblDED_VRP_2.Text = "VRP"
        '
        'lblVRPwp
        '
        Me.lblVRPwp.AutoSize = True
        Me.lblVRPwp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPwp.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPwp.Location = New System.Drawing.Point(62, 27)
        Me.lblVRPwp.Name = "lblVRPwp"
        Me.lblVRPwp.Size = New System.Drawing.Size(15, 16)
        Me.lblVRPwp.TabIndex = 14
        Me.lblVRPwp.Text = "5"
        '
        'pnlDEDvrp
        '
        Me.pnlDEDvrp.BackColor = System.Drawing.Color.Black
        Me.pnlDEDvrp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDEDvrp.Controls.Add(Me.lblDED_VRP_2)
        Me.pnlDEDvrp.Controls.Add(Me.lblVRPwp)
        Me.pnlDEDvrp.Controls.Add(Me.lblVRPelv)
        Me.pnlDEDvrp.Controls.Add(Me.lblVRPbrg)
        Me.pnlDEDvrp.Controls.Add(Me.lblVRPrng)
        Me.pnlDEDvrp.Controls.Add(Me.lblDEDOA1elv2)
        Me.pnlDEDvrp.Controls.Add(Me.lblDEDOA1elv1)
        Me.pnlDEDvrp.Controls.Add(Me.lblDEDTEMPelv)
        Me.pnlDEDvrp.Controls.Add(Me.lblDEDTEMP_1)
        Me.pnlDEDvrp.Controls.Add(Me.lblDEDTEMPrng)
        Me.pnlDEDvrp.Controls.Add(Me.lblDEDTEMPtbrg)
        Me.pnlDEDvrp.Location = New System.Drawing.Point(95, 103)
        Me.pnlDEDvrp.Name = "pnlDEDvrp"
        Me.pnlDEDvrp.Size = New System.Drawing.Size(234, 96)
        Me.pnlDEDvrp.TabIndex = 18
        '
        'lblVRPelv
        '
        Me.lblVRPelv.BackColor = System.Drawing.Color.Black
        Me.lblVRPelv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPelv.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPelv.Location = New System.Drawing.Point(94, 75)
        Me.lblVRPelv.Name = "lblVRPelv"
        Me.lblVRPelv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPelv.Size = New System.Drawing.Size(64, 16)
        Me.lblVRPelv.TabIndex = 13
        Me.lblVRPelv.Text = "100"
        '
        'lblVRPbrg
        '
        Me.lblVRPbrg.BackColor = System.Drawing.Color.Black
        Me.lblVRPbrg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPbrg.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPbrg.Location = New System.Drawing.Point(78, 42)
        Me.lblVRPbrg.Name = "lblVRPbrg"
        Me.lblVRPbrg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPbrg.Size = New System.Drawing.Size(80, 16)
        Me.lblVRPbrg.TabIndex = 12
        Me.lblVRPbrg.Text = "1"
        '
        'lblVRPrng
        '
        Me.lblVRPrng.BackColor = System.Drawing.Color.Black
        Me.lblVRPrng.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPrng.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPrng.Location = New System.Drawing.Point(78, 58)
        Me.lblVRPrng.Name = "lblVRPrng"
        Me.lblVRPrng.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPrng.Size = New System.Drawing.Size(80, 16)
        Me.lblVRPrng.TabIndex = 11
        Me.lblVRPrng.Text = "1"
        '
        'lblDEDOA1elv2
        '
        Me.lblDEDOA1elv2.AutoSize = True
        Me.lblDEDOA1elv2.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDOA1elv2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDOA1elv2.ForeColor = System.Drawing.Color.Black
        Me.lblDEDOA1elv2.Location = New System.Drawing.Point(182, 75)
        Me.lblDEDOA1elv2.Name = "lblDEDOA1elv2"
        Me.lblDEDOA1elv2.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDOA1elv2.TabIndex = 10
        Me.lblDEDOA1elv2.Text = "X"
        '
        'lblDEDOA1elv1
        '
        Me.lblDEDOA1elv1.AutoSize = True
        Me.lblDEDOA1elv1.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDOA1elv1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDOA1elv1.ForeColor = System.Drawing.Color.Black
        Me.lblDEDOA1elv1.Location = New System.Drawing.Point(78, 75)
        Me.lblDEDOA1elv1.Name = "lblDEDOA1elv1"
        Me.lblDEDOA1elv1.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDOA1elv1.TabIndex = 9
        Me.lblDEDOA1elv1.Text = "X"
        '
        'lblDEDTEMPelv
        '
        Me.lblDEDTEMPelv.AutoSize = True
        Me.lblDEDTEMPelv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDTEMPelv.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDTEMPelv.Location = New System.Drawing.Point(30, 75)
        Me.lblDEDTEMPelv.Name = "lblDEDTEMPelv"
        Me.lblDEDTEMPelv.Size = New System.Drawing.Size(153, 16)
        Me.lblDEDTEMPelv.TabIndex = 8
        Me.lblDEDTEMPelv.Text = "ELEV                        FT"
        '
        'lblDEDTEMP_1
        '
        Me.lblDEDTEMP_1.AutoSize = True
        Me.lblDEDTEMP_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDTEMP_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDTEMP_1.Location = New System.Drawing.Point(75, 8)
        Me.lblDEDTEMP_1.Name = "lblDEDTEMP_1"
        Me.lblDEDTEMP_1.Size = New System.Drawing.Size(84, 16)
        Me.lblDEDTEMP_1.TabIndex = 0
        Me.lblDEDTEMP_1.Text = "TGT-TO-VRP"
        '
        'lblDEDTEMPrng
        '
        Me.lblDEDTEMPrng.AutoSize = True
        Me.lblDEDTEMPrng.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDTEMPrng.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDTEMPrng.Location = New System.Drawing.Point(30, 59)
        Me.lblDEDTEMPrng.Name = "lblDEDTEMPrng"
        Me.lblDEDTEMPrng.Size = New System.Drawing.Size(151, 16)
        Me.lblDEDTEMPrng.TabIndex = 7
        Me.lblDEDTEMPrng.Text = "  RNG                       FT"
        '
        'lblDEDTEMPtbrg
        '
        Me.lblDEDTEMPtbrg.AutoSize = True
        Me.lblDEDTEMPtbrg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDTEMPtbrg.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDTEMPtbrg.Location = New System.Drawing.Point(30, 43)
        Me.lblDEDTEMPtbrg.Name = "lblDEDTEMPtbrg"
        Me.lblDEDTEMPtbrg.Size = New System.Drawing.Size(140, 16)
        Me.lblDEDTEMPtbrg.TabIndex = 7
        Me.lblDEDTEMPtbrg.Text = "TBRG                       °"
        '
        'lblOA1brg
        '
        Me.lblOA1brg.BackColor = System.Drawing.Color.Black
        Me.lblOA1brg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1brg.ForeColor = System.Drawing.Color.Yellow
        Me.lblOA1brg.Location = New System.Drawing.Point(78, 59)
        Me.lblOA1brg.Name = "lblOA1brg"
        Me.lblOA1brg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA1brg.Size = New System.Drawing.Size(80, 16)
        Me.lblOA1brg.TabIndex = 14
        Me.lblOA1brg.Text = "1"
        '
        'lblDEDoa1_52
        '
        Me.lblDEDoa1_52.AutoSize = True
        Me.lblDEDoa1_52.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDoa1_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa1_52.ForeColor = System.Drawing.Color.Black
        Me.lblDEDoa1_52.Location = New System.Drawing.Point(182, 75)
        Me.lblDEDoa1_52.Name = "lblDEDoa1_52"
        Me.lblDEDoa1_52.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDoa1_52.TabIndex = 13
        Me.lblDEDoa1_52.Text = "X"
        '
        'lblDEDVRPelv1
        '
        Me.lblDEDVRPelv1.AutoSize = True
        Me.lblDEDVRPelv1.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDVRPelv1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDVRPelv1.ForeColor = System.Drawing.Color.Black
        Me.lblDEDVRPelv1.Location = New System.Drawing.Point(78, 75)
        Me.lblDEDVRPelv1.Name = "lblDEDVRPelv1"
        Me.lblDEDVRPelv1.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDVRPelv1.TabIndex = 12
        Me.lblDEDVRPelv1.TabStop = True
        Me.lblDEDVRPelv1.Text = "X"
        '
        'lblDEDData
        '
        Me.lblDEDData.AutoSize = True
        Me.lblDEDData.BackColor = System.Drawing.Color.Transparent
        Me.lblDEDData.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDData.Location = New System.Drawing.Point(154, 12)
        Me.lblDEDData.Name = "lblDEDData"
        Me.lblDEDData.Size = New System.Drawing.Size(125, 18)
        Me.lblDEDData.TabIndex = 57
        Me.lblDEDData.Text = "DED Data Panel"
        Me.lblDEDData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDEDData
        '
        Me.pnlDEDData.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlDEDData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlDEDData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDEDData.Controls.Add(Me.lblPUPnmName)
        Me.pnlDEDData.Controls.Add(Me.lblPUPnm)
        Me.pnlDEDData.Controls.Add(Me.lblVRPnmName)
        Me.pnlDEDData.Controls.Add(Me.lblVRPnm)
        Me.pnlDEDData.Controls.Add(Me.lblOA2nmName)
        Me.pnlDEDData.Controls.Add(Me.lblOA1nmName)
        Me.pnlDEDData.Controls.Add(Me.lblOA1nm)
        Me.pnlDEDData.Controls.Add(Me.lblOA2nm)
        Me.pnlDEDData.Controls.Add(Me.lblDEDData)
        Me.pnlDEDData.Controls.Add(Me.lblTargetHUDval)
        Me.pnlDEDData.Controls.Add(Me.lblTargetHUD)
        Me.pnlDEDData.Controls.Add(Me.pnlDEDoa1)
        Me.pnlDEDData.Controls.Add(Me.pnlDEDoa2)
        Me.pnlDEDData.Controls.Add(Me.pnlDEDvrp)
        Me.pnlDEDData.Controls.Add(Me.pnlDEDvrppup)
        Me.pnlDEDData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDEDData.ForeColor = System.Drawing.Color.White
        Me.pnlDEDData.Location = New System.Drawing.Point(526, 15)
        Me.pnlDEDData.Name = "pnlDEDData"
        Me.pnlDEDData.Size = New System.Drawing.Size(475, 670)
        Me.pnlDEDData.TabIndex = 70
        '
        'lblPUPnmName
        '
        Me.lblPUPnmName.AutoSize = True
        Me.lblPUPnmName.BackColor = System.Drawing.Color.Transparent
        Me.lblPUPnmName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPUPnmName.Location = New System.Drawing.Point(365, 270)
        Me.lblPUPnmName.Name = "lblPUPnmName"
        Me.lblPUPnmName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPUPnmName.Size = New System.Drawing.Size(26, 16)
        Me.lblPUPnmName.TabIndex = 75
        Me.lblPUPnmName.Text = "nm"
        '
        'lblPUPnm
        '
        Me.lblPUPnm.BackColor = System.Drawing.Color.Transparent
        Me.lblPUPnm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPUPnm.Location = New System.Drawing.Point(329, 270)
        Me.lblPUPnm.Name = "lblPUPnm"
        Me.lblPUPnm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPUPnm.Size = New System.Drawing.Size(40, 16)
        Me.lblPUPnm.TabIndex = 74
        Me.lblPUPnm.Text = "1"
        '
        'lblVRPnmName
        '
        Me.lblVRPnmName.AutoSize = True
        Me.lblVRPnmName.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPnmName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPnmName.Location = New System.Drawing.Point(365, 164)
        Me.lblVRPnmName.Name = "lblVRPnmName"
        Me.lblVRPnmName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVRPnmName.Size = New System.Drawing.Size(26, 16)
        Me.lblVRPnmName.TabIndex = 73
        Me.lblVRPnmName.Text = "nm"
        '
        'lblVRPnm
        '
        Me.lblVRPnm.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPnm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPnm.Location = New System.Drawing.Point(329, 164)
        Me.lblVRPnm.Name = "lblVRPnm"
        Me.lblVRPnm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPnm.Size = New System.Drawing.Size(40, 16)
        Me.lblVRPnm.TabIndex = 72
        Me.lblVRPnm.Text = "1"
        '
        'lblOA2nmName
        '
        Me.lblOA2nmName.AutoSize = True
        Me.lblOA2nmName.BackColor = System.Drawing.Color.Transparent
        Me.lblOA2nmName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2nmName.Location = New System.Drawing.Point(365, 466)
        Me.lblOA2nmName.Name = "lblOA2nmName"
        Me.lblOA2nmName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOA2nmName.Size = New System.Drawing.Size(26, 16)
        Me.lblOA2nmName.TabIndex = 70
        Me.lblOA2nmName.Text = "nm"
        '
        'lblOA1nmName
        '
        Me.lblOA1nmName.AutoSize = True
        Me.lblOA1nmName.BackColor = System.Drawing.Color.Transparent
        Me.lblOA1nmName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1nmName.Location = New System.Drawing.Point(365, 360)
        Me.lblOA1nmName.Name = "lblOA1nmName"
        Me.lblOA1nmName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOA1nmName.Size = New System.Drawing.Size(26, 16)
        Me.lblOA1nmName.TabIndex = 71
        Me.lblOA1nmName.Text = "nm"
        '
        'lblOA1nm
        '
        Me.lblOA1nm.BackColor = System.Drawing.Color.Transparent
        Me.lblOA1nm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1nm.Location = New System.Drawing.Point(329, 360)
        Me.lblOA1nm.Name = "lblOA1nm"
        Me.lblOA1nm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA1nm.Size = New System.Drawing.Size(40, 16)
        Me.lblOA1nm.TabIndex = 69
        Me.lblOA1nm.Text = "1"
        '
        'lblOA2nm
        '
        Me.lblOA2nm.BackColor = System.Drawing.Color.Transparent
        Me.lblOA2nm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2nm.Location = New System.Drawing.Point(329, 466)
        Me.lblOA2nm.Name = "lblOA2nm"
        Me.lblOA2nm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOA2nm.Size = New System.Drawing.Size(40, 16)
        Me.lblOA2nm.TabIndex = 68
        Me.lblOA2nm.Text = "1"
        '
        'lblTargetHUDval
        '
        Me.lblTargetHUDval.BackColor = System.Drawing.Color.Lime
        Me.lblTargetHUDval.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetHUDval.ForeColor = System.Drawing.Color.Black
        Me.lblTargetHUDval.Location = New System.Drawing.Point(274, 533)
        Me.lblTargetHUDval.Name = "lblTargetHUDval"
        Me.lblTargetHUDval.Size = New System.Drawing.Size(48, 24)
        Me.lblTargetHUDval.TabIndex = 34
        Me.lblTargetHUDval.Text = "YES"
        Me.lblTargetHUDval.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTargetHUD
        '
        Me.lblTargetHUD.AutoSize = True
        Me.lblTargetHUD.BackColor = System.Drawing.Color.Transparent
        Me.lblTargetHUD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetHUD.Location = New System.Drawing.Point(110, 538)
        Me.lblTargetHUD.Name = "lblTargetHUD"
        Me.lblTargetHUD.Size = New System.Drawing.Size(150, 16)
        Me.lblTargetHUD.TabIndex = 33
        Me.lblTargetHUD.Text = "Target visible in the HUD"
        '
        'pnlDEDoa1
        '
        Me.pnlDEDoa1.BackColor = System.Drawing.Color.Black
        Me.pnlDEDoa1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDEDoa1.Controls.Add(Me.lblVRPOA1wp)
        Me.pnlDEDoa1.Controls.Add(Me.lblOA1elv)
        Me.pnlDEDoa1.Controls.Add(Me.lblOA1rng)
        Me.pnlDEDoa1.Controls.Add(Me.lblOA1brg)
        Me.pnlDEDoa1.Controls.Add(Me.lblDEDoa1_52)
        Me.pnlDEDoa1.Controls.Add(Me.lblDEDVRPelv1)
        Me.pnlDEDoa1.Controls.Add(Me.lblDEDoa1_5)
        Me.pnlDEDoa1.Controls.Add(Me.lblDEDoa1_3)
        Me.pnlDEDoa1.Controls.Add(Me.lblDEDoa1_4)
        Me.pnlDEDoa1.Controls.Add(Me.lblDEDoa1_1)
        Me.pnlDEDoa1.Location = New System.Drawing.Point(95, 315)
        Me.pnlDEDoa1.Name = "pnlDEDoa1"
        Me.pnlDEDoa1.Size = New System.Drawing.Size(234, 96)
        Me.pnlDEDoa1.TabIndex = 20
        '
        'lblDEDoa1_5
        '
        Me.lblDEDoa1_5.AutoSize = True
        Me.lblDEDoa1_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa1_5.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDoa1_5.Location = New System.Drawing.Point(30, 75)
        Me.lblDEDoa1_5.Name = "lblDEDoa1_5"
        Me.lblDEDoa1_5.Size = New System.Drawing.Size(153, 16)
        Me.lblDEDoa1_5.TabIndex = 11
        Me.lblDEDoa1_5.Text = "ELEV                        FT"
        '
        'lblDEDoa1_3
        '
        Me.lblDEDoa1_3.AutoSize = True
        Me.lblDEDoa1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa1_3.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDoa1_3.Location = New System.Drawing.Point(30, 59)
        Me.lblDEDoa1_3.Name = "lblDEDoa1_3"
        Me.lblDEDoa1_3.Size = New System.Drawing.Size(140, 16)
        Me.lblDEDoa1_3.TabIndex = 10
        Me.lblDEDoa1_3.Text = "TBRG                       °"
        '
        'lblDEDoa1_4
        '
        Me.lblDEDoa1_4.AutoSize = True
        Me.lblDEDoa1_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa1_4.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDoa1_4.Location = New System.Drawing.Point(30, 43)
        Me.lblDEDoa1_4.Name = "lblDEDoa1_4"
        Me.lblDEDoa1_4.Size = New System.Drawing.Size(151, 16)
        Me.lblDEDoa1_4.TabIndex = 9
        Me.lblDEDoa1_4.Text = "  RNG                       FT"
        '
        'lblDEDoa1_1
        '
        Me.lblDEDoa1_1.AutoSize = True
        Me.lblDEDoa1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDoa1_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDoa1_1.Location = New System.Drawing.Point(68, 8)
        Me.lblDEDoa1_1.Name = "lblDEDoa1_1"
        Me.lblDEDoa1_1.Size = New System.Drawing.Size(88, 16)
        Me.lblDEDoa1_1.TabIndex = 0
        Me.lblDEDoa1_1.Text = "DEST     OA1"
        '
        'pnlDEDvrppup
        '
        Me.pnlDEDvrppup.BackColor = System.Drawing.Color.Black
        Me.pnlDEDvrppup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDEDvrppup.Controls.Add(Me.lblDED_VRPPUP_2)
        Me.pnlDEDvrppup.Controls.Add(Me.lblVRPPUPelv)
        Me.pnlDEDvrppup.Controls.Add(Me.lblVRPPUPrng)
        Me.pnlDEDvrppup.Controls.Add(Me.lblVRPPUPbrg)
        Me.pnlDEDvrppup.Controls.Add(Me.lblDEDvrppup_52)
        Me.pnlDEDvrppup.Controls.Add(Me.lblDEDvip_51)
        Me.pnlDEDvrppup.Controls.Add(Me.lblDEDvrppup_5)
        Me.pnlDEDvrppup.Controls.Add(Me.lblDEDvrppup_4)
        Me.pnlDEDvrppup.Controls.Add(Me.lblDEDvrppup_3)
        Me.pnlDEDvrppup.Controls.Add(Me.lblVRPPUPwp)
        Me.pnlDEDvrppup.Controls.Add(Me.lblDEDvrppup_1)
        Me.pnlDEDvrppup.ForeColor = System.Drawing.Color.Yellow
        Me.pnlDEDvrppup.Location = New System.Drawing.Point(95, 209)
        Me.pnlDEDvrppup.Name = "pnlDEDvrppup"
        Me.pnlDEDvrppup.Size = New System.Drawing.Size(234, 96)
        Me.pnlDEDvrppup.TabIndex = 17
        '
        'lblDED_VRPPUP_2
        '
        Me.lblDED_VRPPUP_2.AutoSize = True
        Me.lblDED_VRPPUP_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDED_VRPPUP_2.ForeColor = System.Drawing.Color.Yellow
        Me.lblDED_VRPPUP_2.Location = New System.Drawing.Point(30, 27)
        Me.lblDED_VRPPUP_2.Name = "lblDED_VRPPUP_2"
        Me.lblDED_VRPPUP_2.Size = New System.Drawing.Size(35, 16)
        Me.lblDED_VRPPUP_2.TabIndex = 16
        Me.lblDED_VRPPUP_2.Text = "VRP"
        '
        'lblVRPPUPelv
        '
        Me.lblVRPPUPelv.BackColor = System.Drawing.Color.Black
        Me.lblVRPPUPelv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPPUPelv.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPPUPelv.Location = New System.Drawing.Point(94, 75)
        Me.lblVRPPUPelv.Name = "lblVRPPUPelv"
        Me.lblVRPPUPelv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPPUPelv.Size = New System.Drawing.Size(64, 16)
        Me.lblVRPPUPelv.TabIndex = 9
        Me.lblVRPPUPelv.Text = "100"
        '
        'lblVRPPUPrng
        '
        Me.lblVRPPUPrng.BackColor = System.Drawing.Color.Black
        Me.lblVRPPUPrng.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPPUPrng.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPPUPrng.Location = New System.Drawing.Point(78, 59)
        Me.lblVRPPUPrng.Name = "lblVRPPUPrng"
        Me.lblVRPPUPrng.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPPUPrng.Size = New System.Drawing.Size(80, 16)
        Me.lblVRPPUPrng.TabIndex = 8
        Me.lblVRPPUPrng.Text = "1"
        '
        'lblVRPPUPbrg
        '
        Me.lblVRPPUPbrg.BackColor = System.Drawing.Color.Black
        Me.lblVRPPUPbrg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPPUPbrg.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPPUPbrg.Location = New System.Drawing.Point(78, 43)
        Me.lblVRPPUPbrg.Name = "lblVRPPUPbrg"
        Me.lblVRPPUPbrg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPPUPbrg.Size = New System.Drawing.Size(80, 16)
        Me.lblVRPPUPbrg.TabIndex = 7
        Me.lblVRPPUPbrg.Text = "1"
        '
        'lblDEDvrppup_52
        '
        Me.lblDEDvrppup_52.AutoSize = True
        Me.lblDEDvrppup_52.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDvrppup_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDvrppup_52.ForeColor = System.Drawing.Color.Black
        Me.lblDEDvrppup_52.Location = New System.Drawing.Point(182, 75)
        Me.lblDEDvrppup_52.Name = "lblDEDvrppup_52"
        Me.lblDEDvrppup_52.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDvrppup_52.TabIndex = 6
        Me.lblDEDvrppup_52.Text = "X"
        '
        'lblDEDvip_51
        '
        Me.lblDEDvip_51.AutoSize = True
        Me.lblDEDvip_51.BackColor = System.Drawing.Color.Yellow
        Me.lblDEDvip_51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDvip_51.ForeColor = System.Drawing.Color.Black
        Me.lblDEDvip_51.Location = New System.Drawing.Point(78, 75)
        Me.lblDEDvip_51.Name = "lblDEDvip_51"
        Me.lblDEDvip_51.Size = New System.Drawing.Size(15, 16)
        Me.lblDEDvip_51.TabIndex = 5
        Me.lblDEDvip_51.Text = "X"
        '
        'lblDEDvrppup_5
        '
        Me.lblDEDvrppup_5.AutoSize = True
        Me.lblDEDvrppup_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDvrppup_5.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDvrppup_5.Location = New System.Drawing.Point(30, 75)
        Me.lblDEDvrppup_5.Name = "lblDEDvrppup_5"
        Me.lblDEDvrppup_5.Size = New System.Drawing.Size(153, 16)
        Me.lblDEDvrppup_5.TabIndex = 4
        Me.lblDEDvrppup_5.Text = "ELEV                        FT"
        '
        'lblDEDvrppup_4
        '
        Me.lblDEDvrppup_4.AutoSize = True
        Me.lblDEDvrppup_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDvrppup_4.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDvrppup_4.Location = New System.Drawing.Point(30, 59)
        Me.lblDEDvrppup_4.Name = "lblDEDvrppup_4"
        Me.lblDEDvrppup_4.Size = New System.Drawing.Size(151, 16)
        Me.lblDEDvrppup_4.TabIndex = 3
        Me.lblDEDvrppup_4.Text = "  RNG                       FT"
        '
        'lblDEDvrppup_3
        '
        Me.lblDEDvrppup_3.AutoSize = True
        Me.lblDEDvrppup_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDvrppup_3.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDvrppup_3.Location = New System.Drawing.Point(30, 43)
        Me.lblDEDvrppup_3.Name = "lblDEDvrppup_3"
        Me.lblDEDvrppup_3.Size = New System.Drawing.Size(140, 16)
        Me.lblDEDvrppup_3.TabIndex = 2
        Me.lblDEDvrppup_3.Text = "TBRG                       °"
        '
        'lblVRPPUPwp
        '
        Me.lblVRPPUPwp.AutoSize = True
        Me.lblVRPPUPwp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVRPPUPwp.ForeColor = System.Drawing.Color.Yellow
        Me.lblVRPPUPwp.Location = New System.Drawing.Point(62, 27)
        Me.lblVRPPUPwp.Name = "lblVRPPUPwp"
        Me.lblVRPPUPwp.Size = New System.Drawing.Size(15, 16)
        Me.lblVRPPUPwp.TabIndex = 1
        Me.lblVRPPUPwp.Text = "5"
        '
        'lblDEDvrppup_1
        '
        Me.lblDEDvrppup_1.AutoSize = True
        Me.lblDEDvrppup_1.BackColor = System.Drawing.Color.Black
        Me.lblDEDvrppup_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEDvrppup_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblDEDvrppup_1.Location = New System.Drawing.Point(75, 8)
        Me.lblDEDvrppup_1.Name = "lblDEDvrppup_1"
        Me.lblDEDvrppup_1.Size = New System.Drawing.Size(84, 16)
        Me.lblDEDvrppup_1.TabIndex = 0
        Me.lblDEDvrppup_1.Text = "TGT-TO-PUP"
        Me.lblDEDvrppup_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblExtraInfoShow
        '
        Me.lblExtraInfoShow.AutoSize = True
        Me.lblExtraInfoShow.BackColor = System.Drawing.Color.Transparent
        Me.lblExtraInfoShow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraInfoShow.Location = New System.Drawing.Point(168, 107)
        Me.lblExtraInfoShow.Name = "lblExtraInfoShow"
        Me.lblExtraInfoShow.Size = New System.Drawing.Size(38, 14)
        Me.lblExtraInfoShow.TabIndex = 65
        Me.lblExtraInfoShow.Text = "Show"
        '
        'lblExtraInfo
        '
        Me.lblExtraInfo.AutoSize = True
        Me.lblExtraInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblExtraInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraInfo.Location = New System.Drawing.Point(107, 51)
        Me.lblExtraInfo.Name = "lblExtraInfo"
        Me.lblExtraInfo.Size = New System.Drawing.Size(58, 14)
        Me.lblExtraInfo.TabIndex = 64
        Me.lblExtraInfo.Text = "Extra Info"
        '
        'pnlHighDrag
        '
        Me.pnlHighDrag.BackColor = System.Drawing.Color.Transparent
        Me.pnlHighDrag.BackgroundImage = CType(resources.GetObject("pnlHighDrag.BackgroundImage"), System.Drawing.Image)
        Me.pnlHighDrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlHighDrag.Location = New System.Drawing.Point(228, 189)
        Me.pnlHighDrag.Name = "pnlHighDrag"
        Me.pnlHighDrag.Size = New System.Drawing.Size(101, 34)
        Me.pnlHighDrag.TabIndex = 61
        '
        'pnlLowDrag
        '
        Me.pnlLowDrag.BackColor = System.Drawing.Color.Transparent
        Me.pnlLowDrag.BackgroundImage = CType(resources.GetObject("pnlLowDrag.BackgroundImage"), System.Drawing.Image)
        Me.pnlLowDrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLowDrag.Location = New System.Drawing.Point(228, 151)
        Me.pnlLowDrag.Name = "pnlLowDrag"
        Me.pnlLowDrag.Size = New System.Drawing.Size(101, 34)
        Me.pnlLowDrag.TabIndex = 60
        '
        'lblLowDrag
        '
        Me.lblLowDrag.AutoSize = True
        Me.lblLowDrag.BackColor = System.Drawing.Color.Transparent
        Me.lblLowDrag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLowDrag.Location = New System.Drawing.Point(168, 161)
        Me.lblLowDrag.Name = "lblLowDrag"
        Me.lblLowDrag.Size = New System.Drawing.Size(59, 14)
        Me.lblLowDrag.TabIndex = 59
        Me.lblLowDrag.Text = "Low Drag"
        '
        'lblHighDrag
        '
        Me.lblHighDrag.AutoSize = True
        Me.lblHighDrag.BackColor = System.Drawing.Color.Transparent
        Me.lblHighDrag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighDrag.Location = New System.Drawing.Point(168, 198)
        Me.lblHighDrag.Name = "lblHighDrag"
        Me.lblHighDrag.Size = New System.Drawing.Size(59, 14)
        Me.lblHighDrag.TabIndex = 58
        Me.lblHighDrag.Text = "High Drag"
        '
        'lblBomb
        '
        Me.lblBomb.AutoSize = True
        Me.lblBomb.BackColor = System.Drawing.Color.Transparent
        Me.lblBomb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBomb.Location = New System.Drawing.Point(107, 142)
        Me.lblBomb.Name = "lblBomb"
        Me.lblBomb.Size = New System.Drawing.Size(39, 14)
        Me.lblBomb.TabIndex = 57
        Me.lblBomb.Text = "Bomb"
        '
        'lblSelections
        '
        Me.lblSelections.AutoSize = True
        Me.lblSelections.BackColor = System.Drawing.Color.Transparent
        Me.lblSelections.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelections.Location = New System.Drawing.Point(152, 12)
        Me.lblSelections.Name = "lblSelections"
        Me.lblSelections.Size = New System.Drawing.Size(129, 18)
        Me.lblSelections.TabIndex = 56
        Me.lblSelections.Text = "Selections  Panel"
        Me.lblSelections.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBomb_Up
        '
        Me.pnlBomb_Up.BackColor = System.Drawing.Color.Transparent
        Me.pnlBomb_Up.BackgroundImage = CType(resources.GetObject("pnlBomb_Up.BackgroundImage"), System.Drawing.Image)
        Me.pnlBomb_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBomb_Up.Location = New System.Drawing.Point(104, 158)
        Me.pnlBomb_Up.Name = "pnlBomb_Up"
        Me.pnlBomb_Up.Size = New System.Drawing.Size(62, 57)
        Me.pnlBomb_Up.TabIndex = 11
        '
        'pnlBomb_Down
        '
        Me.pnlBomb_Down.BackColor = System.Drawing.Color.Transparent
        Me.pnlBomb_Down.BackgroundImage = CType(resources.GetObject("pnlBomb_Down.BackgroundImage"), System.Drawing.Image)
        Me.pnlBomb_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBomb_Down.Location = New System.Drawing.Point(104, 158)
        Me.pnlBomb_Down.Name = "pnlBomb_Down"
        Me.pnlBomb_Down.Size = New System.Drawing.Size(62, 57)
        Me.pnlBomb_Down.TabIndex = 12
        '
        'pnlExtraInfo_Up
        '
        Me.pnlExtraInfo_Up.BackColor = System.Drawing.Color.Transparent
        Me.pnlExtraInfo_Up.BackgroundImage = CType(resources.GetObject("pnlExtraInfo_Up.BackgroundImage"), System.Drawing.Image)
        Me.pnlExtraInfo_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlExtraInfo_Up.Location = New System.Drawing.Point(104, 67)
        Me.pnlExtraInfo_Up.Name = "pnlExtraInfo_Up"
        Me.pnlExtraInfo_Up.Size = New System.Drawing.Size(62, 57)
        Me.pnlExtraInfo_Up.TabIndex = 62
        '
        'pnlSelections
        '
        Me.pnlSelections.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlSelections.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSelections.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSelections.Controls.Add(Me.grpCoordinates)
        Me.pnlSelections.Controls.Add(Me.lblDeliveryMode)
        Me.pnlSelections.Controls.Add(Me.lblExtraInfoHide)
        Me.pnlSelections.Controls.Add(Me.lblExtraInfoShow)
        Me.pnlSelections.Controls.Add(Me.lblExtraInfo)
        Me.pnlSelections.Controls.Add(Me.pnlHighDrag)
        Me.pnlSelections.Controls.Add(Me.pnlLowDrag)
        Me.pnlSelections.Controls.Add(Me.lblLowDrag)
        Me.pnlSelections.Controls.Add(Me.lblHighDrag)
        Me.pnlSelections.Controls.Add(Me.lblBomb)
        Me.pnlSelections.Controls.Add(Me.lblSelections)
        Me.pnlSelections.Controls.Add(Me.pnlBomb_Up)
        Me.pnlSelections.Controls.Add(Me.pnlBomb_Down)
        Me.pnlSelections.Controls.Add(Me.pnlExtraInfo_Up)
        Me.pnlSelections.Controls.Add(Me.pnlExtraInfo_Down)
        Me.pnlSelections.ForeColor = System.Drawing.Color.White
        Me.pnlSelections.Location = New System.Drawing.Point(526, 15)
        Me.pnlSelections.Name = "pnlSelections"
        Me.pnlSelections.Size = New System.Drawing.Size(475, 670)
        Me.pnlSelections.TabIndex = 71
        '
        'pnlExtraInfo_Down
        '
        Me.pnlExtraInfo_Down.BackColor = System.Drawing.Color.Transparent
        Me.pnlExtraInfo_Down.BackgroundImage = CType(resources.GetObject("pnlExtraInfo_Down.BackgroundImage"), System.Drawing.Image)
        Me.pnlExtraInfo_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlExtraInfo_Down.Location = New System.Drawing.Point(104, 67)
        Me.pnlExtraInfo_Down.Name = "pnlExtraInfo_Down"
        Me.pnlExtraInfo_Down.Size = New System.Drawing.Size(62, 57)
        Me.pnlExtraInfo_Down.TabIndex = 63
        '
        'cntHADB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlName)
        Me.Controls.Add(Me.pnlAdvanced)
        Me.Controls.Add(Me.pnlExtraInfo)
        Me.Controls.Add(Me.pnlTheWheel)
        Me.Controls.Add(Me.pnlProfile)
        Me.Controls.Add(Me.pnlDEDData)
        Me.Controls.Add(Me.pnlSelections)
        Me.Name = "cntHADB"
        Me.Size = New System.Drawing.Size(1016, 688)
        Me.pnlName.ResumeLayout(False)
        Me.pnlName.PerformLayout()
        Me.grpCoordinates.ResumeLayout(False)
        Me.grpCoordinates.PerformLayout()
        CType(Me.numWaypoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAdvanced.ResumeLayout(False)
        Me.pnlAdvanced.PerformLayout()
        CType(Me.trbIngrSpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbHeading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbAngleOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbVrpToPup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbTrackingTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbTurn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbReleaseSpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbReleaseHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbDiveAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProfile.ResumeLayout(False)
        Me.pnlProfile.PerformLayout()
        CType(Me.trbZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picSatView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExtraInfo.ResumeLayout(False)
        Me.pnlExtraInfo.PerformLayout()
        Me.pnlTheWheel.ResumeLayout(False)
        Me.pnlTheWheel.PerformLayout()
        Me.pnlDEDoa2.ResumeLayout(False)
        Me.pnlDEDoa2.PerformLayout()
        Me.pnlDEDvrp.ResumeLayout(False)
        Me.pnlDEDvrp.PerformLayout()
        Me.pnlDEDData.ResumeLayout(False)
        Me.pnlDEDData.PerformLayout()
        Me.pnlDEDoa1.ResumeLayout(False)
        Me.pnlDEDoa1.PerformLayout()
        Me.pnlDEDvrppup.ResumeLayout(False)
        Me.pnlDEDvrppup.PerformLayout()
        Me.pnlSelections.ResumeLayout(False)
        Me.pnlSelections.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
