' Designer-managed partial of a Windows Forms UserControl that declares its widgets and all of its
' working state, with no methods of its own. The Friend WithEvents labels and two track bars let
' handlers attach through Handles clauses: compass letters, a heading slider with its value label,
' a zoom slider with its caption and value, and a bomb range pair. The remaining fields hold a
' delivery setup in several forms: angles, speeds and heights as Integers, radians and bearings as
' Doubles, points as Double arrays, per-leg readouts as Strings, and Boolean mode flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cntTOSS
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope exposes these labels to any code in the same assembly, and WithEvents lets
    ''' methods bind to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblS As System.Windows.Forms.Label
    Friend WithEvents lblW As System.Windows.Forms.Label
    Friend WithEvents lblN360 As System.Windows.Forms.Label
    Friend WithEvents lblN As System.Windows.Forms.Label
    Friend WithEvents lblAttackHdgVal As System.Windows.Forms.Label
    ''' <summary>
    ''' A TrackBar reports an Integer Value clamped between its Minimum and Maximum, so any heading
    ''' read from it arrives in whole steps.
    ''' </summary>
    Friend WithEvents trbHeading As System.Windows.Forms.TrackBar
    Friend WithEvents lblZoomText As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the heading slider, this control yields only whole-number positions.
    ''' </summary>
    Friend WithEvents trbZoom As System.Windows.Forms.TrackBar
    Friend WithEvents lblZoom As System.Windows.Forms.Label
    Friend WithEvents lblBombrangeNmInfo As System.Windows.Forms.Label
    Friend WithEvents lblBombrangeNmVal As System.Windows.Forms.Label

#Region " Variables "

    Private C As clsPhyconst

    ''' <summary>
    ''' Both names are declared as String on one line, and each starts as Nothing until assigned.
    ''' </summary>
    Private ProgramPath, PicturePath As String

    ''' <summary>
    ''' Public fields have no property wrapper, so other classes can change them directly and
    ''' nothing here is told of the change.
    ''' </summary>
    Public blnVersion As Boolean
    Public strDocument As String

    Public intDiveAngleDeg As Integer
    Public intReleaseAngleDeg As Integer
    ''' <summary>
    ''' Kept as Double because whole degrees rarely map to whole radians: 30 degrees is about 0.5236
    ''' radians, which an Integer could not hold.
    ''' </summary>
    Private dblReleaseAngleRad As Double
    Public intReleaseCAS As Integer
    Private intReleaseTAS As Integer
    Public intReleaseHeight As Integer
    Public intIngressHeight As Integer
    Private intIngressTAS As Integer
    Public intIngressCAS As Integer
    Public intPullingGs As Integer
    Public strTurn As String
    Private intPulldeg As Integer
    Private dblPullrad As Double
    Private intBombRange As Integer
    Private strBombType As String
    Private intAimOffDist As Integer
    Public intAngleOff As Integer
    Public intAttackHeadingDeg As Integer
    Private intAttackBearingDeg As Integer
    Private intApproachHeadingDeg As Integer
    Private intVRPelv As Integer
    Private intVRPPUPelv As Integer
    Private intVIPelv As Integer
    Private intVIPPUPelv As Integer
    Private intOA1elv As Integer
    Private intOA2elv As Integer
    Private intPullX As Integer
    Private intPullZ As Integer
    Private intPosReleaseHeight As Integer
    Private intRoundPRH As Integer
    Private intVertTrackDist As Integer
    Private intHorzTrackDist As Integer
    Private intMAP As Integer
    Private dblTurnRad As Double
    Private intTurnRadius As Integer
    Private strTurnDirection As String
    Private dblCorr As Double
    Private dblDiffrad As Double
    Private dblDiffDeg As Double
    Private intOA1toVRPfeet As Integer
    Private intOA1toVIPfeet As Integer
    Public intOA2toVRPPUPnm As Integer
    Private intOA2toVRPPUPfeet As Integer
    Private intVRPPUPToTgt As Integer
    Private dblVRPPUPnm As Double
    Private intOA1ToTgt As Integer
    Private intOA2ToTgt As Integer
    Private dblOA2nm As Double
    Private intVrpToTgt As Integer
    ''' <summary>
    ''' Declared Integer despite its prefix, so it holds only whole numbers; CInt(2.5) stored here
    ''' becomes 2, since VB rounds halves to the even neighbour.
    ''' </summary>
    Private dblVRPnm As Integer
    Private intVIPToTgt As Integer
    ''' <summary>
    ''' Also Integer-typed, unlike dblVRPPUPnm and dblOA2nm, which keep fractions as Double.
    ''' </summary>
    Private dblVIPnm As Integer
    Private intVIPPUPToTgt As Integer
    Private intLineupToOA2 As Integer
    Private dblVRPBearingDeg As Double
    Private dblVRPHeadingDeg As Double
    Private dblVRPPUPBearingDeg As Double
    Private dblVRPPUPHeadingDeg As Double
    Private dblVIPBearingDeg As Double
    Private dblVIPHeadingDeg As Double
    Private dblVIPPUPBearingDeg As Double
    Private dblVIPPUPHeadingDeg As Double
    Private dblOA1BearingDeg As Double
    Private dblOA1HeadingDeg As Double
    Private dblOA1BearingRad As Double
    Private dblOA2BearingDeg As Double
    Private dblOA2HeadingDeg As Double
    Private dblGhostHeadingDeg As Double
    Private dblGhostBearingDeg As Double
    ''' <summary>
    ''' An Integer field defaults to 0 until it is set.
    ''' </summary>
    Private intZoomFactor As Integer

    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until a ReDim or an assignment;
    ''' indexing one before that throws a NullReferenceException.
    ''' </summary>
    Private dblMAP() As Double
    Private dblAOD() As Double
    Private dblApex() As Double
    Private dblVIP() As Double
    Private dblVRP() As Double
    Private dblPUP() As Double
    Private dblOA1() As Double
    Private dblOA2() As Double

    Private strTargetCoords As String
    Private strIPCoords As String
    Private strTGTCoords As String

    Private strIP_XYZ As String
    Private strTGT_XYZ As String
    Private strIPnew_XYZ As String
    Private strTGTnew_XYZ As String
    ''' <summary>
    ''' Same as the Double arrays above: no size is fixed here, and the first assignment decides the
    ''' length.
    ''' </summary>
    Private decOrig_IP() As Decimal
    Private decOrig_TGT() As Decimal
    Private strTGT_NE() As String
    Private strIP_NE() As String
    ''' <summary>
    ''' Each point is stored as a separate X and Y Integer pair, and all of them start at 0.
    ''' </summary>
    Private intIP_VIP_X As Integer
    Private intIP_VIP_Y As Integer
    Private intVRP_X As Integer
    Private intVRP_Y As Integer
    Private intPUP_X As Integer
    Private intPUP_Y As Integer
    Private intOA1_X As Integer
    Private intOA1_Y As Integer
    Private intOA2_X As Integer
    Private intOA2_Y As Integer


    ' --------------- V I P - IP ---------------
    Private strVIPhdg As String
    ''' <summary>
    ''' Every text field in these groups starts as Nothing until a value is assigned.
    ''' </summary>
    Private strVIPbrg As String
    Private strVIPrng As String
    Private strVIPnm As String
    Private strVIPelv As String

    ' ------------- VIP - VIPPUP ---------------
    Private strVIP_PUPbrg As String
    Private strVIP_PUPhdg As String
    Private strVIP_PUPrng As String
    Private strVIP_PUPnm As String
    Private strVIP_PUPelv As String

    ' --------------- VIP - OA1 ----------------
    Private strVIP_OA1brg As String
    Private strVIP_OA1hdg As String
    Private strVIP_OA1rng As String
    Private strVIP_OA1nm As String
    Private strVIP_OA1elv As String

    ' --------------- VIP - OA2 ----------------
    Private strVIP_OA2brg As String
    Private strVIP_OA2hdg As String
    Private strVIP_OA2rng As String
    Private strVIP_OA2nm As String
    Private strVIP_OA2elv As String

    ' --------------- VRP - IP -----------------
    Private strVRPhdg As String
    Private strVRPbrg As String
    Private strVRPrng As String
    Private strVRPnm As String
    Private strVRPelv As String

    ' --------------- VRP - VRPPUP -------------
    Private strVRP_PUPbrg As String
    Private strVRP_PUPhdg As String
    Private strVRP_PUPrng As String
    Private strVRP_PUPnm As String
    Private strVRP_PUPelv As String

    ' --------------- VRP - OA1 ----------------
    Private strVRP_OA1brg As String
    Private strVRP_OA1hdg As String
    Private strVRP_OA1rng As String
    Private strVRP_OA1nm As String
    Private strVRP_OA1elv As String

    ' --------------- VRP - OA2 ----------------
    Private strVRP_OA2brg As String
    Private strVRP_OA2hdg As String
    Private strVRP_OA2rng As String
    Private strVRP_OA2nm As String
    Private strVRP_OA2elv As String

    ' --------------- IP - VIP -----------------
    Private strIP_VIPbrg As String
    Private strIP_VIPhdg As String
    Private strIP_VIPrng As String

    ' ---------- IP - VIPPUP --------------------
    Private strIP_VIPPUPbrg As String
    Private strIP_VIPPUPhdg As String
    Private strIP_VIPPUPrng As String

    ' ---------- IP - OA1 -----------------------
    Private strIP_VIPOA1brg As String
    Private strIP_VIPOA1hdg As String
    Private strIP_VIPOA1rng As String
    Private strIP_VIPOA1nm As String

    ' ---------- IP - OA2 -----------------------
    Private strIP_VIPOA2brg As String
    Private strIP_VIPOA2hdg As String
    Private strIP_VIPOA2rng As String
    Private strIP_VIPOA2nm As String

    ''' <summary>
    ''' Dim at class level gives Private access, the same as the explicit Private fields around it.
    ''' </summary>
    Dim strOA1brg As String
    Dim strOA1toTGTrng As String

    ''' <summary>
    ''' A public String that other classes can read or replace at any time.
    ''' </summary>
    Public strDTC As String

    ''' <summary>
    ''' All Boolean fields start False, so each flag stays off until code sets it.
    ''' </summary>
    Private blnGettingCoords As Boolean
    Private strWaypoint As String
    Private strIPpoint As String
    Private blnLoadedFlag As Boolean
    Public blnDelivery As Boolean
    Public blnLAT As Boolean
    Private blnMAT As Boolean
    Private strSelections As String
    Private blnDraw As Boolean
    Public blnRef As Boolean
    Private blnGotTGT As Boolean
    Private blnDoVIP As Boolean
    Public blnCampTE As Boolean

    Private blnShowPPTnr As Boolean
    Private blnMouseClick As Boolean

    ''' <summary>
    ''' Both flags default to False like the others.
    ''' </summary>
    Private blnIP As Boolean
    Private blnTGT As Boolean

#End Region


End Class
