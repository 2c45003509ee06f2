' Holds the declared state of a Windows Forms user control for a data card: the on-screen controls
' it listens to, plus fields for file paths, mission and flight names, weather, strike steerpoints
' and weapon-delivery settings. No methods appear here, so any order of calls and flow of data
' rests on code that reads and writes these fields. The many Public fields can be read and changed
' from outside the control, so the control's state is shared with its callers. Fields start at
' their type defaults: Nothing, False or 0.
Imports System.Drawing.Bitmap
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows.Forms
Imports System.Timers
Imports System.Math
Imports System
Imports DorveTo
Imports DorveTo.F4Structs
Imports WeaponDeliveryPlanner.clsPhyconst
Imports System.Runtime.InteropServices
Imports System.Reflection.MethodBase

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cntDataCard
   Inherits System.Windows.Forms.UserControl

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   ''' <summary>
   ''' Declaring a control WithEvents lets a method with a matching Handles clause attach to it
   ''' automatically. Assigning a new control to the field moves those handlers off the old control
   ''' and onto the new one.
   ''' </summary>
   Friend WithEvents txtLaserCode2 As System.Windows.Forms.TextBox
   Friend WithEvents btnSGL_PAIR2 As System.Windows.Forms.Button
   Friend WithEvents cboSGL_PAIR2 As System.Windows.Forms.ComboBox
   ''' <summary>
   ''' These second-set combo boxes and buttons line up with the strSubMode2, strFuse2 and
   ''' strSglPair2 string fields declared further down.
   ''' </summary>
   Friend WithEvents cboSubMode2 As System.Windows.Forms.ComboBox
   Friend WithEvents btnSubMode2 As System.Windows.Forms.Button
   Friend WithEvents btnFuse2 As System.Windows.Forms.Button
   Friend WithEvents cboFuze2 As System.Windows.Forms.ComboBox
   Friend WithEvents lblFormation As System.Windows.Forms.Label
   ''' <summary>
   ''' The numeric suffix is the only thing that tells these altitude boxes apart. Declaring them in
   ''' descending order does not set their layout, which depends on how they are added to a
   ''' container.
   ''' </summary>
   Friend WithEvents txtCommTransAlt5 As System.Windows.Forms.TextBox
   Friend WithEvents txtCommTransAlt4 As System.Windows.Forms.TextBox
   Friend WithEvents txtCommTransAlt3 As System.Windows.Forms.TextBox
   Friend WithEvents txtCommTransAlt2 As System.Windows.Forms.TextBox
   Friend WithEvents txtCommTransAlt1 As System.Windows.Forms.TextBox
   Friend WithEvents grpBvrInfo As System.Windows.Forms.GroupBox
   Friend WithEvents lblBvrInfo As System.Windows.Forms.Label
   Friend WithEvents lblIntFuel As System.Windows.Forms.Label
   Friend WithEvents pnlBrief As System.Windows.Forms.Panel
   ''' <summary>
   ''' Each briefing line is its own field rather than an array element: twelve notes, ten
   ''' objectives, nine intel and five situation lines. Adding a line therefore means declaring
   ''' another numbered field.
   ''' </summary>
   Friend WithEvents txtBrfNotes12 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes11 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes10 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes9 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes8 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes7 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes6 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes5 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes4 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes3 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes2 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfNotes1 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective10 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective9 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective8 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective7 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective6 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective5 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective4 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective3 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective2 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfObjective1 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel9 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel8 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel7 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel6 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel5 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel4 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel3 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel2 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfIntel1 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfSituation5 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfSituation4 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfSituation3 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfSituation2 As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfSituation1 As System.Windows.Forms.TextBox
   Friend WithEvents lblBrfCallsign As System.Windows.Forms.Label
   Friend WithEvents lblBrfPackage As System.Windows.Forms.Label
   Friend WithEvents lblBrfMission As System.Windows.Forms.Label
   Friend WithEvents lblBrfTot As System.Windows.Forms.Label
   Friend WithEvents lblBrfAircraft As System.Windows.Forms.Label
   Friend WithEvents lblBrfAirbase As System.Windows.Forms.Label
   Friend WithEvents lblBrfSquad As System.Windows.Forms.Label
   Friend WithEvents txtBrfDescription As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfYourTask As System.Windows.Forms.TextBox
   Friend WithEvents txtBrfYourDescription As System.Windows.Forms.TextBox
   Friend WithEvents lblBrfTakeOff As System.Windows.Forms.Label
   Friend WithEvents pnlWx As System.Windows.Forms.Panel
   Friend WithEvents btnAirportSchedule As System.Windows.Forms.Button
   ''' <summary>
   ''' Radio buttons in the same container are mutually exclusive by default, so any of these that
   ''' share a parent allow only one checked at a time.
   ''' </summary>
   Friend WithEvents rbnCallsign1 As System.Windows.Forms.RadioButton
   Friend WithEvents pnlFlightSel As System.Windows.Forms.Panel
   Friend WithEvents rbnLead As System.Windows.Forms.RadioButton
   Friend WithEvents rbnElmWing As System.Windows.Forms.RadioButton
   Friend WithEvents rbnWing As System.Windows.Forms.RadioButton
   Friend WithEvents rbnElmLead As System.Windows.Forms.RadioButton

#Region "Form Declarations"
   Public blnVersion As Boolean

   'Datacard variables
   Private DatacardFile As String
   Public BriefingfName As String
   Public strFile As String
   ''' <summary>
   ''' Both counters start at 0 until assigned, and the name is spelled as it stands.
   ''' </summary>
   Private intFileLenght As Integer
   Private intLineCount As Integer

   'Time variables
   Private TimerThread As System.Threading.Thread

   Private strPath As String
   Private fName As String
   Public MissionDir As String
   Public PackageDir As String
   Public FlightDir As String
   Public blnCampaign As Boolean
   Public BullseyeName As String

   Public AptName As String
   ''' <summary>
   ''' In a multi-name declaration the As clause covers every name, so all four are String and start
   ''' as Nothing.
   ''' </summary>
   Private ArrILS1, ArrILS2, ArrILS3, ArrILS4 As String
   Private AltnILS1, AltnILS2, AltnILS3, AltnILS4 As String
   Public strMission As String
   Public strCallsign As String
   ''' <summary>
   ''' A bound of 2 gives three elements, indices 0 to 2.
   ''' </summary>
   Public strTask(2) As String
   Private blnFillFlight As Boolean
   ''' <summary>
   ''' Starts at 0 until a seat is chosen.
   ''' </summary>
   Private SelPilotSeat As Integer

   'Selected Flight in Package
   Public strSelFlight As String

   'saves all missions with steerpoints
#End Region

#Region "Class Variables"
   'saves selected flight in selected mission
   Public SelFltInPack As Integer

   'saves ac type F16 number in flight
   Public blnF16_1, blnF16_2, blnF16_3, blnF16_4, blnF16_5 As Boolean

   'Waypoints

   Public PriStrikeStpt As Integer
   ''' <summary>
   ''' All four strike steerpoints default to 0, which cannot be told apart from a stored 0.
   ''' </summary>
   Public SecStrikeStpt As Integer
   Public TerStrikeStpt As Integer
   Public QuaStrikeStpt As Integer

   Public intOrdLineC As Integer

   ''' <summary>
   ''' Each name carries its own As Integer, so all three are Integer and start at 0.
   ''' </summary>
   Public intAA As Integer, intGenAIM_W As Integer, intGenAIM_D As Integer

   'Weather
   Public BasicWeather As WeatherBasic
   ''' <summary>
   ''' Both names are String because the single As clause applies to both.
   ''' </summary>
   Private Atis1, Atis2 As String

   Public blnAtis As Boolean
   ''' <summary>
   ''' Defaults to False, like every Boolean field here.
   ''' </summary>
   Public blnKmSm As Boolean

   'SPI
   Public strPriLatLon, strSecLatLon, strEws1, strEws2, strEws3, strEws4, strEws5, strEws6 As String

   'Precise Targeting Solution
   Public strMode, strSubMode1, strArmDelay1, strBurstAlt1, strFuse1, strSglPair1, strRipple1, strSpacing1, strRelAngle1 As String, strSubMode2, strArmDelay2, strBurstAlt2, strFuse2, strSglPair2, strRipple2, strSpacing2, strRelAngle2 As String
   ''' <summary>
   ''' Declared without bounds, both arrays stay Nothing until assigned. Reading Length or indexing
   ''' them before then throws NullReferenceException.
   ''' </summary>
   Public strFlt() As String, strMsn() As String
   Public blnGotBriefing As Boolean
   ''' <summary>
   ''' Both names are Boolean and start as False.
   ''' </summary>
   Private blnKeepNames, blnCheckBackupDatacard As Boolean

   'Used for directing flightplan into the right package/flight
   Public blnSwingFlpn, blnSwing As Boolean
   ''' <summary>
   ''' Each bitmap is Nothing until assigned. Bitmap holds unmanaged resources, so a replaced image
   ''' keeps them until it is disposed or collected.
   ''' </summary>
   Private bmpReformPlan, bmpHoldingPlan, bmpIngressPlan, bmpTargetPlan As Bitmap
#End Region

End Class
