<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cntHADB
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblOA1elv As System.Windows.Forms.Label
    Friend WithEvents pnlDEDoa2 As System.Windows.Forms.Panel
    Friend WithEvents lblDEDoa2_5 As System.Windows.Forms.Label
    Friend WithEvents lblDEDoa2_4 As System.Windows.Forms.Label
    Friend WithEvents lblDEDOA2_3 As System.Windows.Forms.Label
    Friend WithEvents lblDEDoa2_1 As System.Windows.Forms.Label
    Friend WithEvents lblOA1rng As System.Windows.Forms.Label
    Friend WithEvents lblDED_VRP_2 As System.Windows.Forms.Label
    Friend WithEvents lblVRPwp As System.Windows.Forms.Label
    Friend WithEvents pnlDEDvrp As System.Windows.Forms.Panel
    Friend WithEvents lblVRPelv As System.Windows.Forms.Label
    Friend WithEvents lblVRPbrg As System.Windows.Forms.Label
    Friend WithEvents lblVRPrng As System.Windows.Forms.Label
    Friend WithEvents lblDEDOA1elv2 As System.Windows.Forms.Label
    Friend WithEvents lblDEDOA1elv1 As System.Windows.Forms.Label
    Friend WithEvents lblDEDTEMPelv As System.Windows.Forms.Label
    Friend WithEvents lblDEDTEMP_1 As System.Windows.Forms.Label
    Friend WithEvents lblDEDTEMPrng As System.Windows.Forms.Label
    Friend WithEvents lblDEDTEMPtbrg As System.Windows.Forms.Label
    Friend WithEvents lblOA1brg As System.Windows.Forms.Label
    Friend WithEvents lblDEDoa1_52 As System.Windows.Forms.Label
    Friend WithEvents lblDEDVRPelv1 As System.Windows.Forms.Label
    Friend WithEvents lblDEDData As System.Windows.Forms.Label
    Friend WithEvents pnlDEDData As System.Windows.Forms.Panel
    Friend WithEvents lblTargetHUDval As System.Windows.Forms.Label
    Friend WithEvents lblTargetHUD As System.Windows.Forms.Label
    Friend WithEvents pnlDEDoa1 As System.Windows.Forms.Panel
    Friend WithEvents lblDEDoa1_5 As System.Windows.Forms.Label
    Friend WithEvents lblDEDoa1_3 As System.Windows.Forms.Label
    Friend WithEvents lblDEDoa1_4 As System.Windows.Forms.Label
    Friend WithEvents lblDEDoa1_1 As System.Windows.Forms.Label
    Friend WithEvents pnlDEDvrppup As System.Windows.Forms.Panel
    Friend WithEvents lblDED_VRPPUP_2 As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUPelv As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUPrng As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUPbrg As System.Windows.Forms.Label
    Friend WithEvents lblDEDvrppup_52 As System.Windows.Forms.Label
    Friend WithEvents lblDEDvip_51 As System.Windows.Forms.Label
    Friend WithEvents lblDEDvrppup_5 As System.Windows.Forms.Label
    Friend WithEvents lblDEDvrppup_4 As System.Windows.Forms.Label
    Friend WithEvents lblDEDvrppup_3 As System.Windows.Forms.Label
    Friend WithEvents lblVRPPUPwp As System.Windows.Forms.Label
    Friend WithEvents lblDEDvrppup_1 As System.Windows.Forms.Label
    Friend WithEvents lblExtraInfoShow As System.Windows.Forms.Label
    Friend WithEvents lblExtraInfo As System.Windows.Forms.Label
    Friend WithEvents pnlHighDrag As System.Windows.Forms.Panel
    Friend WithEvents pnlLowDrag As System.Windows.Forms.Panel
    Friend WithEvents lblLowDrag As System.Windows.Forms.Label
    Friend WithEvents lblHighDrag As System.Windows.Forms.Label
    Friend WithEvents lblBomb As System.Windows.Forms.Label
    Friend WithEvents lblSelections As System.Windows.Forms.Label
    Friend WithEvents pnlBomb_Up As System.Windows.Forms.Panel
    Friend WithEvents pnlBomb_Down As System.Windows.Forms.Panel
    Friend WithEvents pnlExtraInfo_Up As System.Windows.Forms.Panel
    Friend WithEvents pnlSelections As System.Windows.Forms.Panel
    Friend WithEvents pnlExtraInfo_Down As System.Windows.Forms.Panel
    Friend WithEvents picSatView As System.Windows.Forms.PictureBox
    Friend WithEvents lblPUPnmName As System.Windows.Forms.Label
    Friend WithEvents lblPUPnm As System.Windows.Forms.Label
    Friend WithEvents lblVRPnmName As System.Windows.Forms.Label
    Friend WithEvents lblVRPnm As System.Windows.Forms.Label
    Friend WithEvents lblOA2nmName As System.Windows.Forms.Label
    Friend WithEvents lblOA1nmName As System.Windows.Forms.Label
    Friend WithEvents lblOA1nm As System.Windows.Forms.Label
    Friend WithEvents lblOA2nm As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSaveMap As System.Windows.Forms.Button
    Friend WithEvents btnSaveDTC As System.Windows.Forms.Button
    Friend WithEvents btnPPTnr As System.Windows.Forms.Button

    Friend WithEvents lblDiveAngleVal As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar.Value is an Integer and must lie between Minimum and Maximum. Setting it outside
    ''' that range throws ArgumentOutOfRangeException, so clamp a loaded or computed value before
    ''' assigning it. The same applies to every TrackBar below.
    ''' </summary>
    Friend WithEvents trbDiveAngle As System.Windows.Forms.TrackBar
    Friend WithEvents lblReleaseHeightVal As System.Windows.Forms.Label
    Friend WithEvents trbReleaseHeight As System.Windows.Forms.TrackBar
    Friend WithEvents lblRelCasVal As System.Windows.Forms.Label
    Friend WithEvents trbReleaseSpd As System.Windows.Forms.TrackBar
    Friend WithEvents lblTrackingTimeVal As System.Windows.Forms.Label
    Friend WithEvents trbTrackingTime As System.Windows.Forms.TrackBar
    Friend WithEvents lblIngrCasVal As System.Windows.Forms.Label
    Friend WithEvents trbIngrSpd As System.Windows.Forms.TrackBar
    Friend WithEvents lblGVal As System.Windows.Forms.Label
    Friend WithEvents trbG As System.Windows.Forms.TrackBar
    Friend WithEvents lblTurnVal As System.Windows.Forms.Label
    Friend WithEvents trbTurn As System.Windows.Forms.TrackBar
    Friend WithEvents lblVrpToPupVal As System.Windows.Forms.Label
    Friend WithEvents trbVrpToPup As System.Windows.Forms.TrackBar
    Friend WithEvents lbl30 As System.Windows.Forms.Label
    Friend WithEvents lbl60 As System.Windows.Forms.Label
    Friend WithEvents lbl90 As System.Windows.Forms.Label
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblS As System.Windows.Forms.Label
    Friend WithEvents lblW As System.Windows.Forms.Label
    Friend WithEvents lblN360 As System.Windows.Forms.Label
    Friend WithEvents lblN As System.Windows.Forms.Label
    Friend WithEvents trbHeading As System.Windows.Forms.TrackBar
    Friend WithEvents trbAngleOff As System.Windows.Forms.TrackBar
    Friend WithEvents lblAttackHdgVal As System.Windows.Forms.Label
    Friend WithEvents lblAngleOffVal As System.Windows.Forms.Label
    Friend WithEvents lblZoomText As System.Windows.Forms.Label
    Friend WithEvents trbZoom As System.Windows.Forms.TrackBar
    Friend WithEvents lblZoom As System.Windows.Forms.Label

    'bln
    Public blnVersion As Boolean   'if false we are using ver 2.23 or lower
    Private strDocument As String 'complete echo file

    Private PicturePath As String

    'Locally used consts
    Private Const dblNMtoFeet As Double = 6076.21 '1 NM = 6076.21 Feet

    'HA Values
    Public intDiveAngleDeg As Integer           'HADB DIVE ANGLE VARIABLE
    ''' <summary>
    ''' The .NET Math trig functions take radians, so this is kept alongside the degree value. 45
    ''' degrees is 0.7854 rad.
    ''' </summary>
    Private dblDiveAngleRad As Double           'DIVE ANGLE IN RADIANS
    Public intIngressCAS As Integer             'IP speed Knots CAS
    Private intIngressTAS As Integer            'IP SPEED knots TAS  NOT IN COMBO
    Public intIngressAlt As Integer              'IP ALTITUDE 
    Public intCAS As Integer                    'release speed CAS
    Private intTAS As Integer                   'RELEASE SPEED TAS 
    Private intTargetElv As Integer             'Target Elevation
    Public intReleaseHeight As Integer          'Release Height
    Public intTrackingTime As Integer           'Tracking and Drag times
    Public intAttackHeadingDeg As Integer       'HADB ATTACK HEADING
    ''' <summary>
    ''' Heading plus 180 is a valid compass value only for headings below 180. Heading 090 gives
    ''' 270, but heading 270 gives 450 and needs 360 taken off to become 090.
    ''' </summary>
    Private intAttackBearingDeg As Integer      'attackheddeg + 180
    Private intApproachHeadingDeg As Integer    'Possitive diffdeg + attackheddeg
    Public intAngleOff As Integer               'Release Angle off
    ''' <summary>
    ''' Assigning a Double to these Integer fields rounds to the nearest whole number, with halves
    ''' going to the even value, rather than truncating. Fractions of a foot or knot are lost here,
    ''' so keep any value that later steps divide or multiply in a Double until the end.
    ''' </summary>
    Private intBombRange As Integer             'Holds distance value for class module assuming DB
    Public intVRPtoVRPPUPnm As Integer          'VRP TO VRP PUP distance
    ''' <summary>
    ''' At 6076.21 feet per NM, 2 NM is 12152.42 feet, which an Integer holds as 12152.
    ''' </summary>
    Private intVRPtoVRPPUPfeet As Integer
    Private intGroundSpeed As Integer           'Ground Speed  NOT IN COMBO
    Private intHorTrackingDist As Integer       'Horizonatal Tracking Distance
    Private intMAP As Integer
    Private intAimOffDist As Integer            'Aim Off Distance
    Private intVertTrackingDist As Integer      'Vertical Tracking Distance
    Private intTrackPointAlt As Integer         'Track Point Altitude

    Private intVRPPUPelv As Integer

    'Turn variables
    Private dblTurnDeg As Double               'Turn in Degs  NOT IN COMBO
    ''' <summary>
    ''' A 90 degree turn is 1.5708 rad.
    ''' </summary>
    Private dblTurnRad As Double               'Turn in radian  NOT IN COMBO
    Private intTurnRadius As Integer           'Turn radius  NOT IN COMBO
    Public strTurnDirection As String          'Turn direction Left or right  NOT IN COMBO

    'Angle of Intersection values
    Private dblDiffrad As Double                'IN RADIANS 
    Private dblDiffDeg As Double                'Difference between HadbHeadingDeg and HadbAttackHeadingDeg
    Private intVRPPUPToTgt As Integer           'VRP TO TGT DISTANCE (NM)
    Private dblVRPPUPnm As Double              'VRP TO VRP PUP Feet
    Private intVRPToTgt As Integer              'VRP TO TGT DISTANCE
    Private dblVRPnm As Double                  'VRP TO TGT Feet
    Private intSlantRangeFeet As Integer        'VRP TO TGT SLANT RANGE FEET
    Private dblSlantRangeNm As Double           'VRP TO TGT SLANT RANGE NM

    'DrawLines-used by the two drawlines functions
    Private dblVRPBearingDeg As Double           'VRP to TGT bearing Deg
    ''' <summary>
    ''' The bearing in radians is the form Math.Sin and Math.Cos accept. A bearing of 180 degrees is
    ''' 3.1416 rad.
    ''' </summary>
    Private dblVRPBearingRad As Double           'VRP to TGT bearing Rad
    Private dblVRPHeadingDeg As Double           'VRP to TGT Heading
    Private dblVRPPUPBearingDeg As Double        'VRP TO VRP PUP Bearing Deg
    Private dblVRPPUPHeadingDeg As Double        'VRP TO VRP PUP Heading Deg
    Private dblGhostHeadingDeg As Double         'GREAT CIRCLE COURSE UPDATED
    Private dblGhostBearingDeg As Double         'GREAT CIRCLE BEARING UPDATED
    'pnlApproach
    Private intAppOldHed As Integer
    Private intAppNewHed As Integer

    'Type definitions-
    Private dblVRP As STPT
    Private dblPUP As STPT
    Private dblOA1 As STPT
    Private dblOA2 As STPT
    'Load File
    Private intFileLenght As Integer

    'Coord class non-statics
    Private TgtPoint As Coords
    ''' <summary>
    ''' These are instance fields, so two cntHADB controls on one form keep separate target and IP
    ''' points.
    ''' </summary>
    Private IpPoint As Coords

    'Coordinates
    Private decOrig_TGT As STPT
    Private decOrig_IP As STPT
    Private strTGT_XYZ As String
    Private strIP_XYZ As String
    Public strIPcoords As String  'we need this to not look at the IP elevation and get the correct TGT elevation
    Public strTargetCoords As String
    Private strSelections As String     'Selections string data
    Public blnBomb As Boolean           'mark as true only if btnAir or btnGround is clicked else leave original info DB
    Private strWaypoint As String
    Private strIPpoint As String

    'blns
    Private blnLoadedFlag As Boolean
    ''' <summary>
    ''' Until code sets them, class fields start as False, 0 or Nothing. A string field that is
    ''' Nothing differs from an empty one when calling members such as Length.
    ''' </summary>
    Private blnDraw As Boolean
    Private intHedFlag As Integer
    Public strHighLow As String
    Private blnTurn As Boolean
    Private strAngleOff As String

    Private strBombtype As String


    'Mouse click on dragging

    Private blnDebug As Boolean
    'to change the names on mission editor mode
    Public blnCampTE As Boolean



    Private blnTGT As Boolean
    Private blnIP As Boolean

End Class
