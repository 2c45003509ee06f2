Imports System.Drawing.Imaging
Imports DorveTo.UTMtoLL
Imports DorveTo.F4Utils
Imports DorveTo.F4Functions
Imports DorveTo.F4Consts
Imports DorveTo.F4Structs
Imports Database.DatabaseFunctions
Imports Database.DatabaseStructs
Imports DorveTo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Declared without New, so it holds Nothing until a container is assigned. Any code that walks
    ''' or disposes it has to test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents makes every Handles clause that names one of these fields follow the field.
    ''' Assigning a new control moves the handlers to it, and assigning Nothing detaches them from
    ''' the old one. Friend access lets any code in the same assembly read or replace these
    ''' controls.
    ''' </summary>
    Friend WithEvents chbGrid As System.Windows.Forms.CheckBox
    Friend WithEvents chbApt As System.Windows.Forms.CheckBox
    Friend WithEvents chbAptName As System.Windows.Forms.CheckBox
    Friend WithEvents chbPPT_Nr As System.Windows.Forms.CheckBox
    Friend WithEvents chbPPT As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTPT_Nr As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTPT As System.Windows.Forms.CheckBox
    Friend WithEvents chbTrkDist As System.Windows.Forms.CheckBox
    Friend WithEvents chbLine As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A GroupBox is a container, so the Location of each control placed in it is measured from the
    ''' group box, not from the form. Moving, hiding or disabling the group moves, hides or disables
    ''' its children with it.
    ''' </summary>
    Friend WithEvents grpSAM As System.Windows.Forms.GroupBox
    Friend WithEvents chbSA6 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA2 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA3 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA4 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA5 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A Button raises Click on a mouse release inside it, and also when it has focus and the space
    ''' bar is pressed. A Click handler therefore runs for keyboard use too.
    ''' </summary>
    Friend WithEvents btnAutoPPT As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it. A handler that
    ''' sets Checked on another box can trigger that box's handler in turn, so chains of such
    ''' handlers run in sequence within one event.
    ''' </summary>
    Friend WithEvents chbTankers As System.Windows.Forms.CheckBox
    Friend WithEvents btnClearPPT As System.Windows.Forms.Button
    Friend WithEvents chbIcao As System.Windows.Forms.CheckBox
    Friend WithEvents chbIata As System.Windows.Forms.CheckBox
    Friend WithEvents chbMission As System.Windows.Forms.CheckBox
    Friend WithEvents chbCallsign As System.Windows.Forms.CheckBox
    Friend WithEvents chbNike As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The tool-strip button and the MenuItem belong to two separate menu systems. One handler
    ''' reacts to both only if its Handles clause lists both, and enabling, disabling or hiding one
    ''' leaves the other as it was.
    ''' </summary>
    Friend WithEvents tsbCoordinationCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuCoordinationCard As System.Windows.Forms.MenuItem
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents mnuSettings As System.Windows.Forms.MenuItem
    Friend WithEvents grpControl As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Like lsbSelect, SelectedIndex is -1 with no selection.
    ''' </summary>
    Friend WithEvents lsbTanker As System.Windows.Forms.ListBox
    Friend WithEvents btnClearLines As System.Windows.Forms.Button
    Friend WithEvents chbHawk As System.Windows.Forms.CheckBox
    Friend WithEvents chbNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chbFineGrid As System.Windows.Forms.CheckBox
    Friend WithEvents chbNavOffsets As System.Windows.Forms.CheckBox
    Friend WithEvents chbCheatSamNoSpot As System.Windows.Forms.CheckBox
    Friend WithEvents chbCheatSamOnMove As System.Windows.Forms.CheckBox
    Friend WithEvents chbPatriot As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA11 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA15 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA17 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA10 As System.Windows.Forms.CheckBox
    Friend WithEvents chbShowSamNoRadar As System.Windows.Forms.CheckBox
    Friend WithEvents chbShowSamOwnside As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Renaming any of these fields means renaming every reference to it, including Handles
    ''' clauses, because WithEvents wiring binds by field name. Names such as lblColorThread and
    ''' lblJstarActivective are used as declared.
    ''' </summary>
    Friend WithEvents grpLegend As System.Windows.Forms.GroupBox
    Friend WithEvents lblColorOwnSide As System.Windows.Forms.Label
    Friend WithEvents lblColorNoRad As System.Windows.Forms.Label
    Friend WithEvents lblColorThread As System.Windows.Forms.Label
    Friend WithEvents lblColorDtc As System.Windows.Forms.Label
    Friend WithEvents chbJstars As System.Windows.Forms.CheckBox
    Friend WithEvents lblJstarActivective As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel paints only its BackColor, BackgroundImage and border unless a Paint handler draws
    ''' more. With no children, its colour is all it shows.
    ''' </summary>
    Friend WithEvents pnlJstarGreen As System.Windows.Forms.Panel
    Friend WithEvents pnlJstarRed As System.Windows.Forms.Panel
    Friend WithEvents chbSA13 As System.Windows.Forms.CheckBox
    Friend WithEvents lblColorJstar As System.Windows.Forms.Label
    Friend WithEvents chb2S6 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSA8 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSkyGuard As System.Windows.Forms.CheckBox
    Friend WithEvents chbChapparal As System.Windows.Forms.CheckBox
    Friend WithEvents lblTrkDistInfo As System.Windows.Forms.Label
    Friend WithEvents chbSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chbSearchLarge As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
#End Region

    Private P As clsPhyconst
    ''' <summary>
    ''' These two are created by their field initializers, which run before the body of the form's
    ''' constructor. They already exist before any control event can fire; the field above has no
    ''' New and holds Nothing until it is assigned.
    ''' </summary>
    Private L As New DorveTo.CampLib
    Private C As New clsCoordinates

    'Global definitions
    Public TITLE As String
    Public WdpVersion As String
    Public WdpVerShort As String
    Public WdpBuild As String
    ''' <summary>
    ''' Boolean fields start as False, so every bln flag in this class reads as not set until code
    ''' assigns it.
    ''' </summary>
    Public blnVersion As Boolean
    Public FalconVersion As String
    Public Ver As String
    ''' <summary>
    ''' Version parts are held as text, so comparing them with &lt; or &gt; compares characters:
    ''' "10" &lt; "9" is True. Convert to numbers before ordering versions.
    ''' </summary>
    Public MajorPart As String 'Falcon 4.0 version
    Public MinorPart As String 'Falcon 4.0 version
    ''' <summary>
    ''' Integer, unlike the two text parts above, so it compares numerically: 10 &gt; 9 holds here.
    ''' </summary>
    Public Build As Integer 'Falcon 4.0 version
    Private FoundKeyName As String
    Private PilotName As String
    Private PilotCallsign As String
    Private AutoLoadLastMission As Boolean
    Public blnDebug As Boolean
    ''' <summary>
    ''' Inside this form an unqualified Screen means this String field, not the
    ''' System.Windows.Forms.Screen class. Calls such as Screen.PrimaryScreen must be written with
    ''' the full namespace, or they resolve here and fail to compile.
    ''' </summary>
    Public Screen As String 'currently displayed form on cntRadio
    ''' <summary>
    ''' Point is a structure that defaults to (0,0), which is also a valid screen position. Zero
    ''' cannot signal "no saved location"; blnSaveLoc has to carry that.
    ''' </summary>
    Private StartLoc As Point
    Private blnSaveLoc As Boolean
    'blue/red side switch
    Public Side As Integer  '0 = blue, 1 = red
    Private StartupSide As Integer
    Public blnToolTips As Boolean
    Public blnKneeUpdater As Boolean
    ''' <summary>
    ''' Stays Nothing until ReDim'd; UBound on it then throws ArgumentNullException.
    ''' </summary>
    Private arrRecentList() As String
    Public blnLargeThr As Boolean
    ''' <summary>
    ''' VB's / operator on two Integers yields a Double, so a ratio such as GameWorldW / picMapW
    ''' keeps its fraction. The \ operator truncates instead: 7 / 2 gives 3.5 and 7 \ 2 gives 3.
    ''' </summary>
    Public GameWorldW As Integer
    Public GameWorldH As Integer
    Public CampW As Double
    Public CampH As Double
    ''' <summary>
    ''' Double division does not throw on zero. A value divided by 0.0 gives Infinity, and 0.0 / 0.0
    ''' gives NaN, which then carries through any later arithmetic that uses this field without
    ''' raising an error.
    ''' </summary>
    Public FeetPerPixel As Double
    ''' <summary>
    ''' Bitmap holds a GDI+ handle. Dispose the old image before replacing it, or memory stays held
    ''' until garbage collection. A Bitmap built from a file path also keeps that file locked until
    ''' it is disposed.
    ''' </summary>
    Public bitThrMap As Bitmap
    Public bitThrMapWhite As Bitmap
    ''' <summary>
    ''' Graphics.FromImage throws on a bitmap with an indexed pixel format, such as one loaded from
    ''' a palette-based file. That kind of image has to be redrawn into a new Bitmap with a
    ''' non-indexed PixelFormat before anything can draw on it.
    ''' </summary>
    Private bitRuler As Bitmap
    ''' <summary>
    ''' Assigning one Bitmap field to another copies the reference, not the pixels, so both fields
    ''' then name the same image. Drawing on either one changes both, and disposing either one
    ''' leaves the other unusable. New Bitmap(source) or Clone gives a separate image.
    ''' </summary>
    Private bitBackup As Bitmap
    ''' <summary>
    ''' New Bitmap(w, h) throws ArgumentException when either size is zero or negative, so these
    ''' sizes have to be positive before they reach a Bitmap constructor.
    ''' </summary>
    Private picMapW As Integer
    Private picMapH As Integer
    Private blnMap As Boolean
    Public blnLargeMap As Boolean
    'zoom options
    Private MapFull As Double
    Public ZoomCorrection As Double
    ''' <summary>
    ''' Doubles rarely compare equal after arithmetic; for example, 0.1 + 0.2 = 0.3 is False.
    ''' Compare zoom values built by repeated steps with &lt; or &gt;, or with a tolerance, rather
    ''' than with =.
    ''' </summary>
    Public ZoomNr As Double
    Public ZoomLimit As Double
    Public ScreenWidth As Integer
    Public MapZoom As Double
    ''' <summary>
    ''' Point is a structure, so assigning MapPoint to another variable copies it. Changing the
    ''' copy's X or Y leaves this field as it was.
    ''' </summary>
    Public MapPoint As Point
    Public MousePos As Point
    ''' <summary>
    ''' PointF has no implicit conversion to Point. Point.Round, Point.Truncate or Point.Ceiling
    ''' must be chosen, and they differ by a pixel for values such as 10.5.
    ''' </summary>
    Public CurPos As PointF
    ''' <summary>
    ''' Single keeps about seven significant digits. Near 3,000,000 the gap between neighbouring
    ''' Single values is 0.25, so 3,000,000.1 is stored as 3,000,000.0. Large coordinates held here
    ''' lose fractions that a Double would keep.
    ''' </summary>
    Public CurFeet As PointF
    Public FixFeet As PointF
    Public intLine As Integer
    ''' <summary>
    ''' Nothing until sized; code that reads an element must ReDim it first.
    ''' </summary>
    Public decOrig_TGT() As Double
    Public decOrig_IP() As Double
    'PPT display
    Private strWDPName As String
    Public CurrentCard As Integer
    'Printing
    Public ProgramPath As String = My.Application.Info.DirectoryPath
    Public AtoExp As Boolean
    Public blnThrFound As Boolean
    Public blnAllowThrChange As Boolean
    ''' <summary>
    ''' Path.Combine inserts a separator only when one is missing. It joins these folder strings to
    ''' file names correctly whether or not they already end in a backslash.
    ''' </summary>
    Public campaigndir As String
    Public terraindir As String
    Public artdir As String
    Public moviedir As String
    Public objectdir As String
    Public sounddir As String
    Public tileSet As String
    Public prevObjectdir As String
    Public PptPath As String
    Public DatabasePath As String = My.Application.Info.DirectoryPath & "\Database\"
    Public DataCardPath As String
    Public blnSetupFile As Boolean
    Private strPaperName As String
    Public blnSavePicSize As Boolean
    Public CurTheater As String
    Public Theater As String
    ''' <summary>
    ''' ReDim arr(n) makes n + 1 slots, 0 to n. ReDim arrStupidThr(4) holds five entries, so a count
    ''' field and the upper bound differ by one depending on which one the loop uses.
    ''' </summary>
    Private arrStupidThr() As StupidThrs
    Private StupidCount As Integer
    Public blnFalconInstalled As Boolean
    Public blnFalconFound As Boolean
    Public blnTheaterInstalled As Boolean
    ''' <summary>
    ''' Under Option Compare Binary, the VB default, = compares these path strings case-sensitively,
    ''' while Windows treats paths case-insensitively. String.Equals with
    ''' StringComparison.OrdinalIgnoreCase matches the file system's behaviour.
    ''' </summary>
    Public strFalconLoc As String
    Public strFalconDir As String
    Public strLastFalconDir As String
    Public strTdfLoc As String
    Public strCallsignLoc As String
    Public strMissionLoc As String
    Public strCallsignFile As String
    Public strMissionFile As String
    Public strLastCallsignFile As String
    Public strLastMissionFile As String
    Public strLastCallsignDir As String
    Public strLastMissionDir As String
    Public strLastDataCardFile As String
    Public strMissionName As String
    Public strWriteMission As String
    Public strUserName As String
    Private strNames As String
    ''' <summary>
    ''' Integer fields start at 0, which is also the first index of any zero-based table, so 0 alone
    ''' cannot mean "unset". The fields initialized to -1 further down follow the other convention.
    ''' </summary>
    Public intLead As Integer
    Public intWing1 As Integer
    Public intElement As Integer
    Public intWing4 As Integer
    Public TeFile As String
    Public strLastTeFile As String
    Public strLastCampFile As String
    ''' <summary>
    ''' This field is an Integer, while FileVersion below is a Short. Copying this value into
    ''' FileVersion narrows it, and any value outside -32768 to 32767 throws there.
    ''' </summary>
    Private intFileVer As Integer
    Public blnMissionLoaded As Boolean
    Public CamTeTrn As Integer
    Public blnBackupIniLoaded As Boolean
    Private strDocument As String
    ''' <summary>
    ''' Assigning one array field to another makes both name the same array object, so a change to
    ''' an element is seen through both. A later ReDim without Preserve gives the target a new array
    ''' and ends that sharing.
    ''' </summary>
    Public arrSetup() As String
    Public arrMainSetup() As String
    Public arrMapSetup() As String
    Public arrDTCSetup() As String
    Public arrPopUpSetup() As String
    Public arrHADBSetup() As String
    Public arrTOSSSetup() As String
    Public arrTdf() As String
    Public arrStatIls() As StationsIls
    Private strProgram As String
    Public strSelectionFlag As String
    Private blnPopUpFlag As Boolean
    Private blnHADBFlag As Boolean
    Public blnLoaded As Boolean
    Public blnCloseAfterTimer As Boolean ' tells whether the form should close as soon as the timer finishes
    Public blnSelectingFlight As Boolean
    ''' <summary>
    ''' Win32 MoveWindow sets position and size in one call. For a top-level window x and y are
    ''' screen pixels; for a child window they are relative to the parent's client area. Repaint
    ''' marshals as a 4-byte BOOL, which matches the API. With no string parameters, the Declare's
    ''' default ANSI charset has no effect. A False result means the move failed, and the window
    ''' keeps its old bounds.
    ''' </summary>
    Private Declare Function MoveWindow Lib "User32.dll" (ByVal hWnd As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal Repaint As Boolean) As Boolean
    ''' <summary>
    ''' The type is written from DorveTo.DorveTo because the imported namespace DorveTo contains a
    ''' namespace of the same name. The shorter form would not reach the inner one.
    ''' </summary>
    Public terrainDB As DorveTo.DorveTo.Terrain.TerrainDB
    Public terrainLoaded As Boolean


    'Map Stuff
    Public DEF_LAT_KOR As Double
    Public DEF_LONG_KOR As Double
    Public DEF_LAT_BKN As Double
    Public DEF_LONG_BKN As Double
    ''' <summary>
    ''' Integer, so it can only hold a whole-number factor; the reverse factor below is Double so a
    ''' fraction is not truncated.
    ''' </summary>
    Public DEG_TO_MIN As Integer = 60
    ''' <summary>
    ''' VB evaluates 1 / 60 as a Double, about 0.0166667; 1 \ 60 would give 0. Because one-sixtieth
    ''' has no exact binary form, converting minutes to degrees and back can differ in the last
    ''' digit, so compare the results with a tolerance.
    ''' </summary>
    Public MIN_TO_DEG As Double = 1 / 60
    Public FALCON_ORIGIN_LAT As Double
    Public FALCON_ORIGIN_LONG As Double
    ''' <summary>
    ''' Two-dimensional array. ReDim Preserve can only change the last dimension; resizing the first
    ''' one throws, so plan the dimension order around which one grows.
    ''' </summary>
    Public Grid(,) As String
    Public blnGrid As Boolean
    Public AptInTheater As Integer
    Public blnApt As Boolean
    Public blnName As Boolean
    Public blnICAO As Boolean
    Public blnIATA As Boolean
    ''' <summary>
    ''' Some display flags are Public and others Private. Other classes can set blnSTPT and blnPPT,
    ''' but blnSTPTnr, blnTrkDist and blnPPTnr are reachable only inside this form.
    ''' </summary>
    Public blnSTPT As Boolean
    Private blnSTPTnr As Boolean
    Private blnTrkDist As Boolean
    Public blnPPT As Boolean
    Private blnPPTnr As Boolean
    Private blnSave As Boolean
    Private strPaper As String
    Public blnTheaters As Boolean
    Public blnCountry As Boolean
    Public blnAirports As Boolean
    Private blnMapBuilding As Boolean
    Public blnMeasure As Boolean
    Public blnPoint1 As Boolean
    Public blnPoint2 As Boolean
    ''' <summary>
    ''' Theaters here and Theater for TheaterTable below are two different element types, so
    ''' arrTheaters and TheaterTable cannot be assigned to each other.
    ''' </summary>
    Public arrTheaters() As Theaters
    ''' <summary>
    ''' PointF has no operator that subtracts one PointF from another, only operators with Size or
    ''' SizeF. A difference between Point1 and Point2 has to be worked out component by component,
    ''' for example (Point2.X - Point1.X, Point2.Y - Point1.Y).
    ''' </summary>
    Private Point1 As PointF
    Private Point2 As PointF
    Public tblABCoords() As ABCoords
    Public tblNavaids() As Navaid
    Public MapName As String
    Public intCallsignLenght As Integer
    Public intMissionLenght As Integer
    Private blnCheatSam As Boolean
    ''' <summary>
    ''' The Font constructor throws ArgumentException for an em size of zero or less. A FontSize
    ''' still at its default of 0 cannot be used to build a font.
    ''' </summary>
    Private FontSize As Integer
    ''' <summary>
    ''' FontFamily is disposable like the bitmaps and brushes here; replacing it without Dispose
    ''' keeps its handle until collection.
    ''' </summary>
    Public FF As FontFamily
    ''' <summary>
    ''' Every table declared without a size stays Nothing until it is ReDim'd. UBound then throws
    ''' ArgumentNullException and .Length throws NullReferenceException, so test for Nothing before
    ''' looping over a table that may not have been loaded.
    ''' </summary>
    Public tblAF_PPT() As Camp_PPT
    Public tblCheat_PptNoSpot() As Camp_PPT
    Public tblCheat_PptOnMove() As Camp_PPT
    Public tblCheat_PptInActive() As Camp_PPT
    Public tblSamNoRadar() As Camp_PPT
    Public tblSamOwnSide() As Camp_PPT
    Public tblEnemySearchRadar() As Camp_PPT
    Public tblFriendlySearchRadar() As Camp_PPT
    ''' <summary>
    ''' Each of these counts is a field apart from the tables above. Nothing in their declarations
    ''' ties a count to a table's length, so code that resizes a table has to set any count it
    ''' relies on in the same step.
    ''' </summary>
    Public nmbOfPPT As Integer
    Public nmbOfCheatPPTNoSpot As Integer
    Public nmbOfCheatPPTOnMove As Integer
    Public nmbOfCheatPPTInActive As Integer
    Public nmbOfSamNoRadar As Integer
    Public nmbOfSamOwnSide As Integer
    Public nmbOfEnemySearchRadar As Integer
    Public nmbOfFriendlySearchRadar As Integer
    Public SelIntelPPT As Integer
    'Track variables
    Public tblTankerTrack() As Tanker
    Public tblAwacsTrack() As Tanker
    Public tblJSTARTrack() As Tanker
    Public TankerNR As Integer
    Public AwacsNR As Integer
    Public JstarNR As Integer
    ''' <summary>
    ''' Unsigned, range 0 to 4,294,967,295. Subtracting a larger value from a smaller one throws
    ''' OverflowException while VB integer overflow checks are on, so order the operands or widen to
    ''' Long first.
    ''' </summary>
    Public ReconLossTime() As UInteger
    ''' <summary>
    ''' Declared As Object, so a value type stored here is boxed. Member calls on the field are
    ''' late-bound and resolved at run time; a member that does not exist fails only when the call
    ''' runs.
    ''' </summary>
    Public FlagBlank As Object
    ''' <summary>
    ''' Two-dimensional like Grid; ReDim Preserve can only grow the last dimension.
    ''' </summary>
    Public PatchList(,) As String

    Public PatchresourceBundleReader As DorveTo.DorveTo.Resources.F4ResourceBundleReader

    'colors for cntRadio and cntMap
    'LINES
    Private ColorTeam0 As Color
    Private ColorTeam1 As Color
    Private ColorTeam2 As Color
    Private ColorTeam3 As Color
    Private ColorTeam4 As Color
    Private ColorTeam5 As Color
    Private ColorTeam6 As Color
    Private ColorTeam7 As Color
    Private ColorApt As Color
    Private ColorApt2 As Color
    Private ColorSam As Color
    Private ColorArmy As Color
    Private ColorPowerP As Color
    Private ColorBridge As Color
    Private ColorCCC As Color
    Private ColorTaskF As Color
    'BRUSHES
    Private BrushTeam0 As SolidBrush
    Private BrushTeam1 As SolidBrush
    Private BrushTeam2 As SolidBrush
    Private BrushTeam3 As SolidBrush
    Private BrushTeam4 As SolidBrush
    Private BrushTeam5 As SolidBrush
    Private BrushTeam6 As SolidBrush
    Private BrushTeam7 As SolidBrush
    Private BrushApt As SolidBrush
    Private BrushApt2 As SolidBrush
    Private BrushSam As SolidBrush
    Private BrushArmy As SolidBrush
    Private BrushPowerP As SolidBrush
    Private BrushBridge As SolidBrush
    Private BrushCCC As SolidBrush
    Private BrushTaskforce As SolidBrush

    'Bitmaps for cntRadio only!!!
    Public IconVertDblBlue As Bitmap 'Vertical Control Tower
    Public IconVertDblBrown As Bitmap 'Vertical Control Tower
    Public IconVertDblGreen As Bitmap 'Vertical Control Tower
    Public IconVertDblGray As Bitmap 'Vertical Control Tower
    Public IconVertDblOrange As Bitmap 'Vertical Control Tower
    Public IconVertDblRed As Bitmap 'Vertical Control Tower
    Public IconVertDblWhite As Bitmap 'Vertical Control Tower
    Public IconVertDblYellow As Bitmap 'Vertical Control Tower

    ''' <summary>
    ''' Every icon field is Nothing until an image is assigned. Graphics.DrawImage throws
    ''' ArgumentNullException when given Nothing, so an icon has to be loaded before it is drawn.
    ''' </summary>
    Public IconLngHorzBlue As Bitmap
    Public IconLngHorzBrown As Bitmap
    Public IconLngHorzGreen As Bitmap
    Public IconLngHorzGray As Bitmap
    Public IconLngHorzOrange As Bitmap
    Public IconLngHorzRed As Bitmap
    Public IconLngHorzWhite As Bitmap
    Public IconLngHorzYellow As Bitmap

    Public IconLngVertBlue As Bitmap
    Public IconLngVertBrown As Bitmap
    Public IconLngVertGreen As Bitmap
    Public IconLngVertGray As Bitmap
    Public IconLngVertOrange As Bitmap
    Public IconLngVertRed As Bitmap
    Public IconLngVertWhite As Bitmap
    Public IconLngVertYellow As Bitmap

    Public IconLng45Blue As Bitmap
    Public IconLng45Brown As Bitmap
    Public IconLng45Green As Bitmap
    Public IconLng45Gray As Bitmap
    Public IconLng45Orange As Bitmap
    Public IconLng45Red As Bitmap
    Public IconLng45White As Bitmap
    Public IconLng45Yellow As Bitmap

    Public IconLng135Blue As Bitmap
    Public IconLng135Brown As Bitmap
    Public IconLng135Green As Bitmap
    Public IconLng135Gray As Bitmap
    Public IconLng135Orange As Bitmap
    Public IconLng135Red As Bitmap
    Public IconLng135White As Bitmap
    Public IconLng135Yellow As Bitmap

    ''' <summary>
    ''' DrawImage(image, x, y) scales by the bitmap's stored resolution, so an image whose DPI
    ''' differs from the screen's is drawn larger or smaller than its pixel size. Passing a width
    ''' and height, or using DrawImageUnscaled, fixes the size.
    ''' </summary>
    Public IconSunchonBlue As Bitmap
    Public IconSunchonBrown As Bitmap
    Public IconSunchonGreen As Bitmap
    Public IconSunchonGray As Bitmap
    Public IconSunchonOrange As Bitmap
    Public IconSunchonRed As Bitmap
    Public IconSunchonWhite As Bitmap
    Public IconSunchonYellow As Bitmap

    Public IconPanghyonBlue As Bitmap
    Public IconPanghyonBrown As Bitmap
    Public IconPanghyonGreen As Bitmap
    Public IconPanghyonGray As Bitmap
    Public IconPanghyonOrange As Bitmap
    Public IconPanghyonRed As Bitmap
    Public IconPanghyonWhite As Bitmap
    Public IconPanghyonYellow As Bitmap

    Public IconKunsanBlue As Bitmap
    Public IconKunsanBrown As Bitmap
    Public IconKunsanGreen As Bitmap
    Public IconKunsanGray As Bitmap
    Public IconKunsanOrange As Bitmap
    Public IconKunsanRed As Bitmap
    Public IconKunsanWhite As Bitmap
    Public IconKunsanYellow As Bitmap

    Public IconKimpoBlue As Bitmap
    Public IconKimpoBrown As Bitmap
    Public IconKimpoGreen As Bitmap
    Public IconKimpoGray As Bitmap
    Public IconKimpoOrange As Bitmap
    Public IconKimpoRed As Bitmap
    Public IconKimpoWhite As Bitmap
    Public IconKimpoYellow As Bitmap

    Public IconOnchonBlue As Bitmap
    Public IconOnchonBrown As Bitmap
    Public IconOnchonGreen As Bitmap
    Public IconOnchonGray As Bitmap
    Public IconOnchonOrange As Bitmap
    Public IconOnchonRed As Bitmap
    Public IconOnchonWhite As Bitmap
    Public IconOnchonYellow As Bitmap

    Public IconSeoulBlue As Bitmap
    Public IconSeoulBrown As Bitmap
    Public IconSeoulGreen As Bitmap
    Public IconSeoulGray As Bitmap
    Public IconSeoulOrange As Bitmap
    Public IconSeoulRed As Bitmap
    Public IconSeoulWhite As Bitmap
    Public IconSeoulYellow As Bitmap

    Public IconToksanBlue As Bitmap
    Public IconToksanBrown As Bitmap
    Public IconToksanGreen As Bitmap
    Public IconToksanGray As Bitmap
    Public IconToksanOrange As Bitmap
    Public IconToksanRed As Bitmap
    Public IconToksanWhite As Bitmap
    Public IconToksanYellow As Bitmap

    Public IconWonsanBlue As Bitmap
    Public IconWonsanBrown As Bitmap
    Public IconWonsanGreen As Bitmap
    Public IconWonsanGray As Bitmap
    Public IconWonsanOrange As Bitmap
    Public IconWonsanRed As Bitmap
    Public IconWonsanWhite As Bitmap
    Public IconWonsanYellow As Bitmap

    ''' <summary>
    ''' The airstrip orientation groups run Horz, Vert, 135, 45, while the Lng groups above run
    ''' Horz, Vert, 45, 135. Code that indexes orientations in a fixed order has to map each family
    ''' separately.
    ''' </summary>
    Public IconAstripHorzBlue As Bitmap
    Public IconAstripHorzBrown As Bitmap
    Public IconAstripHorzGreen As Bitmap
    Public IconAstripHorzGray As Bitmap
    Public IconAstripHorzOrange As Bitmap
    Public IconAstripHorzRed As Bitmap
    Public IconAstripHorzWhite As Bitmap
    Public IconAstripHorzYellow As Bitmap

    Public IconAstripVertBlue As Bitmap
    Public IconAstripVertBrown As Bitmap
    Public IconAstripVertGreen As Bitmap
    Public IconAstripVertGray As Bitmap
    Public IconAstripVertOrange As Bitmap
    Public IconAstripVertRed As Bitmap
    Public IconAstripVertWhite As Bitmap
    Public IconAstripVertYellow As Bitmap

    Public IconAstrip135Blue As Bitmap
    Public IconAstrip135Brown As Bitmap
    Public IconAstrip135Green As Bitmap
    Public IconAstrip135Gray As Bitmap
    Public IconAstrip135Orange As Bitmap
    Public IconAstrip135Red As Bitmap
    Public IconAstrip135White As Bitmap
    Public IconAstrip135Yellow As Bitmap

    Public IconAstrip45Blue As Bitmap
    Public IconAstrip45Brown As Bitmap
    Public IconAstrip45Green As Bitmap
    Public IconAstrip45Gray As Bitmap
    Public IconAstrip45Orange As Bitmap
    Public IconAstrip45Red As Bitmap
    Public IconAstrip45White As Bitmap
    Public IconAstrip45Yellow As Bitmap

    ''' <summary>
    ''' A single Bitmap cannot be used by two threads at once. GDI+ throws InvalidOperationException
    ''' ("object is currently in use elsewhere") when one shared icon is drawn from two threads at
    ''' the same time.
    ''' </summary>
    Public IconSamSiteBlue As Bitmap
    Public IconSamSiteBrown As Bitmap
    Public IconSamSiteGreen As Bitmap
    Public IconSamSiteGray As Bitmap
    Public IconSamSiteOrange As Bitmap
    Public IconSamSiteRed As Bitmap
    Public IconSamSiteWhite As Bitmap
    Public IconSamSiteYellow As Bitmap

    Public IconRadarBlue As Bitmap
    Public IconRadarBrown As Bitmap
    Public IconRadarGreen As Bitmap
    Public IconRadarGray As Bitmap
    Public IconRadarOrange As Bitmap
    Public IconRadarRed As Bitmap
    Public IconRadarWhite As Bitmap
    Public IconRadarYellow As Bitmap

    Public IconArmyBaseBlue As Bitmap
    Public IconArmyBaseBrown As Bitmap
    Public IconArmyBaseGreen As Bitmap
    Public IconArmyBaseGray As Bitmap
    Public IconArmyBaseOrange As Bitmap
    Public IconArmyBaseRed As Bitmap
    Public IconArmyBaseWhite As Bitmap
    Public IconArmyBaseYellow As Bitmap

    Public IconFixedArtBlue As Bitmap
    Public IconFixedArtBrown As Bitmap
    Public IconFixedArtGreen As Bitmap
    Public IconFixedArtGray As Bitmap
    Public IconFixedArtOrange As Bitmap
    Public IconFixedArtRed As Bitmap
    Public IconFixedArtWhite As Bitmap
    Public IconFixedArtYellow As Bitmap

    Public IconIndustryBlue As Bitmap
    Public IconIndustryBrown As Bitmap
    Public IconIndustryGreen As Bitmap
    Public IconIndustryGray As Bitmap
    Public IconIndustryOrange As Bitmap
    Public IconIndustryRed As Bitmap
    Public IconIndustryWhite As Bitmap
    Public IconIndustryYellow As Bitmap

    Public IconNuclearBlue As Bitmap
    Public IconNuclearBrown As Bitmap
    Public IconNuclearGreen As Bitmap
    Public IconNuclearGray As Bitmap
    Public IconNuclearOrange As Bitmap
    Public IconNuclearRed As Bitmap
    Public IconNuclearWhite As Bitmap
    Public IconNuclearYellow As Bitmap

    ''' <summary>
    ''' Here the vertical bridge group is declared before the horizontal one, the reverse of the Lng
    ''' and airstrip groups.
    ''' </summary>
    Public IconBridgeVertBlue As Bitmap
    Public IconBridgeVertBrown As Bitmap
    Public IconBridgeVertGreen As Bitmap
    Public IconBridgeVertGray As Bitmap
    Public IconBridgeVertOrange As Bitmap
    Public IconBridgeVertRed As Bitmap
    Public IconBridgeVertWhite As Bitmap
    Public IconBridgeVertYellow As Bitmap

    Public IconBridgeHorzBlue As Bitmap
    Public IconBridgeHorzBrown As Bitmap
    Public IconBridgeHorzGreen As Bitmap
    Public IconBridgeHorzGray As Bitmap
    Public IconBridgeHorzOrange As Bitmap
    Public IconBridgeHorzRed As Bitmap
    Public IconBridgeHorzWhite As Bitmap
    Public IconBridgeHorzYellow As Bitmap

    Public IconCCCBlue As Bitmap
    Public IconCCCBrown As Bitmap
    Public IconCCCGreen As Bitmap
    Public IconCCCGray As Bitmap
    Public IconCCCOrange As Bitmap
    Public IconCCCRed As Bitmap
    Public IconCCCWhite As Bitmap
    Public IconCCCYellow As Bitmap

    Public IconDepotBlue As Bitmap
    Public IconDepotBrown As Bitmap
    Public IconDepotGreen As Bitmap
    Public IconDepotGray As Bitmap
    Public IconDepotOrange As Bitmap
    Public IconDepotRed As Bitmap
    Public IconDepotWhite As Bitmap
    Public IconDepotYellow As Bitmap

    Public IconPortBlue As Bitmap
    Public IconPortBrown As Bitmap
    Public IconPortGreen As Bitmap
    Public IconPortGray As Bitmap
    Public IconPortOrange As Bitmap
    Public IconPortRed As Bitmap
    Public IconPortWhite As Bitmap
    Public IconPortYellow As Bitmap

    Public IconCityBlue As Bitmap
    Public IconCityBrown As Bitmap
    Public IconCityGreen As Bitmap
    Public IconCityGray As Bitmap
    Public IconCityOrange As Bitmap
    Public IconCityRed As Bitmap
    Public IconCityWhite As Bitmap
    Public IconCityYellow As Bitmap

    Public IconTownBlue As Bitmap
    Public IconTownBrown As Bitmap
    Public IconTownGreen As Bitmap
    Public IconTownGray As Bitmap
    Public IconTownOrange As Bitmap
    Public IconTownRed As Bitmap
    Public IconTownWhite As Bitmap
    Public IconTownYellow As Bitmap

    Public IconVillageBlue As Bitmap
    Public IconVillageBrown As Bitmap
    Public IconVillageGreen As Bitmap
    Public IconVillageGray As Bitmap
    Public IconVillageOrange As Bitmap
    Public IconVillageRed As Bitmap
    Public IconVillageWhite As Bitmap
    Public IconVillageYellow As Bitmap

    Public IconIntersectionBlue As Bitmap
    Public IconIntersectionBrown As Bitmap
    Public IconIntersectionGreen As Bitmap
    Public IconIntersectionGray As Bitmap
    Public IconIntersectionOrange As Bitmap
    Public IconIntersectionRed As Bitmap
    Public IconIntersectionWhite As Bitmap
    Public IconIntersectionYellow As Bitmap

    Public IconNavBeaconBlue As Bitmap
    Public IconNavBeaconBrown As Bitmap
    Public IconNavBeaconGreen As Bitmap
    Public IconNavBeaconGray As Bitmap
    Public IconNavBeaconOrange As Bitmap
    Public IconNavBeaconRed As Bitmap
    Public IconNavBeaconWhite As Bitmap
    Public IconNavBeaconYellow As Bitmap

    Public IconSquadronBlue As Bitmap
    Public IconSquadronBrown As Bitmap
    Public IconSquadronGreen As Bitmap
    Public IconSquadronGray As Bitmap
    Public IconSquadronOrange As Bitmap
    Public IconSquadronRed As Bitmap
    Public IconSquadronWhite As Bitmap
    Public IconSquadronYellow As Bitmap

    Public IconAirDefenceBlue As Bitmap
    Public IconAirDefenceBrown As Bitmap
    Public IconAirDefenceGreen As Bitmap
    Public IconAirDefenceGray As Bitmap
    Public IconAirDefenceOrange As Bitmap
    Public IconAirDefenceRed As Bitmap
    Public IconAirDefenceWhite As Bitmap
    Public IconAirDefenceYellow As Bitmap

    Public IconAirMobileBlue As Bitmap
    Public IconAirMobileBrown As Bitmap
    Public IconAirMobileGreen As Bitmap
    Public IconAirMobileGray As Bitmap
    Public IconAirMobileOrange As Bitmap
    Public IconAirMobileRed As Bitmap
    Public IconAirMobileWhite As Bitmap
    Public IconAirMobileYellow As Bitmap

    Public IconArmorBlue As Bitmap
    Public IconArmorBrown As Bitmap
    Public IconArmorGreen As Bitmap
    Public IconArmorGray As Bitmap
    Public IconArmorOrange As Bitmap
    Public IconArmorRed As Bitmap
    Public IconArmorWhite As Bitmap
    Public IconArmorYellow As Bitmap

    Public IconArmorCavBlue As Bitmap
    Public IconArmorCavBrown As Bitmap
    Public IconArmorCavGreen As Bitmap
    Public IconArmorCavGray As Bitmap
    Public IconArmorCavOrange As Bitmap
    Public IconArmorCavRed As Bitmap
    Public IconArmorCavWhite As Bitmap
    Public IconArmorCavYellow As Bitmap

    Public IconEngineerBlue As Bitmap
    Public IconEngineerBrown As Bitmap
    Public IconEngineerGreen As Bitmap
    Public IconEngineerGray As Bitmap
    Public IconEngineerOrange As Bitmap
    Public IconEngineerRed As Bitmap
    Public IconEngineerWhite As Bitmap
    Public IconEngineerYellow As Bitmap

    Public IconHqBlue As Bitmap
    Public IconHqBrown As Bitmap
    Public IconHqGreen As Bitmap
    Public IconHqGray As Bitmap
    Public IconHqOrange As Bitmap
    Public IconHqRed As Bitmap
    Public IconHqWhite As Bitmap
    Public IconHqYellow As Bitmap

    Public IconInfantryBlue As Bitmap
    Public IconInfantryBrown As Bitmap
    Public IconInfantryGreen As Bitmap
    Public IconInfantryGray As Bitmap
    Public IconInfantryOrange As Bitmap
    Public IconInfantryRed As Bitmap
    Public IconInfantryWhite As Bitmap
    Public IconInfantryYellow As Bitmap

    Public IconMechInfantryBlue As Bitmap
    Public IconMechInfantryBrown As Bitmap
    Public IconMechInfantryGreen As Bitmap
    Public IconMechInfantryGray As Bitmap
    Public IconMechInfantryOrange As Bitmap
    Public IconMechInfantryRed As Bitmap
    Public IconMechInfantryWhite As Bitmap
    Public IconMechInfantryYellow As Bitmap

    Public IconMultiRocketBlue As Bitmap
    Public IconMultiRocketBrown As Bitmap
    Public IconMultiRocketGreen As Bitmap
    Public IconMultiRocketGray As Bitmap
    Public IconMultiRocketOrange As Bitmap
    Public IconMultiRocketRed As Bitmap
    Public IconMultiRocketWhite As Bitmap
    Public IconMultiRocketYellow As Bitmap

    Public IconMissileBlue As Bitmap
    Public IconMissileBrown As Bitmap
    Public IconMissileGreen As Bitmap
    Public IconMissileGray As Bitmap
    Public IconMissileOrange As Bitmap
    Public IconMissileRed As Bitmap
    Public IconMissileWhite As Bitmap
    Public IconMissileYellow As Bitmap

    Public IconSpArtBlue As Bitmap
    Public IconSpArtBrown As Bitmap
    Public IconSpArtGreen As Bitmap
    Public IconSpArtGray As Bitmap
    Public IconSpArtOrange As Bitmap
    Public IconSpArtRed As Bitmap
    Public IconSpArtWhite As Bitmap
    Public IconSpArtYellow As Bitmap

    Public IconTowedArtBlue As Bitmap
    Public IconTowedArtBrown As Bitmap
    Public IconTowedArtGreen As Bitmap
    Public IconTowedArtGray As Bitmap
    Public IconTowedArtOrange As Bitmap
    Public IconTowedArtRed As Bitmap
    Public IconTowedArtWhite As Bitmap
    Public IconTowedArtYellow As Bitmap

    ''' <summary>
    ''' Code that refers to these Public fields through the class name, as fclsMain.IconCarrierBlue,
    ''' reaches VB's default form instance. That default instance is a different object from any
    ''' fclsMain created with New.
    ''' </summary>
    Public IconCarrierBlue As Bitmap
    Public IconCarrierBrown As Bitmap
    Public IconCarrierGreen As Bitmap
    Public IconCarrierGray As Bitmap
    Public IconCarrierOrange As Bitmap
    Public IconCarrierRed As Bitmap
    Public IconCarrierWhite As Bitmap
    Public IconCarrierYellow As Bitmap

    Public IconCruiserBlue As Bitmap
    Public IconCruiserBrown As Bitmap
    Public IconCruiserGreen As Bitmap
    Public IconCruiserGray As Bitmap
    Public IconCruiserOrange As Bitmap
    Public IconCruiserRed As Bitmap
    Public IconCruiserWhite As Bitmap
    Public IconCruiserYellow As Bitmap

    Public IconDestroyerBlue As Bitmap
    Public IconDestroyerBrown As Bitmap
    Public IconDestroyerGreen As Bitmap
    Public IconDestroyerGray As Bitmap
    Public IconDestroyerOrange As Bitmap
    Public IconDestroyerRed As Bitmap
    Public IconDestroyerWhite As Bitmap
    Public IconDestroyerYellow As Bitmap

    Public IconFrigateBlue As Bitmap
    Public IconFrigateBrown As Bitmap
    Public IconFrigateGreen As Bitmap
    Public IconFrigateGray As Bitmap
    Public IconFrigateOrange As Bitmap
    Public IconFrigateRed As Bitmap
    Public IconFrigateWhite As Bitmap
    Public IconFrigateYellow As Bitmap

    Public IconPtBoatBlue As Bitmap
    Public IconPtBoatBrown As Bitmap
    Public IconPtBoatGreen As Bitmap
    Public IconPtBoatGray As Bitmap
    Public IconPtBoatOrange As Bitmap
    Public IconPtBoatRed As Bitmap
    Public IconPtBoatWhite As Bitmap
    Public IconPtBoatYellow As Bitmap

    Public IconSupplyBlue As Bitmap
    Public IconSupplyBrown As Bitmap
    Public IconSupplyGreen As Bitmap
    Public IconSupplyGray As Bitmap
    Public IconSupplyOrange As Bitmap
    Public IconSupplyRed As Bitmap
    Public IconSupplyWhite As Bitmap
    Public IconSupplyYellow As Bitmap

    Public IconTankerBlue As Bitmap
    Public IconTankerBrown As Bitmap
    Public IconTankerGreen As Bitmap
    Public IconTankerGray As Bitmap
    Public IconTankerOrange As Bitmap
    Public IconTankerRed As Bitmap
    Public IconTankerWhite As Bitmap
    Public IconTankerYellow As Bitmap

    Public blnRecon As Boolean
    'Camp PPT Coordinates
    Public strPPT_file As String
    'Camp Line Coordinates
    Public strLine_file As String
    'Camp Target Coordinates
    Public strTarget_file As String
    'Camp Open Coordinates
    Public strOpen_file As String
    'Camp Hpn Coordinates
    Public strHpn_file As String
    'Mission Coordinates
    Public strBoth_file As String

    '***** MISSION DATA FILES *****
    Public strEWS_file As String
    Public strMFD_file As String
    Public strRadio_file As String
    Public strSystems_file As String
    Public strWeapons_file As String
    'NAV OFFSETS
    Public PopUpNavOffsets As Camp_NavOffsets
    Public HADBNavOffsets As Camp_NavOffsets
    Public TOSSNavOffsets As Camp_NavOffsets
    'AIRPORT VARIABELS
    Public blnChart As Boolean
    ''' <summary>
    ''' Short, range -32768 to 32767. Assigning an Integer outside that range throws
    ''' OverflowException.
    ''' </summary>
    Public ThrNr As Short
    Public intTheaterRow As Integer 'the row the theater was found at
    Public intTheaterID As Integer
    Public intTheaterBase As Integer
    Public intCountryRow As Integer 'the row the country was found at
    Public intCountryID As Integer
    Public intAirportID As Integer
    Public strAptName As String
    Public strChartDir As String
    Public strAPTfile As String
    Public strAPTLayout As String
    Public strChart1 As String
    Public strChart2 As String
    Public strChart3 As String
    Public strChart4 As String
    Public strLayoutLoc As String
    ''' <summary>
    ''' These four start at -1 rather than the Integer default of 0. Row 0 is a valid row, so -1 is
    ''' the only one of the two values that can tell "no row" apart from the first row.
    ''' </summary>
    Public intAreaRow1 As Integer = -1
    Public intAreaRow2 As Integer = -1
    Public intAreaRow3 As Integer = -1
    Public intAreaRow4 As Integer = -1
    'Database
    Public numTheaters As Integer
    Public numCountries As Integer
    Public numAirports As Integer
    Public numAreas As Integer

    Public TankerAdded As Boolean

    ''' <summary>
    ''' Short, so values read as Integer must fit -32768 to 32767 or the assignment throws.
    ''' </summary>
    Public FileVersion As Short
    ''' <summary>
    ''' The field Theater declared earlier is a String, and Theater is also this element type. In As
    ''' clauses the name resolves to the type, but in an expression an unqualified Theater means the
    ''' field, so the type's shared members need the type's namespace written out.
    ''' </summary>
    Public TheaterTable() As Theater
    Public CountryTable() As Country
    Public AirportTable() As Airport
    Public AreaTable() As Area
    Public intSelApt As Integer
    Public FeatureInfoTable() As FedInfo
    Public numFed As Integer
    Public SelectObj As Boolean
    'THR Database
    Public ThrDatabaseName As String
    Public classTableEntries() As Falcon4EntityClassType
    Public SimACDefEntries() As SimACDefType
    Public DirtyDataEntries() As DirtyDataClassType
    Public FeatureEntryDataTable() As FeatureEntry
    Public FeatureDataEntries() As FeatureClassDataType
    Public WeaponListDataTable() As WeaponListDataType
    Public IRSTDataTable() As IRDataType
    Public ObjectDataEntries() As ObjClassDataType
    Public RadarDataTable() As RadarDataType
    Public PtHeaderDataEntries() As PtHeaderDataType
    Public RocketDataTable() As RocketClassDataType
    Public RwrDataTable() As RwrDataType
    Public SimWeaponDataEntries() As SimWeaponDataType
    Public SquadronStoresDataTable() As SquadronStoresDataType
    Public VehicleDataEntries() As VehicleClassDataType
    Public UnitDataEntries() As UnitClassDataType
    Public VisualDataTable() As VisualDataType
    Public WeaponDataEntries() As WeaponClassDataType
    ''' <summary>
    ''' Two-dimensional; only the last dimension can be resized with ReDim Preserve.
    ''' </summary>
    Public RackGroupTable(,) As Integer
    Public RackObjectTable() As RackObject
    ''' <summary>
    ''' Of the eighteen flags from blnCT to blnWCD, only blnVCD is Public. The others can be read
    ''' only inside this form.
    ''' </summary>
    Public blnFalconDb As Boolean
    Private blnCT As Boolean
    Private blnFED As Boolean
    Private blnACD As Boolean
    Private blnDDP As Boolean
    Private blnFCD As Boolean
    Private blnWLD As Boolean
    Private blnPT As Boolean
    Private blnICD As Boolean
    Private blnOCD As Boolean
    Private blnRCD As Boolean
    Private blnRKT As Boolean
    Private blnRWD As Boolean
    Private blnSWD As Boolean
    Private blnSSD As Boolean
    Public blnVCD As Boolean
    Private blnUCD As Boolean
    Private blnVSD As Boolean
    Private blnWCD As Boolean
    Public blnObjStr As Boolean

    'Global Loadout Variables
    Public Hardpoint As Hardpoints
    ''' <summary>
    ''' A bound in the declaration allocates the array when the form is created: StoresList has 501
    ''' slots, 0 to 500, and LoadoutTable has 16, 0 to 15. A ReDim without Preserve on either one
    ''' clears every element.
    ''' </summary>
    Public StoresList(500) As StoresStr
    Public LoadoutTable(15) As Loadout
    Public LeadTable() As Lead
    Public SelVeh As Integer
    Public MaxRackGroups As Integer
    Public MaxRackObjects As Integer
    Private StringIdxFile As String
    Private StringWchFile As String
    ''' <summary>
    ''' The index and text arrays are declared separately. When used as a pair, both have to be
    ''' ReDim'd to matching bounds, because nothing links their lengths.
    ''' </summary>
    Private StringIndex() As Integer
    Public StringText() As String
    Private ObjectsIdxFile As String
    Private ObjectsWchFile As String
    Public ObjectsIndex() As Integer
    Public ObjectsText() As String

    'TE Variables
    Private DirectorOffset As ULong
    Private numEmbeddedFiles As Integer
    Private EmbeddedFileInfoTabel() As EmbeddedFileInfo

    Public CampaignTable() As CampaignClassDataType
    Public ObjectiveTable() As Objective
    Public ObjectiveDeltaTable() As ObjectiveDeltas
    Public TeamBasicInfoTable() As TeamBasicInfo
    Public SquadInfoTable() As SquadInfo
    Public PersistantTable() As PersistantObject

    'Falcon Hierarchy
    Private NumTeEntries As Integer
    Private NumCmpEntries As Integer
    Private NumObdEntries As Integer
    Private NumUniEntries As Integer
    Private NumTeaEntries As Integer
    Private NumPstEntries As Integer
    Private NumEvtEntries As Integer
    Private NumPltEntries As Integer
    Private NumCallEntries As Integer
    Private NumPolEntries As Integer

    Public PilotsTable() As Pilots
    Public CallsignTable() As Callsigns
    Public PoliticalTable() As Political

    Public UnitTable() As Unit
    Public SquadronTable() As Squadron
    Public FlightTable() As Flight
    Public PackageTable() As Package
    Public BrigadeTable() As Brigade
    Public BattalionTable() As Battalion
    Public TaskForceTable() As TaskForce
    Public TeamTable() As Team
    ''' <summary>
    ''' These counts are Public Integer fields starting at 0, set apart from the tables above; code
    ''' that changes a table's size has to keep any of these it uses in step.
    ''' </summary>
    Public ObjNr As Integer
    Public UnitNR As Integer
    Public FlightNR As Integer
    Public SquadNR As Integer
    Public PackageNR As Integer
    Public BrigadeNR As Integer
    Public BattalionNR As Integer
    Public TaskForceNR As Integer
    Public TeamNr As Integer
    'Selected Squadron (Loadout-Form)
    Public SelSquadNr As Integer
    Public SelSquadName As String
    'Selected Flight (Kneeboard)
    Public SelFlightNr As Integer = -1
    Public SelFlightID As VU_ID
    Public SelFlightName As String
    Public SelWpt As Integer
    Public SelPackageNr As Integer
    Public SelPackageName As String
    Public SelTeam As Integer
    Public SelFlightArrStpt As Integer
    Public SelFlightAltnStpt As Integer
    'Range Database
    Public PPT() As PPTini
    Public blnPPTloaded As Boolean
    'Weather
    Public MAXUSERSHIFT As Integer
    Public WeatherFile As String
    Public WxFmapFile As String
    Private NUMCELLS As Integer
    Private CELLSIZE As Integer
    ''' <summary>
    ''' Single, so it can keep a fraction. In VB, 7 / 2 gives 3.5 while 7 \ 2 gives 3, so the
    ''' operator used to fill this decides the value.
    ''' </summary>
    Private HALFCELLSIZE As Single
    Private HALFCELLS As Single
    Private VPSHIFT As Single
    ''' <summary>
    ''' Weather is a type nested inside cntDataCard, so it has to be written with that class's name
    ''' in front.
    ''' </summary>
    Public WeatherTable() As cntDataCard.Weather
    ''' <summary>
    ''' The field has the same name as its element type. In an As clause the name means the type,
    ''' but in an expression an unqualified CellState means this field, as with Screen and Theater.
    ''' </summary>
    Public CellState() As CellState
    Private WxMapfName As String
    Private WxFileVersion As Integer
    Private TheaterSizeX As Integer
    Private TheaterSizeY As Integer
    ''' <summary>
    ''' The cell counts used from outside this form are Public, while XCELLS, YCELLS and their Large
    ''' forms are Private. They are separate fields, and setting one pair does not set the other.
    ''' </summary>
    Public TheaterXCells As Integer
    Public TheaterYCells As Integer
    Private XCELLS As Integer
    Private YCELLS As Integer
    Private XCELLSLarge As Integer
    Private YCELLSLarge As Integer
    ''' <summary>
    ''' Integer grid. Assigning a Single from the Large arrays into it converts with banker's
    ''' rounding when Option Strict is off: 2.5 becomes 2 and 3.5 becomes 4. Use Math.Floor or
    ''' Math.Ceiling first if another rounding is wanted.
    ''' </summary>
    Public WeatherType(,) As Integer
    ''' <summary>
    ''' UBound on a two-dimensional array with no rank argument returns the first dimension only.
    ''' The second needs UBound(arr, 2), which is 1-based, or arr.GetUpperBound(1), which is
    ''' 0-based.
    ''' </summary>
    Public Pressure(,) As Integer
    Public Temperature(,) As Single
    Public WindSpeed(,) As Single
    Public WindHeading(,) As Single
    ''' <summary>
    ''' Single-precision grid, about seven significant digits, so small differences between
    ''' neighbouring cells can round away.
    ''' </summary>
    Private WeatherTypeLarge(,) As Single
    ''' <summary>
    ''' The Single and Integer grids cannot be assigned to each other as whole arrays, so values
    ''' reach the Integer grids cell by cell. TemperatureLarge and Temperature both have type
    ''' Single(,), so they can be assigned to each other, but that shares one array instead of
    ''' copying its cells.
    ''' </summary>
    Private PressureLarge(,) As Single
    Private TemperatureLarge(,) As Single
    Private WindSpdLarge(,) As Single
    Private WindHdgLarge(,) As Single
    'Jstar activieren
    Public blnJstarActive As Boolean
    Private MaxJstarRange As Integer
    'Used in DrawIcons
    Private MouseCont As String
    Public AirportMap As Integer
    Private PptMap As Integer
    Public PptType As String
    Private TcnMouseCont As Integer
    Public NavOffsetStpt As Integer
    'Camp Waypoint Variables
    Public pntVIP As PointF
    Public pntVRP As PointF
    Public pntPUP As PointF
    Public pntOA1 As PointF
    Public pntOA2 As PointF
    ''' <summary>
    ''' The camp tables use Camp_STPT, while tblMissionSTPT, tblMissionOpen and tblMissionHpn use
    ''' TE_STPT. Those arrays cannot be assigned to each other and must be copied element by
    ''' element. The PPT and Target tables share one element type in both sets.
    ''' </summary>
    Public tblCampSTPT(24) As Camp_STPT  'Camp STPT
    ''' <summary>
    ''' Declared bounds give 15 PPT slots (0 to 14), 20 line slots, 100 target slots, 9 open slots
    ''' and 10 slots for tblCampHpn. Each is allocated when the form is created and is never
    ''' Nothing.
    ''' </summary>
    Public tblCampPPT(14) As Camp_PPT  'Camp PPT
    Public tblCampLine(19) As Camp_Line  'Camp Line
    Public tblCampTgt(99) As Camp_TGT  'Camp Target
    Public tblCampOpen(8) As Camp_STPT  'Camp Open
    Public tblCampHpn(9) As Camp_STPT  'Camp Hpn
    Public CampEWS As Camp_EWS
    Public CampMFD As Camp_MFD_Mode
    Public CampBullsEye As Camp_Bullseye
    Public CampRadio As Camp_Radio
    Public CampComm As Camp_Comm
    Public CampNavOffsets As Camp_NavOffsets
    Public CampHud As Camp_HUD
    Public CampICP As Camp_ICP
    Public CampLaser As Camp_Laser
    Public CampView As Camp_CockpitView
    Public CampOTW As Camp_OTW
    Public CampWeapons As Camp_Weapons
    Public CampAIM As Camp_FccAIM
    Public CampAGM As Camp_FccAGM
    Public CampAGB As Camp_FccAGB
    Public CampSnsr As Camp_SnsrPwr
    Public CampLightning As Camp_intLightning
    'Mission Variables
    Public MissionTitle As String
    ''' <summary>
    ''' Each mission table has the same upper bound as its camp counterpart: 24, 14, 19, 99, 8 and
    ''' 9. Loops can share bounds across the two sets, even where the element types differ.
    ''' </summary>
    Public tblMissionSTPT(24) As TE_STPT  'Mission STPT
    ''' <summary>
    ''' The camp and mission PPT tables have the same element type and length, so Array.Copy can
    ''' move all 15 elements between them in one call.
    ''' </summary>
    Public tblMissionPPT(14) As Camp_PPT  'Mission PPT
    ''' <summary>
    ''' The line tables differ in element type too: Camp_Line in the camp set and TE_Line here. As
    ''' with the STPT tables, moving data between them takes element-by-element code.
    ''' </summary>
    Public tblMissionLine(19) As TE_Line  'Mission Line
    Public tblMissionTgt(99) As Camp_TGT  'Mission Target
    Public tblMissionOpen(8) As TE_STPT  'Mission Open
    Public tblMissionHpn(9) As TE_STPT  'Mission Hpn

End Class
