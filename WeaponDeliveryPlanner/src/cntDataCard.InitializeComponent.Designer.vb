Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDataCard))
        Me.pnlPage_1 = New System.Windows.Forms.Panel()
        Me.pnlFlightSel = New System.Windows.Forms.Panel()
        Me.rbnLead = New System.Windows.Forms.RadioButton()
        Me.rbnElmWing = New System.Windows.Forms.RadioButton()
        Me.rbnWing = New System.Windows.Forms.RadioButton()
        Me.rbnElmLead = New System.Windows.Forms.RadioButton()
        Me.cboAB = New System.Windows.Forms.ComboBox()
        Me.grpBvrInfo = New System.Windows.Forms.GroupBox()
        Me.lblBvrInfo = New System.Windows.Forms.Label()
        Me.cboSubMode2 = New System.Windows.Forms.ComboBox()
        Me.cboSubMode1 = New System.Windows.Forms.ComboBox()
        Me.btnFuse1 = New System.Windows.Forms.Button()
        Me.cboSGL_PAIR1 = New System.Windows.Forms.ComboBox()
        Me.btnSGL_PAIR1 = New System.Windows.Forms.Button()
        Me.cboFuze1 = New System.Windows.Forms.ComboBox()
        Me.btnSGL_PAIR2 = New System.Windows.Forms.Button()
        Me.cboSGL_PAIR2 = New System.Windows.Forms.ComboBox()
        Me.btnSubMode2 = New System.Windows.Forms.Button()
        Me.btnFuse2 = New System.Windows.Forms.Button()
        Me.cboFuze2 = New System.Windows.Forms.ComboBox()
        Me.txtLaserCode2 = New System.Windows.Forms.TextBox()
        Me.numPitch = New System.Windows.Forms.NumericUpDown()
        Me.txtEws6 = New System.Windows.Forms.TextBox()
        Me.txtEws5 = New System.Windows.Forms.TextBox()
        Me.txtWpn_Space2 = New System.Windows.Forms.TextBox()
        Me.txtWpn_RelAngle2 = New System.Windows.Forms.TextBox()
        Me.txtWpn_Fuse2 = New System.Windows.Forms.TextBox()
        Me.txtLaserLST2 = New System.Windows.Forms.TextBox()
        Me.txtWpn_ArmDly2 = New System.Windows.Forms.TextBox()
        Me.txtWpn_BA2 = New System.Windows.Forms.TextBox()
        Me.txtWpn_Ripple2 = New System.Windows.Forms.TextBox()
        Me.txtWpn_SGLPAIR2 = New System.Windows.Forms.TextBox()
        Me.lblDorTT = New System.Windows.Forms.Label()
        Me.lblDrTT = New System.Windows.Forms.Label()
        Me.lblMarTT = New System.Windows.Forms.Label()
        Me.lblFrTT = New System.Windows.Forms.Label()
        Me.lblMtrTT = New System.Windows.Forms.Label()
        Me.lblClassTT = New System.Windows.Forms.Label()
        Me.cboTanker2 = New System.Windows.Forms.ComboBox()
        Me.btnTanker2 = New System.Windows.Forms.Button()
        Me.btnTanker1 = New System.Windows.Forms.Button()
        Me.btnToSpecSel = New System.Windows.Forms.Button()
        Me.txtMtr4 = New System.Windows.Forms.TextBox()
        Me.txtMtr3 = New System.Windows.Forms.TextBox()
        Me.txtMtr2 = New System.Windows.Forms.TextBox()
        Me.txtMtr1 = New System.Windows.Forms.TextBox()
        Me.txtFr4 = New System.Windows.Forms.TextBox()
        Me.txtFr3 = New System.Windows.Forms.TextBox()
        Me.txtFr2 = New System.Windows.Forms.TextBox()
        Me.txtFr1 = New System.Windows.Forms.TextBox()
        Me.txtDor4 = New System.Windows.Forms.TextBox()
        Me.txtDor3 = New System.Windows.Forms.TextBox()
        Me.txtDor2 = New System.Windows.Forms.TextBox()
        Me.txtDor1 = New System.Windows.Forms.TextBox()
        Me.txtDr4 = New System.Windows.Forms.TextBox()
        Me.txtDr3 = New System.Windows.Forms.TextBox()
        Me.txtDr2 = New System.Windows.Forms.TextBox()
        Me.txtDr1 = New System.Windows.Forms.TextBox()
        Me.txtMar4 = New System.Windows.Forms.TextBox()
        Me.txtMar3 = New System.Windows.Forms.TextBox()
        Me.txtMar2 = New System.Windows.Forms.TextBox()
        Me.txtMar1 = New System.Windows.Forms.TextBox()
        Me.txtClass4 = New System.Windows.Forms.TextBox()
        Me.txtClass3 = New System.Windows.Forms.TextBox()
        Me.txtClass2 = New System.Windows.Forms.TextBox()
        Me.txtClass1 = New System.Windows.Forms.TextBox()
        Me.txtWing4_Mode23 = New System.Windows.Forms.TextBox()
        Me.txtElement_Mode23 = New System.Windows.Forms.TextBox()
        Me.txtWing1_Mode23 = New System.Windows.Forms.TextBox()
        Me.txtLead_Mode23 = New System.Windows.Forms.TextBox()
        Me.lblTOS24 = New System.Windows.Forms.Label()
        Me.lblTOS23 = New System.Windows.Forms.Label()
        Me.lblTOS22 = New System.Windows.Forms.Label()
        Me.lblTOS21 = New System.Windows.Forms.Label()
        Me.lblTOS20 = New System.Windows.Forms.Label()
        Me.lblTOS19 = New System.Windows.Forms.Label()
        Me.lblTOS18 = New System.Windows.Forms.Label()
        Me.lblTOS17 = New System.Windows.Forms.Label()
        Me.lblTOS16 = New System.Windows.Forms.Label()
        Me.lblTOS15 = New System.Windows.Forms.Label()
        Me.lblTOS14 = New System.Windows.Forms.Label()
        Me.lblTOS13 = New System.Windows.Forms.Label()
        Me.lblTOS12 = New System.Windows.Forms.Label()
        Me.lblTOS11 = New System.Windows.Forms.Label()
        Me.lblTOS10 = New System.Windows.Forms.Label()
        Me.lblTOS9 = New System.Windows.Forms.Label()
        Me.lblTOS8 = New System.Windows.Forms.Label()
        Me.lblTOS7 = New System.Windows.Forms.Label()
        Me.lblTOS6 = New System.Windows.Forms.Label()
        Me.lblTOS5 = New System.Windows.Forms.Label()
        Me.lblTOS4 = New System.Windows.Forms.Label()
        Me.lblTOS3 = New System.Windows.Forms.Label()
        Me.lblTOS2 = New System.Windows.Forms.Label()
        Me.lblTOS1 = New System.Windows.Forms.Label()
        Me.lblAtisType = New System.Windows.Forms.Label()
        Me.txtExtra5 = New System.Windows.Forms.TextBox()
        Me.txtExtra4 = New System.Windows.Forms.TextBox()
        Me.txtExtra3 = New System.Windows.Forms.TextBox()
        Me.txtExtra2 = New System.Windows.Forms.TextBox()
        Me.txtExtra1 = New System.Windows.Forms.TextBox()
        Me.txtRoe5 = New System.Windows.Forms.TextBox()
        Me.txtRoe4 = New System.Windows.Forms.TextBox()
        Me.txtRoe3 = New System.Windows.Forms.TextBox()
        Me.txtRoe2 = New System.Windows.Forms.TextBox()
        Me.txtRoe1 = New System.Windows.Forms.TextBox()
        Me.lblP_Task3 = New System.Windows.Forms.Label()
        Me.cboAltnRWY = New System.Windows.Forms.ComboBox()
        Me.cboArrRWY = New System.Windows.Forms.ComboBox()
        Me.cboDepRWY = New System.Windows.Forms.ComboBox()
        Me.btnSubMode1 = New System.Windows.Forms.Button()
        Me.picMap = New System.Windows.Forms.PictureBox()
        Me.btnSetTanker2 = New System.Windows.Forms.Button()
        Me.btnSetTanker1 = New System.Windows.Forms.Button()
        Me.lblP_Task4 = New System.Windows.Forms.Label()
        Me.txtKias1 = New System.Windows.Forms.TextBox()
        Me.txtKias2 = New System.Windows.Forms.TextBox()
        Me.lblMission = New System.Windows.Forms.Label()
        Me.txtIDM_5 = New System.Windows.Forms.TextBox()
        Me.txtIDM_4 = New System.Windows.Forms.TextBox()
        Me.txtIDM_3 = New System.Windows.Forms.TextBox()
        Me.txtIDM_2 = New System.Windows.Forms.TextBox()
        Me.txtIDM_1 = New System.Windows.Forms.TextBox()
        Me.txtWing4_IDM = New System.Windows.Forms.TextBox()
        Me.txtElement_IDM = New System.Windows.Forms.TextBox()
        Me.txtWing1_IDM = New System.Windows.Forms.TextBox()
        Me.txtLead_IDM = New System.Windows.Forms.TextBox()
        Me.lblVipVrp = New System.Windows.Forms.Label()
        Me.lblPackage2 = New System.Windows.Forms.Label()
        Me.txtKias24 = New System.Windows.Forms.TextBox()
        Me.txtKias23 = New System.Windows.Forms.TextBox()
        Me.txtKias22 = New System.Windows.Forms.TextBox()
        Me.txtKias21 = New System.Windows.Forms.TextBox()
        Me.txtKias20 = New System.Windows.Forms.TextBox()
        Me.txtKias19 = New System.Windows.Forms.TextBox()
        Me.txtKias18 = New System.Windows.Forms.TextBox()
        Me.txtKias17 = New System.Windows.Forms.TextBox()
        Me.txtKias16 = New System.Windows.Forms.TextBox()
        Me.txtKias15 = New System.Windows.Forms.TextBox()
        Me.txtKias14 = New System.Windows.Forms.TextBox()
        Me.txtKias13 = New System.Windows.Forms.TextBox()
        Me.txtKias12 = New System.Windows.Forms.TextBox()
        Me.txtKias11 = New System.Windows.Forms.TextBox()
        Me.txtKias10 = New System.Windows.Forms.TextBox()
        Me.txtKias9 = New System.Windows.Forms.TextBox()
        Me.txtKias8 = New System.Windows.Forms.TextBox()
        Me.txtKias7 = New System.Windows.Forms.TextBox()
        Me.txtKias6 = New System.Windows.Forms.TextBox()
        Me.txtKias5 = New System.Windows.Forms.TextBox()
        Me.txtKias4 = New System.Windows.Forms.TextBox()
        Me.txtKias3 = New System.Windows.Forms.TextBox()
        Me.lblDist24 = New System.Windows.Forms.Label()
        Me.lblDist23 = New System.Windows.Forms.Label()
        Me.lblDist22 = New System.Windows.Forms.Label()
        Me.lblDist21 = New System.Windows.Forms.Label()
        Me.lblDist20 = New System.Windows.Forms.Label()
        Me.lblDist19 = New System.Windows.Forms.Label()
        Me.lblDist18 = New System.Windows.Forms.Label()
        Me.lblDist17 = New System.Windows.Forms.Label()
        Me.lblDist16 = New System.Windows.Forms.Label()
        Me.lblDist15 = New System.Windows.Forms.Label()
        Me.lblDist14 = New System.Windows.Forms.Label()
        Me.lblDist13 = New System.Windows.Forms.Label()
        Me.lblDist12 = New System.Windows.Forms.Label()
        Me.lblDist11 = New System.Windows.Forms.Label()
        Me.lblDist10 = New System.Windows.Forms.Label()
        Me.lblDist9 = New System.Windows.Forms.Label()
        Me.lblDist8 = New System.Windows.Forms.Label()
        Me.lblDist7 = New System.Windows.Forms.Label()
        Me.lblDist6 = New System.Windows.Forms.Label()
        Me.lblDist5 = New System.Windows.Forms.Label()
        Me.lblDist4 = New System.Windows.Forms.Label()
        Me.lblDist3 = New System.Windows.Forms.Label()
        Me.lblDist2 = New System.Windows.Forms.Label()
        Me.lblDist1 = New System.Windows.Forms.Label()
        Me.txtC5_UHF = New System.Windows.Forms.TextBox()
        Me.txtC4_UHF = New System.Windows.Forms.TextBox()
        Me.txtC3_UHF = New System.Windows.Forms.TextBox()
        Me.txtC2_UHF = New System.Windows.Forms.TextBox()
        Me.txtC1_UHF = New System.Windows.Forms.TextBox()
        Me.lblPackage1 = New System.Windows.Forms.Label()
        Me.btnNone = New System.Windows.Forms.Button()
        Me.btnTOSS = New System.Windows.Forms.Button()
        Me.btnHADB = New System.Windows.Forms.Button()
        Me.txtFuel24 = New System.Windows.Forms.TextBox()
        Me.txtFuel23 = New System.Windows.Forms.TextBox()
        Me.txtFuel22 = New System.Windows.Forms.TextBox()
        Me.txtFuel21 = New System.Windows.Forms.TextBox()
        Me.txtFuel20 = New System.Windows.Forms.TextBox()
        Me.txtFuel19 = New System.Windows.Forms.TextBox()
        Me.txtFuel18 = New System.Windows.Forms.TextBox()
        Me.txtFuel17 = New System.Windows.Forms.TextBox()
        Me.txtFuel16 = New System.Windows.Forms.TextBox()
        Me.txtFuel15 = New System.Windows.Forms.TextBox()
        Me.txtFuel14 = New System.Windows.Forms.TextBox()
        Me.txtFuel13 = New System.Windows.Forms.TextBox()
        Me.txtFuel12 = New System.Windows.Forms.TextBox()
        Me.txtFuel11 = New System.Windows.Forms.TextBox()
        Me.txtFuel10 = New System.Windows.Forms.TextBox()
        Me.txtFuel9 = New System.Windows.Forms.TextBox()
        Me.txtFuel8 = New System.Windows.Forms.TextBox()
        Me.txtFuel7 = New System.Windows.Forms.TextBox()
        Me.txtFuel6 = New System.Windows.Forms.TextBox()
        Me.txtFuel5 = New System.Windows.Forms.TextBox()
        Me.txtFuel4 = New System.Windows.Forms.TextBox()
        Me.txtFuel3 = New System.Windows.Forms.TextBox()
        Me.txtFuel2 = New System.Windows.Forms.TextBox()
        Me.txtFuel1 = New System.Windows.Forms.TextBox()
        Me.txtWing4_Lsr = New System.Windows.Forms.TextBox()
        Me.txtElement_lsr = New System.Windows.Forms.TextBox()
        Me.txtWing1_Lsr = New System.Windows.Forms.TextBox()
        Me.txtLead_Lsr = New System.Windows.Forms.TextBox()
        Me.lblAC1 = New System.Windows.Forms.Label()
        Me.lblHdg24 = New System.Windows.Forms.Label()
        Me.lblHdg23 = New System.Windows.Forms.Label()
        Me.lblHdg22 = New System.Windows.Forms.Label()
        Me.lblHdg21 = New System.Windows.Forms.Label()
        Me.lblHdg20 = New System.Windows.Forms.Label()
        Me.lblHdg19 = New System.Windows.Forms.Label()
        Me.lblHdg18 = New System.Windows.Forms.Label()
        Me.lblHdg17 = New System.Windows.Forms.Label()
        Me.lblHdg16 = New System.Windows.Forms.Label()
        Me.lblHdg15 = New System.Windows.Forms.Label()
        Me.lblHdg14 = New System.Windows.Forms.Label()
        Me.lblHdg13 = New System.Windows.Forms.Label()
        Me.lblHdg12 = New System.Windows.Forms.Label()
        Me.lblHdg11 = New System.Windows.Forms.Label()
        Me.lblHdg10 = New System.Windows.Forms.Label()
        Me.lblHdg9 = New System.Windows.Forms.Label()
        Me.lblHdg8 = New System.Windows.Forms.Label()
        Me.lblHdg7 = New System.Windows.Forms.Label()
        Me.lblHdg6 = New System.Windows.Forms.Label()
        Me.lblHdg5 = New System.Windows.Forms.Label()
        Me.lblHdg4 = New System.Windows.Forms.Label()
        Me.lblHdg3 = New System.Windows.Forms.Label()
        Me.lblHdg2 = New System.Windows.Forms.Label()
        Me.lblHdg1 = New System.Windows.Forms.Label()
        Me.txtC5_VHF = New System.Windows.Forms.TextBox()
        Me.txtC4_VHF = New System.Windows.Forms.TextBox()
        Me.txtC3_VHF = New System.Windows.Forms.TextBox()
        Me.txtC2_VHF = New System.Windows.Forms.TextBox()
        Me.txtC1_VHF = New System.Windows.Forms.TextBox()
        Me.txtFAC_Notes = New System.Windows.Forms.TextBox()
        Me.txtJSTAR_Notes = New System.Windows.Forms.TextBox()
        Me.txtAWACS_Notes = New System.Windows.Forms.TextBox()
        Me.txtTanker2_Notes = New System.Windows.Forms.TextBox()
        Me.txtTanker1_Notes = New System.Windows.Forms.TextBox()
        Me.txtFAC_Loc = New System.Windows.Forms.TextBox()
        Me.txtJSTAR_Loc = New System.Windows.Forms.TextBox()
        Me.txtAWACS_Loc = New System.Windows.Forms.TextBox()
        Me.txtTanker2_Loc = New System.Windows.Forms.TextBox()
        Me.txtTanker1_Loc = New System.Windows.Forms.TextBox()
        Me.txtFAC_UHF = New System.Windows.Forms.TextBox()
        Me.txtJSTAR_UHF = New System.Windows.Forms.TextBox()
        Me.txtAWACS_UHF = New System.Windows.Forms.TextBox()
        Me.txtTanker2_UHF = New System.Windows.Forms.TextBox()
        Me.txtTanker1_UHF = New System.Windows.Forms.TextBox()
        Me.txtFAC_TCN = New System.Windows.Forms.TextBox()
        Me.txtJSTAR_TCN = New System.Windows.Forms.TextBox()
        Me.txtAWACS_TCN = New System.Windows.Forms.TextBox()
        Me.txtFAC = New System.Windows.Forms.TextBox()
        Me.txtJSTAR = New System.Windows.Forms.TextBox()
        Me.txtAWACS = New System.Windows.Forms.TextBox()
        Me.txtSetFuel = New System.Windows.Forms.TextBox()
        Me.txtLatLong_Sec = New System.Windows.Forms.TextBox()
        Me.txtDMPI_Sec = New System.Windows.Forms.TextBox()
        Me.txtTGT_Sec = New System.Windows.Forms.TextBox()
        Me.txtTGT_Pri = New System.Windows.Forms.TextBox()
        Me.lblRefusal = New System.Windows.Forms.Label()
        Me.lblMilP = New System.Windows.Forms.Label()
        Me.txtBingo = New System.Windows.Forms.TextBox()
        Me.txtJoker = New System.Windows.Forms.TextBox()
        Me.txtMSL = New System.Windows.Forms.TextBox()
        Me.txtALOW = New System.Windows.Forms.TextBox()
        Me.lblRelSpd = New System.Windows.Forms.Label()
        Me.lblRelHgt = New System.Windows.Forms.Label()
        Me.lblIngrSpd = New System.Windows.Forms.Label()
        Me.lblIngrHgt = New System.Windows.Forms.Label()
        Me.lblPUPelv = New System.Windows.Forms.Label()
        Me.lblPUPrng = New System.Windows.Forms.Label()
        Me.lblPUPbrg = New System.Windows.Forms.Label()
        Me.lblOA2elv = New System.Windows.Forms.Label()
        Me.lblOA2rng = New System.Windows.Forms.Label()
        Me.lblOA2brg = New System.Windows.Forms.Label()
        Me.lblOA1elv = New System.Windows.Forms.Label()
        Me.lblOA1rng = New System.Windows.Forms.Label()
        Me.lblOA1brg = New System.Windows.Forms.Label()
        Me.lblVIPelv = New System.Windows.Forms.Label()
        Me.lblVIPrng = New System.Windows.Forms.Label()
        Me.lblVIPbrg = New System.Windows.Forms.Label()
        Me.lblDrag = New System.Windows.Forms.Label()
        Me.lblGrossWgt = New System.Windows.Forms.Label()
        Me.lblMilClimb = New System.Windows.Forms.Label()
        Me.lblRotation = New System.Windows.Forms.Label()
        Me.lblTOFuel = New System.Windows.Forms.Label()
        Me.lblTanks = New System.Windows.Forms.Label()
        Me.txtFormation24 = New System.Windows.Forms.TextBox()
        Me.txtFormation23 = New System.Windows.Forms.TextBox()
        Me.txtFormation22 = New System.Windows.Forms.TextBox()
        Me.txtFormation21 = New System.Windows.Forms.TextBox()
        Me.txtFormation20 = New System.Windows.Forms.TextBox()
        Me.txtFormation19 = New System.Windows.Forms.TextBox()
        Me.txtFormation18 = New System.Windows.Forms.TextBox()
        Me.txtFormation17 = New System.Windows.Forms.TextBox()
        Me.txtFormation16 = New System.Windows.Forms.TextBox()
        Me.txtFormation15 = New System.Windows.Forms.TextBox()
        Me.txtFormation14 = New System.Windows.Forms.TextBox()
        Me.txtFormation13 = New System.Windows.Forms.TextBox()
        Me.txtFormation12 = New System.Windows.Forms.TextBox()
        Me.txtFormation11 = New System.Windows.Forms.TextBox()
        Me.txtFormation10 = New System.Windows.Forms.TextBox()
        Me.txtFormation9 = New System.Windows.Forms.TextBox()
        Me.txtFormation8 = New System.Windows.Forms.TextBox()
        Me.txtFormation7 = New System.Windows.Forms.TextBox()
        Me.txtFormation6 = New System.Windows.Forms.TextBox()
        Me.txtFormation5 = New System.Windows.Forms.TextBox()
        Me.txtFormation4 = New System.Windows.Forms.TextBox()
        Me.txtFormation3 = New System.Windows.Forms.TextBox()
        Me.txtFormation2 = New System.Windows.Forms.TextBox()
        Me.txtFormation1 = New System.Windows.Forms.TextBox()
        Me.txtWing4_Lnd = New System.Windows.Forms.TextBox()
        Me.txtWing4_TO = New System.Windows.Forms.TextBox()
        Me.txtElement_Lnd = New System.Windows.Forms.TextBox()
        Me.txtElement_TO = New System.Windows.Forms.TextBox()
        Me.txtWing1_Lnd = New System.Windows.Forms.TextBox()
        Me.txtWing1_TO = New System.Windows.Forms.TextBox()
        Me.txtLead_Lnd = New System.Windows.Forms.TextBox()
        Me.txtLead_TO = New System.Windows.Forms.TextBox()
        Me.txtWing4_TCN = New System.Windows.Forms.TextBox()
        Me.txtElement_TCN = New System.Windows.Forms.TextBox()
        Me.txtWing1_TCN = New System.Windows.Forms.TextBox()
        Me.txtLead_TCN = New System.Windows.Forms.TextBox()
        Me.txtTCN_5 = New System.Windows.Forms.TextBox()
        Me.txtTCN_4 = New System.Windows.Forms.TextBox()
        Me.txtTCN_3 = New System.Windows.Forms.TextBox()
        Me.txtTCN_2 = New System.Windows.Forms.TextBox()
        Me.txtTCN_1 = New System.Windows.Forms.TextBox()
        Me.lblAC5 = New System.Windows.Forms.Label()
        Me.rbnCallsign5 = New System.Windows.Forms.RadioButton()
        Me.rbnCallsign4 = New System.Windows.Forms.RadioButton()
        Me.rbnCallsign3 = New System.Windows.Forms.RadioButton()
        Me.rbnCallsign2 = New System.Windows.Forms.RadioButton()
        Me.rbnCallsign1 = New System.Windows.Forms.RadioButton()
        Me.lblWing4 = New System.Windows.Forms.Label()
        Me.lblElement = New System.Windows.Forms.Label()
        Me.lblWing1 = New System.Windows.Forms.Label()
        Me.lblLead = New System.Windows.Forms.Label()
        Me.lblALTN_VHF = New System.Windows.Forms.Label()
        Me.lblARR_VHF = New System.Windows.Forms.Label()
        Me.lblDEP_VHF = New System.Windows.Forms.Label()
        Me.lblALTN_UHF = New System.Windows.Forms.Label()
        Me.lblARR_UHF = New System.Windows.Forms.Label()
        Me.lblDEP_UHF = New System.Windows.Forms.Label()
        Me.lblAltnElv = New System.Windows.Forms.Label()
        Me.lblArrElv = New System.Windows.Forms.Label()
        Me.lblDepElv = New System.Windows.Forms.Label()
        Me.lblAltnTCN = New System.Windows.Forms.Label()
        Me.lblArrTCN = New System.Windows.Forms.Label()
        Me.lblDepTCN = New System.Windows.Forms.Label()
        Me.lblAltnName = New System.Windows.Forms.Label()
        Me.lblArrName = New System.Windows.Forms.Label()
        Me.lblDepName = New System.Windows.Forms.Label()
        Me.lblCallsign1 = New System.Windows.Forms.Label()
        Me.lblP_Task2 = New System.Windows.Forms.Label()
        Me.lblP_Task1 = New System.Windows.Forms.Label()
        Me.lblAC4 = New System.Windows.Forms.Label()
        Me.lblAC3 = New System.Windows.Forms.Label()
        Me.lblAC2 = New System.Windows.Forms.Label()
        Me.lblAlt24 = New System.Windows.Forms.Label()
        Me.lblAlt23 = New System.Windows.Forms.Label()
        Me.lblAlt22 = New System.Windows.Forms.Label()
        Me.lblAlt21 = New System.Windows.Forms.Label()
        Me.lblAlt20 = New System.Windows.Forms.Label()
        Me.lblAlt19 = New System.Windows.Forms.Label()
        Me.lblAlt18 = New System.Windows.Forms.Label()
        Me.lblAlt17 = New System.Windows.Forms.Label()
        Me.lblAlt16 = New System.Windows.Forms.Label()
        Me.lblAlt15 = New System.Windows.Forms.Label()
        Me.lblAlt14 = New System.Windows.Forms.Label()
        Me.lblAlt13 = New System.Windows.Forms.Label()
        Me.lblAlt12 = New System.Windows.Forms.Label()
        Me.lblAlt11 = New System.Windows.Forms.Label()
        Me.lblAlt10 = New System.Windows.Forms.Label()
        Me.lblAlt9 = New System.Windows.Forms.Label()
        Me.lblAlt8 = New System.Windows.Forms.Label()
        Me.lblAlt7 = New System.Windows.Forms.Label()
        Me.lblAlt6 = New System.Windows.Forms.Label()
        Me.lblAlt5 = New System.Windows.Forms.Label()
        Me.lblAlt4 = New System.Windows.Forms.Label()
        Me.lblAlt3 = New System.Windows.Forms.Label()
        Me.lblAlt2 = New System.Windows.Forms.Label()
        Me.lblAlt1 = New System.Windows.Forms.Label()
        Me.lblAction24 = New System.Windows.Forms.Label()
        Me.lblAction23 = New System.Windows.Forms.Label()
        Me.lblAction22 = New System.Windows.Forms.Label()
        Me.lblAction21 = New System.Windows.Forms.Label()
        Me.lblAction20 = New System.Windows.Forms.Label()
        Me.lblAction19 = New System.Windows.Forms.Label()
        Me.lblAction18 = New System.Windows.Forms.Label()
        Me.lblAction17 = New System.Windows.Forms.Label()
        Me.lblAction16 = New System.Windows.Forms.Label()
        Me.lblAction15 = New System.Windows.Forms.Label()
        Me.lblAction14 = New System.Windows.Forms.Label()
        Me.lblAction13 = New System.Windows.Forms.Label()
        Me.lblAction12 = New System.Windows.Forms.Label()
        Me.lblAction11 = New System.Windows.Forms.Label()
        Me.lblAction10 = New System.Windows.Forms.Label()
        Me.lblAction9 = New System.Windows.Forms.Label()
        Me.lblAction8 = New System.Windows.Forms.Label()
        Me.lblAction7 = New System.Windows.Forms.Label()
        Me.lblAction6 = New System.Windows.Forms.Label()
        Me.lblAction5 = New System.Windows.Forms.Label()
        Me.lblAction4 = New System.Windows.Forms.Label()
        Me.lblAction3 = New System.Windows.Forms.Label()
        Me.lblAction2 = New System.Windows.Forms.Label()
        Me.lblAction1 = New System.Windows.Forms.Label()
        Me.txtWpn_Space1 = New System.Windows.Forms.TextBox()
        Me.txtWpn_RelAngle1 = New System.Windows.Forms.TextBox()
        Me.lblDepRWY = New System.Windows.Forms.Label()
        Me.lblArrRWY = New System.Windows.Forms.Label()
        Me.lblDepILS = New System.Windows.Forms.Label()
        Me.lblArrILS = New System.Windows.Forms.Label()
        Me.lblP_Task5 = New System.Windows.Forms.Label()
        Me.lblAtis2 = New System.Windows.Forms.Label()
        Me.lblAtis1 = New System.Windows.Forms.Label()
        Me.lblAA = New System.Windows.Forms.Label()
        Me.lblAG = New System.Windows.Forms.Label()
        Me.lblECM = New System.Windows.Forms.Label()
        Me.lblAltnRWY = New System.Windows.Forms.Label()
        Me.lblAltnILS = New System.Windows.Forms.Label()
        Me.txtLaserCode1 = New System.Windows.Forms.TextBox()
        Me.txtLaserLST1 = New System.Windows.Forms.TextBox()
        Me.txtWpn_ArmDly1 = New System.Windows.Forms.TextBox()
        Me.txtWpn_BA1 = New System.Windows.Forms.TextBox()
        Me.txtWpn_Ripple1 = New System.Windows.Forms.TextBox()
        Me.lblPullHdg = New System.Windows.Forms.Label()
        Me.lblTGTHUD = New System.Windows.Forms.Label()
        Me.lblTurn = New System.Windows.Forms.Label()
        Me.lblClimb = New System.Windows.Forms.Label()
        Me.lblDA = New System.Windows.Forms.Label()
        Me.lblAttHed = New System.Windows.Forms.Label()
        Me.btnPopUp = New System.Windows.Forms.Button()
        Me.txtWpn_AttackType = New System.Windows.Forms.TextBox()
        Me.txtLatLong_Pri = New System.Windows.Forms.TextBox()
        Me.txtDMPI_Pri = New System.Windows.Forms.TextBox()
        Me.cboTanker1 = New System.Windows.Forms.ComboBox()
        Me.txtTanker2 = New System.Windows.Forms.TextBox()
        Me.txtTanker1 = New System.Windows.Forms.TextBox()
        Me.txtTanker2_TCN = New System.Windows.Forms.TextBox()
        Me.txtTanker1_TCN = New System.Windows.Forms.TextBox()
        Me.txtWpn_Fuse1 = New System.Windows.Forms.TextBox()
        Me.txtEws1 = New System.Windows.Forms.TextBox()
        Me.txtEws2 = New System.Windows.Forms.TextBox()
        Me.txtEws3 = New System.Windows.Forms.TextBox()
        Me.txtEws4 = New System.Windows.Forms.TextBox()
        Me.txtWpn_SubMode1 = New System.Windows.Forms.TextBox()
        Me.txtWpn_SGLPAIR1 = New System.Windows.Forms.TextBox()
        Me.lblTOSpec = New System.Windows.Forms.Label()
        Me.lblFormation = New System.Windows.Forms.Label()
        Me.txtWpn_SubMode2 = New System.Windows.Forms.TextBox()
        Me.lblIntFuel = New System.Windows.Forms.Label()
        Me.btnGetDTC = New System.Windows.Forms.Button()
        Me.btnChangeToFlight = New System.Windows.Forms.Button()
        Me.btnSaveDTC = New System.Windows.Forms.Button()
        Me.btnLoadDataCard = New System.Windows.Forms.Button()
        Me.btnSaveDataCard = New System.Windows.Forms.Button()
        Me.chbFuel = New System.Windows.Forms.CheckBox()
        Me.chbFormation = New System.Windows.Forms.CheckBox()
        Me.chbKias = New System.Windows.Forms.CheckBox()
        Me.lblFlightplan = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.grpTime = New System.Windows.Forms.GroupBox()
        Me.btnATIS = New System.Windows.Forms.Button()
        Me.btnKmSm = New System.Windows.Forms.Button()
        Me.btnDatacardLocation = New System.Windows.Forms.Button()
        Me.chbAlt = New System.Windows.Forms.CheckBox()
        Me.chbDist = New System.Windows.Forms.CheckBox()
        Me.chbHdg = New System.Windows.Forms.CheckBox()
        Me.chbTos = New System.Windows.Forms.CheckBox()
        Me.chbAction = New System.Windows.Forms.CheckBox()
        Me.lblCallsignIni = New System.Windows.Forms.Label()
        Me.pnlCallsignGreen = New System.Windows.Forms.Panel()
        Me.pnlCallsignRed = New System.Windows.Forms.Panel()
        Me.lblMissionIni = New System.Windows.Forms.Label()
        Me.pnlMissionGreen = New System.Windows.Forms.Panel()
        Me.pnlMissionRed = New System.Windows.Forms.Panel()
        Me.pnlPage_2 = New System.Windows.Forms.Panel()
        Me.txtCommTransAlt3 = New System.Windows.Forms.TextBox()
        Me.txtCommTransAlt5 = New System.Windows.Forms.TextBox()
        Me.txtCommTransAlt4 = New System.Windows.Forms.TextBox()
        Me.txtCommTransAlt2 = New System.Windows.Forms.TextBox()
        Me.txtCommTransAlt1 = New System.Windows.Forms.TextBox()
        Me.lblClickPic1 = New System.Windows.Forms.Label()
        Me.txtCommHoldAlt5 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldAlt4 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldAlt3 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldAlt2 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldAlt1 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldPt5 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldPt4 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldPt3 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldPt2 = New System.Windows.Forms.TextBox()
        Me.txtCommHoldPt1 = New System.Windows.Forms.TextBox()
        Me.txtHardDeck = New System.Windows.Forms.TextBox()
        Me.txtRedBlocks2 = New System.Windows.Forms.TextBox()
        Me.txtRedBlocks1 = New System.Windows.Forms.TextBox()
        Me.txtRedSafeArea = New System.Windows.Forms.TextBox()
        Me.txtBlueBlocks2 = New System.Windows.Forms.TextBox()
        Me.txtBlueBlocks1 = New System.Windows.Forms.TextBox()
        Me.txtBlueSafeArea = New System.Windows.Forms.TextBox()
        Me.picReformPlan = New System.Windows.Forms.PictureBox()
        Me.lblLon = New System.Windows.Forms.Label()
        Me.lblLat = New System.Windows.Forms.Label()
        Me.numTaxi2 = New System.Windows.Forms.NumericUpDown()
        Me.numTaxi1 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt9 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt8 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt7 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt6 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt5 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt4 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt3 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt2 = New System.Windows.Forms.NumericUpDown()
        Me.numRouteStpt1 = New System.Windows.Forms.NumericUpDown()
        Me.txtLastOutHq = New System.Windows.Forms.TextBox()
        Me.txtReAttackWindowHq = New System.Windows.Forms.TextBox()
        Me.txtTotWindowHq = New System.Windows.Forms.TextBox()
        Me.txtTakeOffToPushHq = New System.Windows.Forms.TextBox()
        Me.txtLastOutTer = New System.Windows.Forms.TextBox()
        Me.txtReAttackWindowTer = New System.Windows.Forms.TextBox()
        Me.txtTotWindowTer = New System.Windows.Forms.TextBox()
        Me.txtTakeOffToPushTer = New System.Windows.Forms.TextBox()
        Me.txtLastOutSec = New System.Windows.Forms.TextBox()
        Me.txtReAttackWindowSec = New System.Windows.Forms.TextBox()
        Me.txtTotWindowSec = New System.Windows.Forms.TextBox()
        Me.txtTakeOffToPushSec = New System.Windows.Forms.TextBox()
        Me.txtLastOutPri = New System.Windows.Forms.TextBox()
        Me.txtReAttackWindowPri = New System.Windows.Forms.TextBox()
        Me.txtTotWindowPri = New System.Windows.Forms.TextBox()
        Me.txtTakeOffToPushPri = New System.Windows.Forms.TextBox()
        Me.txtLastOutCallsign = New System.Windows.Forms.TextBox()
        Me.txtReAttackWindowCallsign = New System.Windows.Forms.TextBox()
        Me.txtTotWindowCallsign = New System.Windows.Forms.TextBox()
        Me.txtTakeOffToPushCallsign = New System.Windows.Forms.TextBox()
        Me.txtLastOut = New System.Windows.Forms.TextBox()
        Me.txtReAttackWindow = New System.Windows.Forms.TextBox()
        Me.txtTotWindow = New System.Windows.Forms.TextBox()
        Me.txtTakeOffToPush = New System.Windows.Forms.TextBox()
        Me.txtEobUpdate = New System.Windows.Forms.TextBox()
        Me.txtRollCall = New System.Windows.Forms.TextBox()
        Me.txtBfuel = New System.Windows.Forms.TextBox()
        Me.txtBnum = New System.Windows.Forms.TextBox()
        Me.txtBhead = New System.Windows.Forms.TextBox()
        Me.txtBalt = New System.Windows.Forms.TextBox()
        Me.txtRamrod_9 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_8 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_7 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_6 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_5 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_4 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_3 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_2 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_1 = New System.Windows.Forms.TextBox()
        Me.txtRamrod_0 = New System.Windows.Forms.TextBox()
        Me.txtSpdLowLvl = New System.Windows.Forms.TextBox()
        Me.txtSpdMedLvl = New System.Windows.Forms.TextBox()
        Me.txtMSAA = New System.Windows.Forms.TextBox()
        Me.txtForceQnh = New System.Windows.Forms.TextBox()
        Me.txtTransitLvl = New System.Windows.Forms.TextBox()
        Me.txtStdQnh = New System.Windows.Forms.TextBox()
        Me.txtBullseye = New System.Windows.Forms.TextBox()
        Me.lblCommBullLon = New System.Windows.Forms.Label()
        Me.lblCommBullLat = New System.Windows.Forms.Label()
        Me.lblCommLon9 = New System.Windows.Forms.Label()
        Me.lblCommLon8 = New System.Windows.Forms.Label()
        Me.lblCommLon7 = New System.Windows.Forms.Label()
        Me.lblCommLon6 = New System.Windows.Forms.Label()
        Me.lblCommLon5 = New System.Windows.Forms.Label()
        Me.lblCommLon4 = New System.Windows.Forms.Label()
        Me.lblCommLon3 = New System.Windows.Forms.Label()
        Me.lblCommLon2 = New System.Windows.Forms.Label()
        Me.lblCommLon1 = New System.Windows.Forms.Label()
        Me.lblCommLat9 = New System.Windows.Forms.Label()
        Me.lblCommLat8 = New System.Windows.Forms.Label()
        Me.lblCommLat7 = New System.Windows.Forms.Label()
        Me.lblCommLat6 = New System.Windows.Forms.Label()
        Me.lblCommLat5 = New System.Windows.Forms.Label()
        Me.lblCommLat4 = New System.Windows.Forms.Label()
        Me.lblCommLat3 = New System.Windows.Forms.Label()
        Me.lblCommLat2 = New System.Windows.Forms.Label()
        Me.lblCommLat1 = New System.Windows.Forms.Label()
        Me.lblCommName9 = New System.Windows.Forms.Label()
        Me.lblCommName8 = New System.Windows.Forms.Label()
        Me.lblCommName7 = New System.Windows.Forms.Label()
        Me.lblCommName6 = New System.Windows.Forms.Label()
        Me.lblCommName5 = New System.Windows.Forms.Label()
        Me.lblCommName4 = New System.Windows.Forms.Label()
        Me.lblCommName3 = New System.Windows.Forms.Label()
        Me.lblCommName2 = New System.Windows.Forms.Label()
        Me.lblCommName1 = New System.Windows.Forms.Label()
        Me.lblCommFunc9 = New System.Windows.Forms.Label()
        Me.lblCommFunc8 = New System.Windows.Forms.Label()
        Me.lblCommFunc7 = New System.Windows.Forms.Label()
        Me.lblCommFunc6 = New System.Windows.Forms.Label()
        Me.lblCommFunc5 = New System.Windows.Forms.Label()
        Me.lblCommFunc4 = New System.Windows.Forms.Label()
        Me.lblCommFunc3 = New System.Windows.Forms.Label()
        Me.lblCommFunc2 = New System.Windows.Forms.Label()
        Me.lblCommFunc1 = New System.Windows.Forms.Label()
        Me.txtRwy2 = New System.Windows.Forms.TextBox()
        Me.txtRwy1 = New System.Windows.Forms.TextBox()
        Me.txtExtra2_1 = New System.Windows.Forms.TextBox()
        Me.txtExtra1_1 = New System.Windows.Forms.TextBox()
        Me.txtExtra2_2 = New System.Windows.Forms.TextBox()
        Me.txtExtra1_2 = New System.Windows.Forms.TextBox()
        Me.lblCommTcn5 = New System.Windows.Forms.Label()
        Me.lblCommTcn4 = New System.Windows.Forms.Label()
        Me.lblCommTcn3 = New System.Windows.Forms.Label()
        Me.lblCommTcn2 = New System.Windows.Forms.Label()
        Me.lblCommTcn1 = New System.Windows.Forms.Label()
        Me.lblCommFreq5 = New System.Windows.Forms.Label()
        Me.lblCommFreq4 = New System.Windows.Forms.Label()
        Me.lblCommFreq3 = New System.Windows.Forms.Label()
        Me.lblCommFreq2 = New System.Windows.Forms.Label()
        Me.lblCommFreq1 = New System.Windows.Forms.Label()
        Me.txtEscortRoll = New System.Windows.Forms.TextBox()
        Me.txtBailout = New System.Windows.Forms.TextBox()
        Me.txtWoundedBird = New System.Windows.Forms.TextBox()
        Me.txtLameDuck = New System.Windows.Forms.TextBox()
        Me.txtChatterMarkHq = New System.Windows.Forms.TextBox()
        Me.txtChatterMarkTer = New System.Windows.Forms.TextBox()
        Me.txtChatterMarkSec = New System.Windows.Forms.TextBox()
        Me.txtChatterMarkPri = New System.Windows.Forms.TextBox()
        Me.txtSpoofing = New System.Windows.Forms.TextBox()
        Me.txtRtb = New System.Windows.Forms.TextBox()
        Me.txtLastOfTgt = New System.Windows.Forms.TextBox()
        Me.txtReattack = New System.Windows.Forms.TextBox()
        Me.txtTgtObs = New System.Windows.Forms.TextBox()
        Me.txtAttUnSucc = New System.Windows.Forms.TextBox()
        Me.txtAttSucc = New System.Windows.Forms.TextBox()
        Me.txtAttSecTgt = New System.Windows.Forms.TextBox()
        Me.txtAttPriTgt = New System.Windows.Forms.TextBox()
        Me.txtWfZoneCancelled = New System.Windows.Forms.TextBox()
        Me.txtWfZoneActive = New System.Windows.Forms.TextBox()
        Me.txtAMR = New System.Windows.Forms.TextBox()
        Me.txtBombJett = New System.Windows.Forms.TextBox()
        Me.txtMissionUnSucc = New System.Windows.Forms.TextBox()
        Me.txtMissionSucc = New System.Windows.Forms.TextBox()
        Me.txtPackageAbort = New System.Windows.Forms.TextBox()
        Me.txtMissionAbort = New System.Windows.Forms.TextBox()
        Me.txtRolex = New System.Windows.Forms.TextBox()
        Me.txtReqRolex = New System.Windows.Forms.TextBox()
        Me.txtPushing = New System.Windows.Forms.TextBox()
        Me.txtOffStation = New System.Windows.Forms.TextBox()
        Me.txtOnStation = New System.Windows.Forms.TextBox()
        Me.txtAsFragged = New System.Windows.Forms.TextBox()
        Me.lblCommPackage = New System.Windows.Forms.Label()
        Me.lblCommPushAlt4 = New System.Windows.Forms.Label()
        Me.lblCommPushAlt3 = New System.Windows.Forms.Label()
        Me.lblCommPushAlt2 = New System.Windows.Forms.Label()
        Me.lblCommPushAlt1 = New System.Windows.Forms.Label()
        Me.lblCommPushTime5 = New System.Windows.Forms.Label()
        Me.lblCommPushTime4 = New System.Windows.Forms.Label()
        Me.lblCommPushTime3 = New System.Windows.Forms.Label()
        Me.lblCommPushTime2 = New System.Windows.Forms.Label()
        Me.lblCommPushTime1 = New System.Windows.Forms.Label()
        Me.lblCommAc5 = New System.Windows.Forms.Label()
        Me.lblCommAc4 = New System.Windows.Forms.Label()
        Me.lblCommAc3 = New System.Windows.Forms.Label()
        Me.lblCommAc2 = New System.Windows.Forms.Label()
        Me.lblCommAc1 = New System.Windows.Forms.Label()
        Me.lblCommTask5 = New System.Windows.Forms.Label()
        Me.lblCommTask4 = New System.Windows.Forms.Label()
        Me.lblCommTask3 = New System.Windows.Forms.Label()
        Me.lblCommTask2 = New System.Windows.Forms.Label()
        Me.lblCommTask1 = New System.Windows.Forms.Label()
        Me.lblCommTot5 = New System.Windows.Forms.Label()
        Me.lblCommTot4 = New System.Windows.Forms.Label()
        Me.lblCommTot3 = New System.Windows.Forms.Label()
        Me.lblCommTot2 = New System.Windows.Forms.Label()
        Me.lblCommTot1 = New System.Windows.Forms.Label()
        Me.lblCommTaxi5 = New System.Windows.Forms.Label()
        Me.lblCommTaxi4 = New System.Windows.Forms.Label()
        Me.lblCommTaxi3 = New System.Windows.Forms.Label()
        Me.lblCommTaxi2 = New System.Windows.Forms.Label()
        Me.lblCommTaxi1 = New System.Windows.Forms.Label()
        Me.lblCommTO5 = New System.Windows.Forms.Label()
        Me.lblCommTO4 = New System.Windows.Forms.Label()
        Me.lblCommTO3 = New System.Windows.Forms.Label()
        Me.lblCommTO2 = New System.Windows.Forms.Label()
        Me.lblCommTO1 = New System.Windows.Forms.Label()
        Me.lblCommCalls5 = New System.Windows.Forms.Label()
        Me.lblCommCalls4 = New System.Windows.Forms.Label()
        Me.lblCommCalls3 = New System.Windows.Forms.Label()
        Me.lblCommCalls2 = New System.Windows.Forms.Label()
        Me.lblCommCalls1 = New System.Windows.Forms.Label()
        Me.lblCommCallsign5 = New System.Windows.Forms.Label()
        Me.lblCommCallsign4 = New System.Windows.Forms.Label()
        Me.lblCommCallsign3 = New System.Windows.Forms.Label()
        Me.lblCommCallsign2 = New System.Windows.Forms.Label()
        Me.lblCommCallsign1 = New System.Windows.Forms.Label()
        Me.lblRwyTaxiTime1 = New System.Windows.Forms.Label()
        Me.lblRwyTaxiTime2 = New System.Windows.Forms.Label()
        Me.lblCommPushAlt5 = New System.Windows.Forms.Label()
        Me.picIngressPlan = New System.Windows.Forms.PictureBox()
        Me.picTargetPlan = New System.Windows.Forms.PictureBox()
        Me.picHoldingPlan = New System.Windows.Forms.PictureBox()
        Me.btnWeather = New System.Windows.Forms.Button()
        Me.btnViewMilCodes = New System.Windows.Forms.Button()
        Me.btnTimer = New System.Windows.Forms.Button()
        Me.btnSelDiffFlight = New System.Windows.Forms.Button()
        Me.btnPrintPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnAirportSchedule = New System.Windows.Forms.Button()
        Me.btnSaveCodewords = New System.Windows.Forms.Button()
        Me.btnLoadCodewords = New System.Windows.Forms.Button()
        Me.btnSavePackageTiming = New System.Windows.Forms.Button()
        Me.btnLoadPackageTiming = New System.Windows.Forms.Button()
        Me.pnlWx = New System.Windows.Forms.Panel()
        Me.pnlBrief = New System.Windows.Forms.Panel()
        Me.txtBrfNotes12 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes11 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes10 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes9 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes8 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes7 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes6 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes5 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes4 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes3 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes2 = New System.Windows.Forms.TextBox()
        Me.txtBrfNotes1 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective10 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective9 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective8 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective7 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective6 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective5 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective4 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective3 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective2 = New System.Windows.Forms.TextBox()
        Me.txtBrfObjective1 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel9 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel8 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel7 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel6 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel5 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel4 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel3 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel2 = New System.Windows.Forms.TextBox()
        Me.txtBrfIntel1 = New System.Windows.Forms.TextBox()
        Me.txtBrfSituation5 = New System.Windows.Forms.TextBox()
        Me.txtBrfSituation4 = New System.Windows.Forms.TextBox()
        Me.txtBrfSituation3 = New System.Windows.Forms.TextBox()
        Me.txtBrfSituation2 = New System.Windows.Forms.TextBox()
        Me.txtBrfSituation1 = New System.Windows.Forms.TextBox()
        Me.lblBrfCallsign = New System.Windows.Forms.Label()
        Me.lblBrfPackage = New System.Windows.Forms.Label()
        Me.lblBrfMission = New System.Windows.Forms.Label()
        Me.lblBrfTot = New System.Windows.Forms.Label()
        Me.lblBrfAircraft = New System.Windows.Forms.Label()
        Me.lblBrfAirbase = New System.Windows.Forms.Label()
        Me.lblBrfSquad = New System.Windows.Forms.Label()
        Me.txtBrfDescription = New System.Windows.Forms.TextBox()
        Me.txtBrfYourTask = New System.Windows.Forms.TextBox()
        Me.txtBrfYourDescription = New System.Windows.Forms.TextBox()
        Me.lblBrfTakeOff = New System.Windows.Forms.Label()
        Me.tltOrdnance = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwTimer = New System.ComponentModel.BackgroundWorker()
        Me.ttpInfo = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.numPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReformPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTaxi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTaxi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRouteStpt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIngressPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTargetPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHoldingPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPage_1.SuspendLayout()
        Me.pnlFlightSel.SuspendLayout()
        Me.grpBvrInfo.SuspendLayout()
        Me.grpTime.SuspendLayout()
        Me.pnlPage_2.SuspendLayout()
        Me.pnlBrief.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPage_1
        '
        Me.pnlPage_1.BackColor = System.Drawing.Color.White
        Me.pnlPage_1.BackgroundImage = CType(resources.GetObject("pnlPage_1.BackgroundImage"), System.Drawing.Image)
        Me.pnlPage_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlPage_1.Controls.Add(Me.pnlFlightSel)
        Me.pnlPage_1.Controls.Add(Me.cboAB)
        Me.pnlPage_1.Controls.Add(Me.grpBvrInfo)
        Me.pnlPage_1.Controls.Add(Me.cboSubMode2)
        Me.pnlPage_1.Controls.Add(Me.cboSubMode1)
        Me.pnlPage_1.Controls.Add(Me.btnFuse1)
        Me.pnlPage_1.Controls.Add(Me.cboSGL_PAIR1)
        Me.pnlPage_1.Controls.Add(Me.btnSGL_PAIR1)
        Me.pnlPage_1.Controls.Add(Me.cboFuze1)
        Me.pnlPage_1.Controls.Add(Me.btnSGL_PAIR2)
        Me.pnlPage_1.Controls.Add(Me.cboSGL_PAIR2)
        Me.pnlPage_1.Controls.Add(Me.btnSubMode2)
        Me.pnlPage_1.Controls.Add(Me.btnFuse2)
        Me.pnlPage_1.Controls.Add(Me.cboFuze2)
        Me.pnlPage_1.Controls.Add(Me.txtLaserCode2)
        Me.pnlPage_1.Controls.Add(Me.numPitch)
        Me.pnlPage_1.Controls.Add(Me.txtEws6)
        Me.pnlPage_1.Controls.Add(Me.txtEws5)
        Me.pnlPage_1.Controls.Add(Me.txtWpn_Space2)
        Me.pnlPage_1.Controls.Add(Me.txtWpn_RelAngle2)
        Me.pnlPage_1.Controls.Add(Me.txtWpn_Fuse2)
        Me.pnlPage_1.Controls.Add(Me.txtLaserLST2)
        Me.pnlPage_1.Controls.Add(Me.txtWpn_ArmDly2)
        Me.pnlPage_1.Controls.Add(Me.txtWpn_BA2)
        Me.pnlPage_1.Controls.Add(Me.txtWpn_Ripple2)
        Me.pnlPage_1.Controls.Add(Me.txtWpn_SGLPAIR2)
        Me.pnlPage_1.Controls.Add(Me.lblDorTT)
        Me.pnlPage_1.Controls.Add(Me.lblDrTT)
        Me.pnlPage_1.Controls.Add(Me.lblMarTT)
        Me.pnlPage_1.Controls.Add(Me.lblFrTT)
        Me.pnlPage_1.Controls.Add(Me.lblMtrTT)
        Me.pnlPage_1.Controls.Add(Me.lblClassTT)
        Me.pnlPage_1.Controls.Add(Me.cboTanker2)
        Me.pnlPage_1.Controls.Add(Me.btnTanker2)
        Me.pnlPage_1.Controls.Add(Me.btnTanker1)
        Me.pnlPage_1.Controls.Add(Me.btnToSpecSel)
        Me.pnlPage_1.Controls.Add(Me.txtMtr4)
        Me.pnlPage_1.Controls.Add(Me.txtMtr3)
        Me.pnlPage_1.Controls.Add(Me.txtMtr2)
        Me.pnlPage_1.Controls.Add(Me.txtMtr1)
        Me.pnlPage_1.Controls.Add(Me.txtFr4)
        Me.pnlPage_1.Controls.Add(Me.txtFr3)
        Me.pnlPage_1.Controls.Add(Me.txtFr2)
        Me.pnlPage_1.Controls.Add(Me.txtFr1)
        Me.pnlPage_1.Controls.Add(Me.txtDor4)
        Me.pnlPage_1.Controls.Add(Me.txtDor3)
        Me.pnlPage_1.Controls.Add(Me.txtDor2)
        Me.pnlPage_1.Controls.Add(Me.txtDor1)
        Me.pnlPage_1.Controls.Add(Me.txtDr4)
        Me.pnlPage_1.Controls.Add(Me.txtDr3)
        Me.pnlPage_1.Controls.Add(Me.txtDr2)
        Me.pnlPage_1.Controls.Add(Me.txtDr1)
        Me.pnlPage_1.Controls.Add(Me.txtMar4)
        Me.pnlPage_1.Controls.Add(Me.txtMar3)
        Me.pnlPage_1.Controls.Add(Me.txtMar2)
        Me.pnlPage_1.Controls.Add(Me.txtMar1)
        Me.pnlPage_1.Controls.Add(Me.txtClass4)
        Me.pnlPage_1.Controls.Add(Me.txtClass3)
        Me.pnlPage_1.Controls.Add(Me.txtClass2)
        Me.pnlPage_1.Controls.Add(Me.txtClass1)
        Me.pnlPage_1.Controls.Add(Me.txtWing4_Mode23)
        Me.pnlPage_1.Controls.Add(Me.txtElement_Mode23)
        Me.pnlPage_1.Controls.Add(Me.txtWing1_Mode23)
        Me.pnlPage_1.Controls.Add(Me.txtLead_Mode23)
        Me.pnlPage_1.Controls.Add(Me.lblTOS24)
        Me.pnlPage_1.Controls.Add(Me.lblTOS23)
        Me.pnlPage_1.Controls.Add(Me.lblTOS22)
        Me.pnlPage_1.Controls.Add(Me.lblTOS21)
        Me.pnlPage_1.Controls.Add(Me.lblTOS20)
        Me.pnlPage_1.Controls.Add(Me.lblTOS19)
        Me.pnlPage_1.Controls.Add(Me.lblTOS18)
        Me.pnlPage_1.Controls.Add(Me.lblTOS17)
        Me.pnlPage_1.Controls.Add(Me.lblTOS16)
        Me.pnlPage_1.Controls.Add(Me.lblTOS15)
        Me.pnlPage_1.Controls.Add(Me.lblTOS14)
        Me.pnlPage_1.Controls.Add(Me.lblTOS13)
        Me.pnlPage_1.Controls.Add(Me.lblTOS12)
        Me.pnlPage_1.Controls.Add(Me.lblTOS11)
        Me.pnlPage_1.Controls.Add(Me.lblTOS10)
        Me.pnlPage_1.Controls.Add(Me.lblTOS9)
        Me.pnlPage_1.Controls.Add(Me.lblTOS8)
        Me.pnlPage_1.Controls.Add(Me.lblTOS7)
        Me.pnlPage_1.Controls.Add(Me.lblTOS6)
        Me.pnlPage_1.Controls.Add(Me.lblTOS5)
        Me.pnlPage_1.Controls.Add(Me.lblTOS4)
        Me.pnlPage_1.Controls.Add(Me.lblTOS3)
        Me.pnlPage_1.Controls.Add(Me.lblTOS2)
        Me.pnlPage_1.Controls.Add(Me.lblTOS1)
        Me.pnlPage_1.Controls.Add(Me.lblAtisType)
        Me.pnlPage_1.Controls.Add(Me.txtExtra5)
        Me.pnlPage_1.Controls.Add(Me.txtExtra4)
        Me.pnlPage_1.Controls.Add(Me.txtExtra3)
        Me.pnlPage_1.Controls.Add(Me.txtExtra2)
        Me.pnlPage_1.Controls.Add(Me.txtExtra1)
        Me.pnlPage_1.Controls.Add(Me.txtRoe5)
        Me.pnlPage_1.Controls.Add(Me.txtRoe4)
        Me.pnlPage_1.Controls.Add(Me.txtRoe3)
        Me.pnlPage_1.Controls.Add(Me.txtRoe2)
        Me.pnlPage_1.Controls.Add(Me.txtRoe1)
        Me.pnlPage_1.Controls.Add(Me.lblP_Task3)
        Me.pnlPage_1.Controls.Add(Me.cboAltnRWY)
        Me.pnlPage_1.Controls.Add(Me.cboArrRWY)
        Me.pnlPage_1.Controls.Add(Me.cboDepRWY)
        Me.pnlPage_1.Controls.Add(Me.btnSubMode1)
        Me.pnlPage_1.Controls.Add(Me.picMap)
        Me.pnlPage_1.Controls.Add(Me.btnSetTanker2)
        Me.pnlPage_1.Controls.Add(Me.btnSetTanker1)
        Me.pnlPage_1.Controls.Add(Me.lblP_Task4)
        Me.pnlPage_1.Controls.Add(Me.txtKias1)
        Me.pnlPage_1.Controls.Add(Me.txtKias2)
        Me.pnlPage_1.Controls.Add(Me.lblMission)
        Me.pnlPage_1.Controls.Add(Me.txtIDM_5)
        Me.pnlPage_1.Controls.Add(Me.txtIDM_4)
        Me.pnlPage_1.Controls.Add(Me.txtIDM_3)
        Me.pnlPage_1.Controls.Add(Me.txtIDM_2)
        Me.pnlPage_1.Controls.Add(Me.txtIDM_1)
        Me.pnlPage_1.Controls.Add(Me.txtWing4_IDM)
        Me.pnlPage_1.Controls.Add(Me.txtElement_IDM)
        Me.pnlPage_1.Controls.Add(Me.txtWing1_IDM)
        Me.pnlPage_1.Controls.Add(Me.txtLead_IDM)
        Me.pnlPage_1.Controls.Add(Me.lblVipVrp)
        Me.pnlPage_1.Controls.Add(Me.lblPackage2)
        Me.pnlPage_1.Controls.Add(Me.txtKias24)
        Me.pnlPage_1.Controls.Add(Me.txtKias23)
        Me.pnlPage_1.Controls.Add(Me.txtKias22)
        Me.pnlPage_1.Controls.Add(Me.txtKias21)
        Me.pnlPage_1.Controls.Add(Me.txtKias20)
        Me.pnlPage_1.Controls.Add(Me.txtKias19)
        Me.pnlPage_1.Controls.Add(Me.txtKias18)
        Me.pnlPage_1.Controls.Add(Me.txtKias17)
        Me.pnlPage_1.Controls.Add(Me.txtKias16)
        Me.pnlPage_1.Controls.Add(Me.txtKias15)
        Me.pnlPage_1.Controls.Add(Me.txtKias14)
        Me.pnlPage_1.Controls.Add(Me.txtKias13)
        Me.pnlPage_1.Controls.Add(Me.txtKias12)
        Me.pnlPage_1.Controls.Add(Me.txtKias11)
        Me.pnlPage_1.Controls.Add(Me.txtKias10)
        Me.pnlPage_1.Controls.Add(Me.txtKias9)
        Me.pnlPage_1.Controls.Add(Me.txtKias8)
        Me.pnlPage_1.Controls.Add(Me.txtKias7)
        Me.pnlPage_1.Controls.Add(Me.txtKias6)
        Me.pnlPage_1.Controls.Add(Me.txtKias5)
        Me.pnlPage_1.Controls.Add(Me.txtKias4)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDataCard))
        Me.lblCommCalls2.BackColor = System.Drawing.Color.White
        Me.lblCommCalls2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCalls2.Location = New System.Drawing.Point(469, 53)
        Me.lblCommCalls2.Name = "lblCommCalls2"
        Me.lblCommCalls2.Size = New System.Drawing.Size(58, 12)
        Me.lblCommCalls2.TabIndex = 113
        Me.lblCommCalls2.Text = "C2"
        Me.lblCommCalls2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCalls1
        '
        Me.lblCommCalls1.AutoEllipsis = True
        Me.lblCommCalls1.BackColor = System.Drawing.Color.White
        Me.lblCommCalls1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCalls1.Location = New System.Drawing.Point(469, 36)
        Me.lblCommCalls1.Name = "lblCommCalls1"
        Me.lblCommCalls1.Size = New System.Drawing.Size(58, 13)
        Me.lblCommCalls1.TabIndex = 700
        Me.lblCommCalls1.Text = "C1"
        Me.lblCommCalls1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCallsign5
        '
        Me.lblCommCallsign5.AutoEllipsis = True
        Me.lblCommCallsign5.BackColor = System.Drawing.Color.Transparent
        Me.lblCommCallsign5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCallsign5.Location = New System.Drawing.Point(2, 117)
        Me.lblCommCallsign5.Name = "lblCommCallsign5"
        Me.lblCommCallsign5.Size = New System.Drawing.Size(58, 13)
        Me.lblCommCallsign5.TabIndex = 701
        Me.lblCommCallsign5.Text = "Callsign5"
        Me.lblCommCallsign5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCallsign4
        '
        Me.lblCommCallsign4.AutoEllipsis = True
        Me.lblCommCallsign4.BackColor = System.Drawing.Color.Transparent
        Me.lblCommCallsign4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCallsign4.Location = New System.Drawing.Point(2, 101)
        Me.lblCommCallsign4.Name = "lblCommCallsign4"
        Me.lblCommCallsign4.Size = New System.Drawing.Size(58, 13)
        Me.lblCommCallsign4.TabIndex = 702
        Me.lblCommCallsign4.Text = "Callsign4"
        Me.lblCommCallsign4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCallsign3
        '
        Me.lblCommCallsign3.AutoEllipsis = True
        Me.lblCommCallsign3.BackColor = System.Drawing.Color.Transparent
        Me.lblCommCallsign3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCallsign3.Location = New System.Drawing.Point(2, 85)
        Me.lblCommCallsign3.Name = "lblCommCallsign3"
        Me.lblCommCallsign3.Size = New System.Drawing.Size(58, 13)
        Me.lblCommCallsign3.TabIndex = 703
        Me.lblCommCallsign3.Text = "Callsign3"
        Me.lblCommCallsign3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCallsign2
        '
        Me.lblCommCallsign2.AutoEllipsis = True
        Me.lblCommCallsign2.BackColor = System.Drawing.Color.Transparent
        Me.lblCommCallsign2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCallsign2.Location = New System.Drawing.Point(2, 68)
        Me.lblCommCallsign2.Name = "lblCommCallsign2"
        Me.lblCommCallsign2.Size = New System.Drawing.Size(58, 13)
        Me.lblCommCallsign2.TabIndex = 704
        Me.lblCommCallsign2.Text = "Callsign2"
        Me.lblCommCallsign2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCallsign1
        '
        Me.lblCommCallsign1.AutoEllipsis = True
        Me.lblCommCallsign1.BackColor = System.Drawing.Color.Transparent
        Me.lblCommCallsign1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCallsign1.Location = New System.Drawing.Point(2, 52)
        Me.lblCommCallsign1.Name = "lblCommCallsign1"
        Me.lblCommCallsign1.Size = New System.Drawing.Size(58, 13)
        Me.lblCommCallsign1.TabIndex = 705
        Me.lblCommCallsign1.Text = "Callsign1"
        Me.lblCommCallsign1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblRwyTaxiTime1
        '
        Me.lblRwyTaxiTime1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblRwyTaxiTime1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRwyTaxiTime1.Location = New System.Drawing.Point(278, 150)
        Me.lblRwyTaxiTime1.Name = "lblRwyTaxiTime1"
        Me.lblRwyTaxiTime1.Size = New System.Drawing.Size(24, 13)
        Me.lblRwyTaxiTime1.TabIndex = 706
        Me.lblRwyTaxiTime1.Text = "6"
        '
        'lblRwyTaxiTime2
        '
        Me.lblRwyTaxiTime2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblRwyTaxiTime2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRwyTaxiTime2.Location = New System.Drawing.Point(385, 150)
        Me.lblRwyTaxiTime2.Name = "lblRwyTaxiTime2"
        Me.lblRwyTaxiTime2.Size = New System.Drawing.Size(24, 13)
        Me.lblRwyTaxiTime2.TabIndex = 707
        Me.lblRwyTaxiTime2.Text = "6"
        '
        'lblCommPushAlt5
        '
        Me.lblCommPushAlt5.AutoEllipsis = True
        Me.lblCommPushAlt5.BackColor = System.Drawing.Color.White
        Me.lblCommPushAlt5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushAlt5.Location = New System.Drawing.Point(684, 101)
        Me.lblCommPushAlt5.Name = "lblCommPushAlt5"
        Me.lblCommPushAlt5.Size = New System.Drawing.Size(46, 13)
        Me.lblCommPushAlt5.TabIndex = 708
        Me.lblCommPushAlt5.Text = "Push5"
        Me.lblCommPushAlt5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'picIngressPlan
        '
        Me.picIngressPlan.BackColor = System.Drawing.Color.White
        Me.picIngressPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picIngressPlan.Location = New System.Drawing.Point(468, 248)
        Me.picIngressPlan.Name = "picIngressPlan"
        Me.picIngressPlan.Size = New System.Drawing.Size(430, 114)
        Me.picIngressPlan.TabIndex = 709
        Me.picIngressPlan.TabStop = False
        '
        'picTargetPlan
        '
        Me.picTargetPlan.BackColor = System.Drawing.Color.White
        Me.picTargetPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picTargetPlan.Location = New System.Drawing.Point(468, 380)
        Me.picTargetPlan.Name = "picTargetPlan"
        Me.picTargetPlan.Size = New System.Drawing.Size(430, 96)
        Me.picTargetPlan.TabIndex = 710
        Me.picTargetPlan.TabStop = False
        '
        'picHoldingPlan
        '
        Me.picHoldingPlan.BackColor = System.Drawing.Color.White
        Me.picHoldingPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picHoldingPlan.Location = New System.Drawing.Point(1, 396)
        Me.picHoldingPlan.Name = "picHoldingPlan"
        Me.picHoldingPlan.Size = New System.Drawing.Size(431, 146)
        Me.picHoldingPlan.TabIndex = 711
        Me.picHoldingPlan.TabStop = False
        '
        'btnWeather
        '
        Me.btnWeather.Location = New System.Drawing.Point(8, 7)
        Me.btnWeather.Name = "btnWeather"
        Me.btnWeather.Size = New System.Drawing.Size(96, 23)
        Me.btnWeather.TabIndex = 0
        Me.btnWeather.Text = "Weather"
        Me.btnWeather.UseVisualStyleBackColor = True
        '
        'btnViewMilCodes
        '
        Me.btnViewMilCodes.Location = New System.Drawing.Point(8, 63)
        Me.btnViewMilCodes.Name = "btnViewMilCodes"
        Me.btnViewMilCodes.Size = New System.Drawing.Size(96, 23)
        Me.btnViewMilCodes.TabIndex = 5
        Me.btnViewMilCodes.Text = "Mil Codes"
        Me.btnViewMilCodes.UseVisualStyleBackColor = True
        '
        'btnTimer
        '
        Me.btnTimer.Location = New System.Drawing.Point(8, 119)
        Me.btnTimer.Name = "btnTimer"
        Me.btnTimer.Size = New System.Drawing.Size(96, 23)
        Me.btnTimer.TabIndex = 6
        Me.btnTimer.Text = "Start Timer"
        Me.btnTimer.UseVisualStyleBackColor = True
        '
        'btnSelDiffFlight
        '
        Me.btnSelDiffFlight.Location = New System.Drawing.Point(8, 269)
        Me.btnSelDiffFlight.Name = "btnSelDiffFlight"
        Me.btnSelDiffFlight.Size = New System.Drawing.Size(96, 23)
        Me.btnSelDiffFlight.TabIndex = 9
        Me.btnSelDiffFlight.Text = "Select Flight"
        Me.btnSelDiffFlight.UseVisualStyleBackColor = True
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(8, 310)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(96, 23)
        Me.btnPrintPreview.TabIndex = 10
        Me.btnPrintPreview.Text = "Print Preview"
        Me.btnPrintPreview.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(8, 338)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(96, 23)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnAirportSchedule
        '
        Me.btnAirportSchedule.Location = New System.Drawing.Point(10, 800)
        Me.btnAirportSchedule.Name = "btnAirportSchedule"
        Me.btnAirportSchedule.Size = New System.Drawing.Size(96, 23)
        Me.btnAirportSchedule.TabIndex = 51
        Me.btnAirportSchedule.Text = "Airport Schedule"
        Me.btnAirportSchedule.UseVisualStyleBackColor = True
        '
        'btnSaveCodewords
        '
        Me.btnSaveCodewords.Location = New System.Drawing.Point(1020, 7)
        Me.btnSaveCodewords.Name = "btnSaveCodewords"
        Me.btnSaveCodewords.Size = New System.Drawing.Size(96, 23)
        Me.btnSaveCodewords.TabIndex = 52
        Me.btnSaveCodewords.Text = "Save Codewords"
        Me.btnSaveCodewords.UseVisualStyleBackColor = True
        '
        'btnLoadCodewords
        '
        Me.btnLoadCodewords.Location = New System.Drawing.Point(1020, 30)
        Me.btnLoadCodewords.Name = "btnLoadCodewords"
        Me.btnLoadCodewords.Size = New System.Drawing.Size(96, 23)
        Me.btnLoadCodewords.TabIndex = 53
        Me.btnLoadCodewords.Text = "Load Codewords"
        Me.btnLoadCodewords.UseVisualStyleBackColor = True
        '
        'btnSavePackageTiming
        '
        Me.btnSavePackageTiming.Location = New System.Drawing.Point(1020, 60)
        Me.btnSavePackageTiming.Name = "btnSavePackageTiming"
        Me.btnSavePackageTiming.Size = New System.Drawing.Size(96, 23)
        Me.btnSavePackageTiming.TabIndex = 54
        Me.btnSavePackageTiming.Text = "Save Timing"
        Me.btnSavePackageTiming.UseVisualStyleBackColor = True
        '
        'btnLoadPackageTiming
        '
        Me.btnLoadPackageTiming.Location = New System.Drawing.Point(1020, 83)
        Me.btnLoadPackageTiming.Name = "btnLoadPackageTiming"
        Me.btnLoadPackageTiming.Size = New System.Drawing.Size(96, 23)
        Me.btnLoadPackageTiming.TabIndex = 55
        Me.btnLoadPackageTiming.Text = "Load Timing"
        Me.btnLoadPackageTiming.UseVisualStyleBackColor = True
        '
        'pnlWx
        '
        Me.pnlWx.BackColor = System.Drawing.Color.White
        Me.pnlWx.BackgroundImage = CType(resources.GetObject("pnlWx.BackgroundImage"), System.Drawing.Image)
        Me.pnlWx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlWx.Location = New System.Drawing.Point(572, 7)
        Me.pnlWx.Name = "pnlWx"
        Me.pnlWx.Size = New System.Drawing.Size(450, 675)
        Me.pnlWx.TabIndex = 56
        Me.pnlWx.Visible = False
        '
        'pnlBrief
        '
        Me.pnlBrief.BackColor = System.Drawing.Color.White
        Me.pnlBrief.BackgroundImage = CType(resources.GetObject("pnlBrief.BackgroundImage"), System.Drawing.Image)
        Me.pnlBrief.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes12)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes11)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes10)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes9)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes8)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes7)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes6)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes5)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes4)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes3)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes2)
        Me.pnlBrief.Controls.Add(Me.txtBrfNotes1)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective10)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective9)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective8)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective7)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective6)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective5)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective4)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective3)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective2)
        Me.pnlBrief.Controls.Add(Me.txtBrfObjective1)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel9)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel8)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel7)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel6)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel5)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel4)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel3)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel2)
        Me.pnlBrief.Controls.Add(Me.txtBrfIntel1)
        Me.pnlBrief.Controls.Add(Me.txtBrfSituation5)
        Me.pnlBrief.Controls.Add(Me.txtBrfSituation4)
        Me.pnlBrief.Controls.Add(Me.txtBrfSituation3)
        Me.pnlBrief.Controls.Add(Me.txtBrfSituation2)
        Me.pnlBrief.Controls.Add(Me.txtBrfSituation1)
        Me.pnlBrief.Controls.Add(Me.lblBrfCallsign)
        Me.pnlBrief.Controls.Add(Me.lblBrfPackage)
        Me.pnlBrief.Controls.Add(Me.lblBrfMission)
        Me.pnlBrief.Controls.Add(Me.lblBrfTot)
        Me.pnlBrief.Controls.Add(Me.lblBrfAircraft)
        Me.pnlBrief.Controls.Add(Me.lblBrfAirbase)
        Me.pnlBrief.Controls.Add(Me.lblBrfSquad)
        Me.pnlBrief.Controls.Add(Me.txtBrfDescription)
        Me.pnlBrief.Controls.Add(Me.txtBrfYourTask)
        Me.pnlBrief.Controls.Add(Me.txtBrfYourDescription)
        Me.pnlBrief.Controls.Add(Me.lblBrfTakeOff)
        Me.pnlBrief.Location = New System.Drawing.Point(113, 7)
        Me.pnlBrief.Name = "pnlBrief"
        Me.pnlBrief.Size = New System.Drawing.Size(450, 675)
        Me.pnlBrief.TabIndex = 57
        Me.pnlBrief.Visible = False
        '
        'txtBrfNotes12
        '
        Me.txtBrfNotes12.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes12.Location = New System.Drawing.Point(1, 658)
        Me.txtBrfNotes12.Name = "txtBrfNotes12"
        Me.txtBrfNotes12.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes12.TabIndex = 0
        '
        'txtBrfNotes11
        '
        Me.txtBrfNotes11.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes11.Location = New System.Drawing.Point(1, 644)
        Me.txtBrfNotes11.Name = "txtBrfNotes11"
        Me.txtBrfNotes11.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes11.TabIndex = 1
        '
        'txtBrfNotes10
        '
        Me.txtBrfNotes10.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes10.Location = New System.Drawing.Point(1, 630)
        Me.txtBrfNotes10.Name = "txtBrfNotes10"
        Me.txtBrfNotes10.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes10.TabIndex = 2
        '
        'txtBrfNotes9
        '
        Me.txtBrfNotes9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes9.Location = New System.Drawing.Point(1, 616)
        Me.txtBrfNotes9.Name = "txtBrfNotes9"
        Me.txtBrfNotes9.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes9.TabIndex = 3
        '
        'txtBrfNotes8
        '
        Me.txtBrfNotes8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes8.Location = New System.Drawing.Point(1, 602)
        Me.txtBrfNotes8.Name = "txtBrfNotes8"
        Me.txtBrfNotes8.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes8.TabIndex = 4
        '
        'txtBrfNotes7
        '
        Me.txtBrfNotes7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes7.Location = New System.Drawing.Point(1, 587)
        Me.txtBrfNotes7.Name = "txtBrfNotes7"
        Me.txtBrfNotes7.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes7.TabIndex = 5
        '
        'txtBrfNotes6
        '
        Me.txtBrfNotes6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes6.Location = New System.Drawing.Point(1, 573)
        Me.txtBrfNotes6.Name = "txtBrfNotes6"
        Me.txtBrfNotes6.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes6.TabIndex = 6
        '
        'txtBrfNotes5
        '
        Me.txtBrfNotes5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes5.Location = New System.Drawing.Point(1, 559)
        Me.txtBrfNotes5.Name = "txtBrfNotes5"
        Me.txtBrfNotes5.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes5.TabIndex = 7
        '
        'txtBrfNotes4
        '
        Me.txtBrfNotes4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes4.Location = New System.Drawing.Point(1, 545)
        Me.txtBrfNotes4.Name = "txtBrfNotes4"
        Me.txtBrfNotes4.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes4.TabIndex = 8
        '
        'txtBrfNotes3
        '
        Me.txtBrfNotes3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes3.Location = New System.Drawing.Point(1, 531)
        Me.txtBrfNotes3.Name = "txtBrfNotes3"
        Me.txtBrfNotes3.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes3.TabIndex = 9
        '
        'txtBrfNotes2
        '
        Me.txtBrfNotes2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes2.Location = New System.Drawing.Point(1, 516)
        Me.txtBrfNotes2.Name = "txtBrfNotes2"
        Me.txtBrfNotes2.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes2.TabIndex = 10
        '
        'txtBrfNotes1
        '
        Me.txtBrfNotes1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfNotes1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfNotes1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfNotes1.Location = New System.Drawing.Point(1, 502)
        Me.txtBrfNotes1.Name = "txtBrfNotes1"
        Me.txtBrfNotes1.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfNotes1.TabIndex = 11
        '
        'txtBrfObjective10
        '
        Me.txtBrfObjective10.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective10.Location = New System.Drawing.Point(1, 471)
        Me.txtBrfObjective10.Name = "txtBrfObjective10"
        Me.txtBrfObjective10.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective10.TabIndex = 12
        '
        'txtBrfObjective9
        '
        Me.txtBrfObjective9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective9.Location = New System.Drawing.Point(1, 457)
        Me.txtBrfObjective9.Name = "txtBrfObjective9"
        Me.txtBrfObjective9.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective9.TabIndex = 13
        '
        'txtBrfObjective8
        '
        Me.txtBrfObjective8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective8.Location = New System.Drawing.Point(1, 443)
        Me.txtBrfObjective8.Name = "txtBrfObjective8"
        Me.txtBrfObjective8.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective8.TabIndex = 14
        '
        'txtBrfObjective7
        '
        Me.txtBrfObjective7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective7.Location = New System.Drawing.Point(1, 428)
        Me.txtBrfObjective7.Name = "txtBrfObjective7"
        Me.txtBrfObjective7.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective7.TabIndex = 15
        '
        'txtBrfObjective6
        '
        Me.txtBrfObjective6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective6.Location = New System.Drawing.Point(1, 414)
        Me.txtBrfObjective6.Name = "txtBrfObjective6"
        Me.txtBrfObjective6.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective6.TabIndex = 16
        '
        'txtBrfObjective5
        '
        Me.txtBrfObjective5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective5.Location = New System.Drawing.Point(1, 400)
        Me.txtBrfObjective5.Name = "txtBrfObjective5"
        Me.txtBrfObjective5.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective5.TabIndex = 17
        '
        'txtBrfObjective4
        '
        Me.txtBrfObjective4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective4.Location = New System.Drawing.Point(1, 386)
        Me.txtBrfObjective4.Name = "txtBrfObjective4"
        Me.txtBrfObjective4.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective4.TabIndex = 18
        '
        'txtBrfObjective3
        '
        Me.txtBrfObjective3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective3.Location = New System.Drawing.Point(1, 372)
        Me.txtBrfObjective3.Name = "txtBrfObjective3"
        Me.txtBrfObjective3.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective3.TabIndex = 19
        '
        'txtBrfObjective2
        '
        Me.txtBrfObjective2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective2.Location = New System.Drawing.Point(1, 357)
        Me.txtBrfObjective2.Name = "txtBrfObjective2"
        Me.txtBrfObjective2.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective2.TabIndex = 20
        '
        'txtBrfObjective1
        '
        Me.txtBrfObjective1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfObjective1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfObjective1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfObjective1.Location = New System.Drawing.Point(1, 343)
        Me.txtBrfObjective1.Name = "txtBrfObjective1"
        Me.txtBrfObjective1.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfObjective1.TabIndex = 21
        '
        'txtBrfIntel9
        '
        Me.txtBrfIntel9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel9.Location = New System.Drawing.Point(1, 315)
        Me.txtBrfIntel9.Name = "txtBrfIntel9"
        Me.txtBrfIntel9.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel9.TabIndex = 22
        '
        'txtBrfIntel8
        '
        Me.txtBrfIntel8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel8.Location = New System.Drawing.Point(1, 300)
        Me.txtBrfIntel8.Name = "txtBrfIntel8"
        Me.txtBrfIntel8.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel8.TabIndex = 23
        '
        'txtBrfIntel7
        '
        Me.txtBrfIntel7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel7.Location = New System.Drawing.Point(1, 286)
        Me.txtBrfIntel7.Name = "txtBrfIntel7"
        Me.txtBrfIntel7.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel7.TabIndex = 24
        '
        'txtBrfIntel6
        '
        Me.txtBrfIntel6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel6.Location = New System.Drawing.Point(1, 272)
        Me.txtBrfIntel6.Name = "txtBrfIntel6"
        Me.txtBrfIntel6.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel6.TabIndex = 25
        '
        'txtBrfIntel5
        '
        Me.txtBrfIntel5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel5.Location = New System.Drawing.Point(1, 258)
        Me.txtBrfIntel5.Name = "txtBrfIntel5"
        Me.txtBrfIntel5.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel5.TabIndex = 26
        '
        'txtBrfIntel4
        '
        Me.txtBrfIntel4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel4.Location = New System.Drawing.Point(1, 244)
        Me.txtBrfIntel4.Name = "txtBrfIntel4"
        Me.txtBrfIntel4.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel4.TabIndex = 27
        '
        'txtBrfIntel3
        '
        Me.txtBrfIntel3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel3.Location = New System.Drawing.Point(1, 229)
        Me.txtBrfIntel3.Name = "txtBrfIntel3"
        Me.txtBrfIntel3.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel3.TabIndex = 28
        '
        'txtBrfIntel2
        '
        Me.txtBrfIntel2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel2.Location = New System.Drawing.Point(1, 215)
        Me.txtBrfIntel2.Name = "txtBrfIntel2"
        Me.txtBrfIntel2.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel2.TabIndex = 29
        '
        'txtBrfIntel1
        '
        Me.txtBrfIntel1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfIntel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfIntel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfIntel1.Location = New System.Drawing.Point(1, 201)
        Me.txtBrfIntel1.Name = "txtBrfIntel1"
        Me.txtBrfIntel1.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfIntel1.TabIndex = 30
        '
        'txtBrfSituation5
        '
        Me.txtBrfSituation5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfSituation5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfSituation5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfSituation5.Location = New System.Drawing.Point(1, 170)
        Me.txtBrfSituation5.Name = "txtBrfSituation5"
        Me.txtBrfSituation5.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfSituation5.TabIndex = 31
        '
        'txtBrfSituation4
        '
        Me.txtBrfSituation4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfSituation4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfSituation4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfSituation4.Location = New System.Drawing.Point(1, 156)
        Me.txtBrfSituation4.Name = "txtBrfSituation4"
        Me.txtBrfSituation4.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfSituation4.TabIndex = 32
        '
        'txtBrfSituation3
        '
        Me.txtBrfSituation3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfSituation3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfSituation3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfSituation3.Location = New System.Drawing.Point(1, 141)
        Me.txtBrfSituation3.Name = "txtBrfSituation3"
        Me.txtBrfSituation3.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfSituation3.TabIndex = 33
        '
        'txtBrfSituation2
        '
        Me.txtBrfSituation2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfSituation2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfSituation2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfSituation2.Location = New System.Drawing.Point(1, 126)
        Me.txtBrfSituation2.Name = "txtBrfSituation2"
        Me.txtBrfSituation2.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfSituation2.TabIndex = 34
        '
        'txtBrfSituation1
        '
        Me.txtBrfSituation1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfSituation1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfSituation1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfSituation1.Location = New System.Drawing.Point(1, 111)
        Me.txtBrfSituation1.Name = "txtBrfSituation1"
        Me.txtBrfSituation1.Size = New System.Drawing.Size(448, 13)
        Me.txtBrfSituation1.TabIndex = 35
        '
        'lblBrfCallsign
        '
        Me.lblBrfCallsign.BackColor = System.Drawing.Color.White
        Me.lblBrfCallsign.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfCallsign.Location = New System.Drawing.Point(379, 16)
        Me.lblBrfCallsign.Name = "lblBrfCallsign"
        Me.lblBrfCallsign.Size = New System.Drawing.Size(70, 15)
        Me.lblBrfCallsign.TabIndex = 36
        Me.lblBrfCallsign.Text = "Callsign"
        '
        'lblBrfPackage
        '
        Me.lblBrfPackage.BackColor = System.Drawing.Color.White
        Me.lblBrfPackage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfPackage.Location = New System.Drawing.Point(261, 16)
        Me.lblBrfPackage.Name = "lblBrfPackage"
        Me.lblBrfPackage.Size = New System.Drawing.Size(70, 15)
        Me.lblBrfPackage.TabIndex = 37
        Me.lblBrfPackage.Text = "Package"
        '
        'lblBrfMission
        '
        Me.lblBrfMission.BackColor = System.Drawing.Color.White
        Me.lblBrfMission.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfMission.Location = New System.Drawing.Point(72, 16)
        Me.lblBrfMission.Name = "lblBrfMission"
        Me.lblBrfMission.Size = New System.Drawing.Size(139, 15)
        Me.lblBrfMission.TabIndex = 38
        Me.lblBrfMission.Text = "Mission"
        '
        'lblBrfTot
        '
        Me.lblBrfTot.BackColor = System.Drawing.Color.White
        Me.lblBrfTot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfTot.Location = New System.Drawing.Point(379, 63)
        Me.lblBrfTot.Name = "lblBrfTot"
        Me.lblBrfTot.Size = New System.Drawing.Size(70, 15)
        Me.lblBrfTot.TabIndex = 39
        Me.lblBrfTot.Text = "Tot"
        '
        'lblBrfAircraft
        '
        Me.lblBrfAircraft.BackColor = System.Drawing.Color.White
        Me.lblBrfAircraft.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfAircraft.Location = New System.Drawing.Point(261, 31)
        Me.lblBrfAircraft.Name = "lblBrfAircraft"
        Me.lblBrfAircraft.Size = New System.Drawing.Size(70, 15)
        Me.lblBrfAircraft.TabIndex = 40
        Me.lblBrfAircraft.Text = "Aircraft"
        '
        'lblBrfAirbase
        '
        Me.lblBrfAirbase.BackColor = System.Drawing.Color.White
        Me.lblBrfAirbase.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfAirbase.Location = New System.Drawing.Point(72, 31)
        Me.lblBrfAirbase.Name = "lblBrfAirbase"
        Me.lblBrfAirbase.Size = New System.Drawing.Size(139, 15)
        Me.lblBrfAirbase.TabIndex = 41
        Me.lblBrfAirbase.Text = "Airbase"
        '
        'lblBrfSquad
        '
        Me.lblBrfSquad.BackColor = System.Drawing.Color.White
        Me.lblBrfSquad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfSquad.Location = New System.Drawing.Point(379, 31)
        Me.lblBrfSquad.Name = "lblBrfSquad"
        Me.lblBrfSquad.Size = New System.Drawing.Size(70, 15)
        Me.lblBrfSquad.TabIndex = 42
        Me.lblBrfSquad.Text = "Squad"
        '
        'txtBrfDescription
        '
        Me.txtBrfDescription.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfDescription.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfDescription.Location = New System.Drawing.Point(72, 47)
        Me.txtBrfDescription.Name = "txtBrfDescription"
        Me.txtBrfDescription.Size = New System.Drawing.Size(376, 13)
        Me.txtBrfDescription.TabIndex = 43
        '
        'txtBrfYourTask
        '
        Me.txtBrfYourTask.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfYourTask.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfYourTask.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfYourTask.Location = New System.Drawing.Point(72, 63)
        Me.txtBrfYourTask.Name = "txtBrfYourTask"
        Me.txtBrfYourTask.Size = New System.Drawing.Size(140, 13)
        Me.txtBrfYourTask.TabIndex = 44
        '
        'txtBrfYourDescription
        '
        Me.txtBrfYourDescription.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrfYourDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrfYourDescription.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrfYourDescription.Location = New System.Drawing.Point(72, 78)
        Me.txtBrfYourDescription.Name = "txtBrfYourDescription"
        Me.txtBrfYourDescription.Size = New System.Drawing.Size(376, 13)
        Me.txtBrfYourDescription.TabIndex = 45
        '
        'lblBrfTakeOff
        '
        Me.lblBrfTakeOff.BackColor = System.Drawing.Color.White
        Me.lblBrfTakeOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrfTakeOff.Location = New System.Drawing.Point(261, 63)
        Me.lblBrfTakeOff.Name = "lblBrfTakeOff"
        Me.lblBrfTakeOff.Size = New System.Drawing.Size(70, 15)
        Me.lblBrfTakeOff.TabIndex = 46
        Me.lblBrfTakeOff.Text = "TakeOff"
        '
        'bgwTimer
        '
        Me.bgwTimer.WorkerReportsProgress = True
        Me.bgwTimer.WorkerSupportsCancellation = True
        '
        'cntDataCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.btnWeather)
        Me.Controls.Add(Me.btnViewMilCodes)
        Me.Controls.Add(Me.btnTimer)
        Me.Controls.Add(Me.btnSelDiffFlight)
        Me.Controls.Add(Me.btnPrintPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnAirportSchedule)
        Me.Controls.Add(Me.btnSaveCodewords)
        Me.Controls.Add(Me.btnLoadCodewords)
        Me.Controls.Add(Me.btnSavePackageTiming)
        Me.Controls.Add(Me.btnLoadPackageTiming)
        Me.Controls.Add(Me.pnlBrief)
        Me.Controls.Add(Me.pnlWx)
        Me.Controls.Add(Me.pnlPage_1)
        Me.Controls.Add(Me.btnGetDTC)
        Me.Controls.Add(Me.btnChangeToFlight)
        Me.Controls.Add(Me.btnSaveDTC)
        Me.Controls.Add(Me.btnLoadDataCard)
        Me.Controls.Add(Me.btnSaveDataCard)
        Me.Controls.Add(Me.chbFuel)
        Me.Controls.Add(Me.chbFormation)
        Me.Controls.Add(Me.chbKias)
        Me.Controls.Add(Me.lblFlightplan)
        Me.Controls.Add(Me.grpTime)
        Me.Controls.Add(Me.btnATIS)
        Me.Controls.Add(Me.btnKmSm)
        Me.Controls.Add(Me.btnDatacardLocation)
        Me.Controls.Add(Me.chbAlt)
        Me.Controls.Add(Me.chbDist)
        Me.Controls.Add(Me.chbHdg)
        Me.Controls.Add(Me.chbTos)
        Me.Controls.Add(Me.chbAction)
        Me.Controls.Add(Me.lblCallsignIni)
        Me.Controls.Add(Me.pnlCallsignGreen)
        Me.Controls.Add(Me.pnlCallsignRed)
        Me.Controls.Add(Me.lblMissionIni)
        Me.Controls.Add(Me.pnlMissionGreen)
        Me.Controls.Add(Me.pnlMissionRed)
        Me.Controls.Add(Me.pnlPage_2)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "cntDataCard"
        Me.Size = New System.Drawing.Size(1270, 718)
        Me.pnlPage_1.ResumeLayout(False)
        Me.pnlPage_1.PerformLayout()
        Me.pnlFlightSel.ResumeLayout(False)
        Me.grpBvrInfo.ResumeLayout(False)
        Me.grpTime.ResumeLayout(False)
        Me.pnlPage_2.ResumeLayout(False)
        Me.pnlPage_2.PerformLayout()
        Me.pnlBrief.ResumeLayout(False)
        Me.pnlBrief.PerformLayout()
        CType(Me.numPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReformPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTaxi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTaxi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRouteStpt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIngressPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTargetPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHoldingPlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
