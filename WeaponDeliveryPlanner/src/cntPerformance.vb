' Declares the child controls and the internal state of a Windows Forms user control, and frees
' its component container when it is disposed. The Friend WithEvents fields are the labels, group
' boxes, text boxes, radio buttons and numeric up-down that other code can reach and handle events
' from. The private fields hold numeric and string working values, and the public fields expose
' flags and integers that outside code can read and set directly. The only behaviour here is
' Dispose, which releases the contained components before the base control cleans up.
Imports DorveTo
Imports WeaponDeliveryPlanner.clsAC
Imports WeaponDeliveryPlanner.modMain
Imports WeaponDeliveryPlanner.clsPhyconst
Imports WeaponDeliveryPlanner.clsPerformance
Imports WeaponDeliveryPlanner.clsMeteo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cntPerformance
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and Friend makes them reachable from
    ''' anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents lblDistMax_Val As System.Windows.Forms.Label
    Friend WithEvents grpMaxABClimb As System.Windows.Forms.GroupBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblFuelBurned As System.Windows.Forms.Label
    Friend WithEvents lblDistance As System.Windows.Forms.Label
    Friend WithEvents lblClimbSchedule As System.Windows.Forms.Label
    Friend WithEvents pnlName As System.Windows.Forms.Panel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlAirport As System.Windows.Forms.Panel
    Friend WithEvents grpMILClimb As System.Windows.Forms.GroupBox
    Friend WithEvents lblTimeMil_Val As System.Windows.Forms.Label
    Friend WithEvents lblFuelMil_Val As System.Windows.Forms.Label
    Friend WithEvents lblDistMil_Val As System.Windows.Forms.Label
    Friend WithEvents lblScheduleMil_Val As System.Windows.Forms.Label
    Friend WithEvents lblFuelMil As System.Windows.Forms.Label
    Friend WithEvents lblDistanceMil As System.Windows.Forms.Label
    Friend WithEvents lblScheduleMil As System.Windows.Forms.Label
    Friend WithEvents lblTimeMil As System.Windows.Forms.Label
    Friend WithEvents grpCruise As System.Windows.Forms.GroupBox
    Friend WithEvents txtCruiseAlt As System.Windows.Forms.TextBox
    Friend WithEvents radCruiseAlt As System.Windows.Forms.RadioButton
    Friend WithEvents radServiceCeiling As System.Windows.Forms.RadioButton
    Friend WithEvents radCruiseCeiling As System.Windows.Forms.RadioButton
    Friend WithEvents radOptCruiseAlt As System.Windows.Forms.RadioButton
    Friend WithEvents lblServiceCeiling As System.Windows.Forms.Label
    Friend WithEvents lblServiceCeiling_Val As System.Windows.Forms.Label
    Friend WithEvents lblCruiseCeiling As System.Windows.Forms.Label
    Friend WithEvents lblCruiseCeiling_Val As System.Windows.Forms.Label
    Friend WithEvents lblOptCruiseAlt As System.Windows.Forms.Label
    Friend WithEvents lblOptCruiseAlt_val As System.Windows.Forms.Label
    Friend WithEvents lblCruiseAlt As System.Windows.Forms.Label
    Friend WithEvents lblOptMach_Val As System.Windows.Forms.Label
    Friend WithEvents lblOPTMach As System.Windows.Forms.Label
    Friend WithEvents lblISA_Dev As System.Windows.Forms.Label
    Friend WithEvents txtQNH_In As System.Windows.Forms.TextBox
    Friend WithEvents txtQNH_Hpa As System.Windows.Forms.TextBox
    Friend WithEvents lblQNH As System.Windows.Forms.Label
    Friend WithEvents lblInch As System.Windows.Forms.Label
    Friend WithEvents lblHpa As System.Windows.Forms.Label
    Friend WithEvents lblIcao As System.Windows.Forms.Label
    Friend WithEvents lblIata As System.Windows.Forms.Label
    Friend WithEvents grpExlpanation As System.Windows.Forms.GroupBox
    Friend WithEvents lblClimbExplanation As System.Windows.Forms.Label
    Friend WithEvents numTaxiFuel As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTaxiFuel As System.Windows.Forms.Label
    Friend WithEvents lblBlockFuel_Val As System.Windows.Forms.Label
    Friend WithEvents lblBlockFuel As System.Windows.Forms.Label
    Friend WithEvents grpEngineInfo As System.Windows.Forms.GroupBox

#Region "declarations"
#Region "aircraft information (internal)"

    ''' <summary>
    ''' Both flags start as False, because a Boolean field defaults to that until code assigns it.
    ''' </summary>
    Private blnVersion As Boolean
    Private blnLoaded As Boolean

    Private Const dblSoundSpeedConst As Double = 38.967854
    Private dblDP As Double
    Private dblP_0 As Double
    Private dblP As Double
    Private dblCS_0 As Double
    Private dblCS As Double
    ''' <summary>
    ''' Despite its prefix this field is a Double, so a result of the formula in the trailing
    ''' comment keeps its fractional part.
    ''' </summary>
    Private intPA As Double 'dblCS_0 * (dblDP / dblP_0) ^ 0.5 [Kts]
    Private intCAS As Integer
    Private intTAS As Integer
    Private dblMach As Double
    Private intAltitude As Integer
    Private intOAT As Integer           'temp at field
    Private intAltDiffTemp As Integer
    Private intActualTemp As Integer           'OAT at altitude
    Private intTemperature As Integer            'in Kelvin
    ''' <summary>
    ''' Because this is an Integer, assigning the formula in the trailing comment rounds it: at
    ''' intAltitude 10000 it gives 268.338, which is stored as 268.
    ''' </summary>
    Private intTempISA As Integer    '288.15 - (0.0019812 * intAltitude)
    ''' <summary>
    ''' This field and ISA_Dev further down are separate storage, so writing one does not change the
    ''' other.
    ''' </summary>
    Private intISAdev As Integer     'deviation from standard atmosphere [°C]
    Private intDensityAlt As Integer
    Private intPullingGs As Integer
    Private intTurnRad As Integer
    Private intElv As Integer
    Private dblTempC As Double
    Private dblTempF As Double
    ''' <summary>
    ''' The runway values in these four groups are kept as Strings and each starts as Nothing, so
    ''' any arithmetic on them needs a conversion and a check for Nothing first.
    ''' </summary>
    Private strRWY1 As String
    Private strRWY2 As String
    Private strRWY3 As String
    Private strRWY4 As String
    Private strTODA1 As String
    Private strTODA2 As String
    Private strTODA3 As String
    Private strTODA4 As String
    Private strLDA1 As String
    Private strLDA2 As String
    Private strLDA3 As String
    Private strLDA4 As String
    Private strWID1 As String
    Private strWID2 As String
    Private strWID3 As String
    Private strWID4 As String
    Private intRwyHed As Integer
    Private intTODA As Integer
    Private ISA_Dev As Integer
    ''' <summary>
    ''' The two pressure fields are independent Doubles, so setting one leaves the other unchanged.
    ''' </summary>
    Private dblQNH_Hpa As Double
    Private dblQNH_In As Double

    ''' <summary>
    ''' These public fields can be set from outside the control with no validation, so code that
    ''' reads them should not assume any range.
    ''' </summary>
    Public blnOverweight As Boolean
    Public blnRefusal As Boolean
    Public intAC As Integer

    Public intHWC As Integer
    Public intCWC As Integer

#End Region 'aircraft information (internal)
#End Region 'declarations

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no components, so the check avoids a
        ' null reference, and AndAlso skips it entirely on the finalizer path where disposing is
        ' False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs whether or not disposing is True, so the control's own cleanup
        ' happens on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
