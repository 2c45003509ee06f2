' Declares the child controls and the shared working state of a pop-up UserControl whose class is
' split across partial files, so the handlers and calculations in other parts read and write these
' members. The Friend WithEvents fields are the labels, panels, track bars, picture boxes, buttons
' and one check box. The plain fields carry values between those handlers: angles in paired degree
' and radian forms, integer distances, PointF positions in the profile picture, and text for each
' reference point. Public fields can be read or overwritten directly by other classes, with no
' property or check in between.
#Region " --- INPORTS "

Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

#End Region 'INPORTS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cntPopUp
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds non-visual components whose lifetime is tied to this control; it stays Nothing unless
    ''' something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, and WithEvents lets
    ''' methods attach to its events with a Handles clause; assigning a new instance to one of these
    ''' fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents lblNewCoordinate As System.Windows.Forms.Label
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents lblTGT_N As System.Windows.Forms.Label
    Friend WithEvents lblDeliveryMode As System.Windows.Forms.Label
    Friend WithEvents pnlHighDrag As System.Windows.Forms.Panel
    Friend WithEvents pnlLowDrag As System.Windows.Forms.Panel
    Friend WithEvents lblLowDrag As System.Windows.Forms.Label
    Friend WithEvents lblHighDrag As System.Windows.Forms.Label
    Friend WithEvents lblBomb As System.Windows.Forms.Label
    Friend WithEvents lblSelections As System.Windows.Forms.Label
    Friend WithEvents lblProfile As System.Windows.Forms.Label
    Friend WithEvents lblMAT As System.Windows.Forms.Label
    Friend WithEvents lblLAT As System.Windows.Forms.Label
    Friend WithEvents pnlBomb_Up As System.Windows.Forms.Panel
    Friend WithEvents pnlProfile_Up As System.Windows.Forms.Panel
    Friend WithEvents pnlBomb_Down As System.Windows.Forms.Panel
    Friend WithEvents pnlProfile_Down As System.Windows.Forms.Panel
    Friend WithEvents pnlRefDown As System.Windows.Forms.Panel
    Friend WithEvents pnlRefUp As System.Windows.Forms.Panel
    Friend WithEvents chbOA2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblFeet4 As System.Windows.Forms.Label
    Friend WithEvents lblKts1 As System.Windows.Forms.Label
    Friend WithEvents lblTASval As System.Windows.Forms.Label
    Friend WithEvents pnlAdvancedInput As System.Windows.Forms.Panel
    Friend WithEvents lblDegree As System.Windows.Forms.Label
    Friend WithEvents lblDiveAngle As System.Windows.Forms.Label
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents lblReleaseHeight As System.Windows.Forms.Label
    Friend WithEvents lblTrackingTime As System.Windows.Forms.Label
    Friend WithEvents lblPullingGs As System.Windows.Forms.Label
    Friend WithEvents lblTurnToTarget As System.Windows.Forms.Label
    Friend WithEvents lblDeg1 As System.Windows.Forms.Label
    Friend WithEvents lblZoom As System.Windows.Forms.Label
    Friend WithEvents pnlProfile2_Up As System.Windows.Forms.Panel
    Friend WithEvents lblOffsetAngleVal As System.Windows.Forms.Label
    Friend WithEvents lblOffsetAngle As System.Windows.Forms.Label
    Friend WithEvents lblDeg5 As System.Windows.Forms.Label
    Friend WithEvents lblFeet1 As System.Windows.Forms.Label
    Friend WithEvents lblDeg3 As System.Windows.Forms.Label
    Friend WithEvents lblType2_2 As System.Windows.Forms.Label
    Friend WithEvents lblAngleOffVal As System.Windows.Forms.Label
    Friend WithEvents lblAngleOff As System.Windows.Forms.Label
    Friend WithEvents lblTGT As System.Windows.Forms.Label
    Friend WithEvents lblProf As System.Windows.Forms.Label
    Friend WithEvents lblProfName As System.Windows.Forms.Label
    Friend WithEvents lblType1_2 As System.Windows.Forms.Label
    Friend WithEvents lblOA1 As System.Windows.Forms.Label
    Friend WithEvents picProfile As System.Windows.Forms.PictureBox
    Friend WithEvents lblWP As System.Windows.Forms.Label
    Friend WithEvents pnlProfile2_Down As System.Windows.Forms.Panel
    Friend WithEvents lblPUP As System.Windows.Forms.Label
    Friend WithEvents lblVIP As System.Windows.Forms.Label
    Friend WithEvents pnlProfile As System.Windows.Forms.Panel
    Friend WithEvents lblTurnPanel As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents lblHideSelections As System.Windows.Forms.Label
    Friend WithEvents lblShowProfile As System.Windows.Forms.Label
    Friend WithEvents pnlName As System.Windows.Forms.Panel
    Friend WithEvents lblShowSelections As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlSelections_Up As System.Windows.Forms.Panel
    Friend WithEvents pnlSelections_Middle As System.Windows.Forms.Panel
    Friend WithEvents pnlSelections_Down As System.Windows.Forms.Panel
    Friend WithEvents pnlTurns As System.Windows.Forms.Panel
    Friend WithEvents lblDeg2 As System.Windows.Forms.Label
    Friend WithEvents lblPulldownAltVal As System.Windows.Forms.Label
    Friend WithEvents lblClimbAngleVal As System.Windows.Forms.Label
    Friend WithEvents lblPullHeadingVal As System.Windows.Forms.Label
    Friend WithEvents lblPulldownAlt As System.Windows.Forms.Label
    Friend WithEvents lblClimbAngle As System.Windows.Forms.Label
    Friend WithEvents lblPullHeading As System.Windows.Forms.Label
    Friend WithEvents picSatView As System.Windows.Forms.PictureBox
    Friend WithEvents btnSaveMap As System.Windows.Forms.Button
    Friend WithEvents pnlLabelcover As System.Windows.Forms.Panel
    Friend WithEvents btnSaveDTC As System.Windows.Forms.Button
    Friend WithEvents btnPPTnr As System.Windows.Forms.Button
    Friend WithEvents lblReleaseHeightVal As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar.Value is an Integer clamped to Minimum..Maximum, so every value read from these
    ''' sliders comes in whole steps; setting Value outside that range throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents trbReleaseHeight As System.Windows.Forms.TrackBar
    Friend WithEvents lblIngressHeightVal As System.Windows.Forms.Label
    Friend WithEvents trbIngressHeight As System.Windows.Forms.TrackBar
    Friend WithEvents lblDiveAngleVal As System.Windows.Forms.Label
    Friend WithEvents trbDiveAngle As System.Windows.Forms.TrackBar
    Friend WithEvents lblCasVal As System.Windows.Forms.Label
    Friend WithEvents trbSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents lblTrackingTimeVal As System.Windows.Forms.Label
    Friend WithEvents trbTrackingTime As System.Windows.Forms.TrackBar
    Friend WithEvents lblGVal As System.Windows.Forms.Label
    Friend WithEvents trbG As System.Windows.Forms.TrackBar
    Friend WithEvents lblAttackHdgVal As System.Windows.Forms.Label
    Friend WithEvents trbHeading As System.Windows.Forms.TrackBar
    Friend WithEvents lblVrpToPupVal As System.Windows.Forms.Label
    Friend WithEvents trbVrpToPup As System.Windows.Forms.TrackBar
    Friend WithEvents trbTurn As System.Windows.Forms.TrackBar
    Friend WithEvents lblTurnVal As System.Windows.Forms.Label
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblS As System.Windows.Forms.Label
    Friend WithEvents lblW As System.Windows.Forms.Label
    Friend WithEvents lblN360 As System.Windows.Forms.Label
    Friend WithEvents lblN As System.Windows.Forms.Label
    Friend WithEvents lblZoomText As System.Windows.Forms.Label
    Friend WithEvents trbZoom As System.Windows.Forms.TrackBar
    Friend WithEvents lblGS As System.Windows.Forms.Label
    Friend WithEvents lblGsVal As System.Windows.Forms.Label
    Friend WithEvents lblSec As System.Windows.Forms.Label
    Friend WithEvents lblBombTime As System.Windows.Forms.Label
    Friend WithEvents lblBombFallTime As System.Windows.Forms.Label
    Friend WithEvents lblAOD As System.Windows.Forms.Label
    Friend WithEvents lblSpeedExpl As System.Windows.Forms.Label

#Region " --- DECLARATIONS "

    Public blnVersion As Boolean

    ''' <summary>
    ''' Starts as Nothing until assigned, so calling String methods on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private strDocument As String

#Region " --- POPUP VALUES "

    ''' <summary>
    ''' Public, so other classes can set these names directly; they stay Nothing until something
    ''' does.
    ''' </summary>
    Public strWaypoint As String
    Public strIPpoint As String
    Private strBombtype As String                   'bomb info
    ''' <summary>
    ''' Public and Integer, so any climb angle stored here has whole degrees only; its radian twin
    ''' below must be refreshed whenever this changes.
    ''' </summary>
    Public intClimbAngleDeg As Integer           'selected angle in degrees, rounded integer
    ''' <summary>
    ''' System.Math trigonometric functions take radians, which is why angles are kept in this form;
    ''' for example, a 30 degree dive is 30 × PI / 180 ≈ 0.5236.
    ''' </summary>
    Private dblDiveAngleRad As Double               'selected angle in radians
    ''' <summary>
    ''' The degree and radian fields describe the same bearing and must be updated together; 90
    ''' degrees corresponds to PI / 2 ≈ 1.5708, and changing only one leaves the two disagreeing.
    ''' </summary>
    Private dblApexbrgDeg As Double               ' Apex to Map (TGT) bearing in integer degrees
    Private dblApexbrgRad As Double               ' Apex to Map (TGT) bearing in decimals radians
    ''' <summary>
    ''' These are Integer, so any fractional distance assigned from a Double is rounded, with halves
    ''' going to the even number: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private intBombRange As Integer                 'selected slant range
    Private intAimOffDist As Integer                'calculated offset from target for safe bombing
    Private intMAP As Integer                       'MAP initialization distance in ft
    '*********************EXPERIMENT 1*********************
    ' DESCRIPTION: HUD pull up
    Public intPullDownAlt As Integer             'User Selectable Predive RBL altitude
    ''' <summary>
    ''' Public, so other classes can set it directly; as a Double it keeps fractions and its type
    ''' sets no range.
    ''' </summary>
    Public dblPullHeading As Double
    Private dblPullBrg As Double
    ''' <summary>
    ''' Radians = degrees × PI / 180, so a 20 degree climb gives about 0.3491; because the degree
    ''' source is an Integer, this only ever takes whole-degree values.
    ''' </summary>
    Private dblClimbAngleRad As Double              'calculated from intClimbAngleDeg
    ''' <summary>
    ''' Each Deg/Rad pair stores one angle twice; 45 degrees must sit beside PI / 4 ≈ 0.7854, or
    ''' trigonometry and displayed values will differ.
    ''' </summary>
    Private dblAngleOffDeg As Double
    Private dblAngleOffRad As Double
    Private dblOffsetAngleDeg As Double
    Private dblOffsetAngleRad As Double
    '*****************EXPERIMENT 1 END*******************
    Private intTurnRadius As Integer                'calculated from tas
    ''' <summary>
    ''' Nautical-mile distances held as Integer lose their fraction, so a leg of 2.4 nm is stored as
    ''' 2, and a leg under half a mile can come out as 0.
    ''' </summary>
    Private intAtttoTgtDist As Integer              'calculated distance from attack heading to target crossing point in nm
    Private intExtraToTgt As Integer                'fixed 3 nm distance to TGT from extra to initialize Bombing in NM 
    Private intAtttoExtraDist As Integer            'calculated distance from attack heading to extra point in nm
    Private intPDPtoExtraDist As Integer            'calculated distance from PDP to extra point in nm
    Private intIngressAltDist As Integer            'IngressPath to release Height Distance
    Private intPDPtoTargetDist As Integer           'calculated distance from PDP to target/IP/Extra in nm
    Private intPupToPDP As Integer                  'calculated distance from PUP to PDP in nm
    Private intActionToTgt As Integer               'calculated in SimpleAttackTriag  or pusub AttackPath from ActionPointToTarget/IP Pt

    ''' <summary>
    ''' Bearings are Double so fractional degrees survive; each has a radian twin for the
    ''' System.Math functions, with 180 degrees matching PI ≈ 3.1416.
    ''' </summary>
    Private dblOA1toTGTbrg As Double                'bearing from TGT to OA1 for angle calc
    Private dblOA1toTGTbrgRad As Double             'bearing in rads
    Private dblOA2toTGTbrg As Double                'bearing from TGT to OA2 for angle calc
    Private dblOA2toTGTbrgRad As Double             'bearing in rads
    Private dblExtraHedDeg As Double                'extra heading from IP/POP to TGT
    Private dblExtraBrgDeg As Double                'extra bearing from IP/POP to TGT for calculation
    Private dblExtraBrgRad As Double                'extra bearing in rads

    ''' <summary>
    ''' An Integer rather than a Boolean, so it can carry more than two states; it reads 0 until
    ''' assigned, and other classes can change it.
    ''' </summary>
    Public intVIPtoPUPswitch As Integer

    ''' <summary>
    ''' PointF is a value type, so each point starts at (0, 0) and assigning one to another copies
    ''' its coordinates instead of sharing them; single precision is enough for pixel positions.
    ''' </summary>
    Private Map As PointF       'Map(0)=TGT      'bmp picprofile coordinates
    Private AOD As PointF       'AOD             'bmp picprofile coordinates
    Private Apex As PointF      'Apex            'bmp picprofile coordinates
    Private OA1 As PointF       'OA1             'bmp picprofile coordinates
    Private OA2 As PointF       'OA2             'bmp picprofile coordinates
    '*****************EXPERIMENT 1*******************
    ' DESCRIPTION: profile all points

    '************************************************
    Private strVIPbrg As String
    ''' <summary>
    ''' Each reference point here and in the groups below has five strings with the suffixes brg,
    ''' rng, elv, hdg and nm; as strings they keep already formatted text and are Nothing until
    ''' filled.
    ''' </summary>
    Private strVIPrng As String
    Private strVIPelv As String
    Private strVIPhdg As String
    Private strVIPnm As String

    Private strVIP_PUPbrg As String
    Private strVIP_PUPrng As String
    Private strVIP_PUPelv As String
    Private strVIP_PUPhdg As String
    Private strVIP_PUPnm As String

    Private strVIP_OA1rng As String
    Private strVIP_OA1brg As String
    Private strVIP_OA1elv As String
    Private strVIP_OA1nm As String
    Private strVIP_OA1hdg As String

    Private strVIP_OA2rng As String
    Private strVIP_OA2brg As String
    Private strVIP_OA2elv As String
    Private strVIP_OA2nm As String
    Private strVIP_OA2hdg As String

    ''' <summary>
    ''' The VRP groups follow the same five-suffix pattern as the VIP groups, one group each for the
    ''' point itself, PUP, OA1 and OA2.
    ''' </summary>
    Private strVRPbrg As String
    Private strVRPrng As String
    Private strVRPelv As String
    Private strVRPhdg As String
    Private strVRPnm As String

    Private strVRP_PUPbrg As String
    Private strVRP_PUPhdg As String
    Private strVRP_PUPrng As String
    Private strVRP_PUPnm As String
    Private strVRP_PUPelv As String

    Private strVRP_OA1rng As String
    Private strVRP_OA1brg As String
    Private strVRP_OA1elv As String
    Private strVRP_OA1nm As String
    Private strVRP_OA1hdg As String

    Private strVRP_OA2rng As String
    Private strVRP_OA2brg As String
    Private strVRP_OA2elv As String
    Private strVRP_OA2nm As String
    Private strVRP_OA2hdg As String

    ''' <summary>
    ''' A single bearing string with no range, elevation, heading or nm partners, unlike the
    ''' five-field groups above.
    ''' </summary>
    Private strVRP_PullBrg As String

    ''' <summary>
    ''' Integers start at 0, so a distance read before it is calculated reads as zero length rather
    ''' than failing.
    ''' </summary>
    Private VIPtoPUPdist As Integer
    Private PUPtoPulldist As Integer
    '*****************EXPERIMENT 1 END*******************

#End Region  'POPUP VALUES

#Region " --- GENERAL DACLARATION "

    ''' <summary>
    ''' Integer field, starting at 0 until assigned.
    ''' </summary>
    Private intFileLenght As Integer
    Private strSelections As String
    ''' <summary>
    ''' Booleans start False; the public ones can be toggled from other classes without passing
    ''' through the control, so anything that depends on them cannot assume they changed only here.
    ''' </summary>
    Public blnProfile As Boolean
    Public blnBomb As Boolean
    Public blnCampTE As Boolean
    Public strProfile As String
    Private strVersion As String
    Public strBomb As String
    Private blnTurn As Boolean
    ''' <summary>
    ''' Private flags default to False and can only change through code inside this class.
    ''' </summary>
    Private blnLoadedFlag As Boolean
    Public blnRef As Boolean
    Private blnTGT As Boolean
    Private blnIP As Boolean

#End Region  'GENERAL DACLARATION 


#End Region 'DECLARATIONS

End Class
