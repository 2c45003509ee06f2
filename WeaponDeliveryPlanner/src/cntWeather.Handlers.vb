Option Strict Off
Option Explicit On

''' <summary>
''' The handlers of the weather page: every trackbar and dial shows its value in its labels,
''' pressure in hPa (mb) and inHg, temperature in C and F, visibility in meter and feet, cloud
''' base in feet, wind in degrees and knots.
''' </summary>
Partial Public Class cntWeather
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Turns each weather control's value into label text. Every trackbar ValueChanged handler and
    ''' every dial Changed handler passes its own control's value and its own labels to one of six
    ''' Show helpers. Each helper formats the number, and for pressure, temperature and visibility
    ''' it also adds a converted second unit. The helpers keep no state of their own: pressure and
    ''' temperature conversions go through the shared Meteo instance, and visibility uses the P
    ''' constants. Meteo is built by its field initializer, which VB runs before the constructor
    ''' body, so it already exists when InitializeComponent raises the handlers.
    ''' </summary>
    Private Meteo As New clsMeteo

    '--- CONSTRUCTOR -----------------------------------------------------------------------------------------------------------
    Public Sub New()
        ' P is set first: the designer's trackbar values already raise the handlers below.
        P = New clsPhyconst
        InitializeComponent()
    End Sub

    '--- DISPLAY ---------------------------------------------------------------------------------------------------------------
    Private Sub ShowPressure(ByVal Hpa As Integer, ByVal lblMb As Label, ByVal lblInHg As Label)
        ' 1013 hPa shows as 1013 mb and 29.91 inHg.
        lblMb.Text = CStr(Hpa)
        ' Format with "0.00" always shows two decimals, so a whole result such as 30 shows as
        ' "30.00". The mb label gets the raw integer unchanged.
        lblInHg.Text = Format(Meteo.Inch(Hpa), "0.00")
    End Sub

    ''' <summary>
    ''' The Celsius label shows the bar value as it is, so only the Fahrenheit text depends on
    ''' Meteo.
    ''' </summary>
    Private Sub ShowTemp(ByVal DegC As Integer, ByVal lblC As Label, ByVal lblF As Label)
        ' 15 C shows as 59 F.
        lblC.Text = CStr(DegC)
        ' Math.Round with 0 digits rounds a half to its even neighbour, so a result of 32.5 shows
        ' 32 and 33.5 shows 34. CDbl makes the rounding work on a Double whatever type CtoF
        ' returns.
        lblF.Text = CStr(Math.Round(CDbl(Meteo.CtoF(DegC)), 0))
    End Sub

    ''' <summary>
    ''' The metre label keeps the raw bar value, and only the feet label is converted.
    ''' </summary>
    Private Sub ShowVisibility(ByVal Meter As Integer, ByVal lblM As Label, ByVal lblF As Label)
        ' 10000 m shows as 32808 feet.
        lblM.Text = CStr(Meter)
        ' The product is rounded to a whole foot, with halves going to the even neighbour, and is
        ' written without a unit.
        lblF.Text = CStr(Math.Round(Meter * P.FEET_PER_METER, 0))
    End Sub

    ''' <summary>
    ''' Only the number is written and no unit is appended; for example, a bar value of 120 shows
    ''' 1200.
    ''' </summary>
    Private Sub ShowCloudBase(ByVal Value As Integer, ByVal lblVal As Label)
        ' The bar runs in steps of 10 ft: 500 is 5000 ft, its middle tick.
        lblVal.Text = CStr(Value * 10)
    End Sub

    ''' <summary>
    ''' Deg is passed ByVal, so mapping 0 to 360 changes only the text and never the dial's own
    ''' Value. Any other value, such as 90, shows as "90 deg".
    ''' </summary>
    Private Sub ShowWindDir(ByVal Deg As Integer, ByVal lblDir As Label)
        ' North shows as 360, as the designer's "360 deg".
        If Deg = 0 Then Deg = 360
        lblDir.Text = CStr(Deg) & " deg"
    End Sub

    ''' <summary>
    ''' The speed is shown as a whole number with " kts" appended, so 15 gives "15 kts". No
    ''' conversion is made.
    ''' </summary>
    Private Sub ShowWindVel(ByVal Kts As Integer, ByVal lblVel As Label)
        lblVel.Text = CStr(Kts) & " kts"
    End Sub

    '--- PRESSURE --------------------------------------------------------------------------------------------------------------
    Private Sub trbPressureBadDawn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureBadDawn.ValueChanged
        ' There are twelve pressure bars, one for each condition and time of day. Each passes its
        ' own value with the mb label first and the inHg label second, and swapping the two would
        ' put the inHg text in the mb label.
        ShowPressure(trbPressureBadDawn.Value, lblMbBadDawnVal, lblInHgBadDawnVal)
    End Sub

    Private Sub trbPressureBadDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureBadDay.ValueChanged
        ShowPressure(trbPressureBadDay.Value, lblMbBadDayVal, lblInHgBadDayVal)
    End Sub

    Private Sub trbPressureBadNight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureBadNight.ValueChanged
        ShowPressure(trbPressureBadNight.Value, lblMbBadNightVal, lblInHgBadNightVal)
    End Sub

    Private Sub trbPressureFairDawn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureFairDawn.ValueChanged
        ShowPressure(trbPressureFairDawn.Value, lblMbFairDawnVal, lblInHgFairDawnVal)
    End Sub

    Private Sub trbPressureFairDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureFairDay.ValueChanged
        ShowPressure(trbPressureFairDay.Value, lblMbFairDayVal, lblInHgFairDayVal)
    End Sub

    Private Sub trbPressureFairNight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureFairNight.ValueChanged
        ShowPressure(trbPressureFairNight.Value, lblMbFairNightVal, lblInHgFairNightVal)
    End Sub

    Private Sub trbPressureGoodDawn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureGoodDawn.ValueChanged
        ShowPressure(trbPressureGoodDawn.Value, lblMbGoodDawnVal, lblInHgGoodDawnVal)
    End Sub

    Private Sub trbPressureGoodDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureGoodDay.ValueChanged
        ShowPressure(trbPressureGoodDay.Value, lblMbGoodDayVal, lblInHgGoodDayVal)
    End Sub

    Private Sub trbPressureGoodNight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressureGoodNight.ValueChanged
        ShowPressure(trbPressureGoodNight.Value, lblMbGoodNightVal, lblInHgGoodNightVal)
    End Sub

    Private Sub trbPressurePoorDawn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressurePoorDawn.ValueChanged
        ShowPressure(trbPressurePoorDawn.Value, lblMbPoorDawnVal, lblInHgPoorDawnVal)
    End Sub

    Private Sub trbPressurePoorDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressurePoorDay.ValueChanged
        ShowPressure(trbPressurePoorDay.Value, lblMbPoorDayVal, lblInHgPoorDayVal)
    End Sub

    Private Sub trbPressurePoorNight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbPressurePoorNight.ValueChanged
        ShowPressure(trbPressurePoorNight.Value, lblMbPoorNightVal, lblInHgPoorNightVal)
    End Sub

    ''' <summary>
    ''' The Good Dawn dial writes to the labels whose names contain an underscore. These are
    ''' different labels from the lblMbGoodDawnVal pair that trbPressureGoodDawn fills, so the dial
    ''' and the bar show their values separately.
    ''' </summary>
    Private Sub dlcPressGoodDawn_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlcPressGoodDawn.Changed
        ShowPressure(dlcPressGoodDawn.Value, lblMbGoodDawn_Val, lblInHgGoodDawn_Val)
    End Sub

    '--- TEMPERATURE -----------------------------------------------------------------------------------------------------------
    Private Sub trbTempBad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbTempBad.ValueChanged
        ' Temperature has one bar each for Bad, Fair and Poor, while Good has separate Dawn, Day
        ' and Night bars. Every temperature handler passes the Celsius label before the Fahrenheit
        ' one.
        ShowTemp(trbTempBad.Value, lblTempCBadVal, lblTempFBadVal)
    End Sub

    Private Sub trbTempFair_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbTempFair.ValueChanged
        ShowTemp(trbTempFair.Value, lblTempCFairVal, lblTempFFairVal)
    End Sub

    Private Sub trbTempPoor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbTempPoor.ValueChanged
        ShowTemp(trbTempPoor.Value, lblTempCPoorVal, lblTempFPoorVal)
    End Sub

    Private Sub trbTempGoodDawn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbTempGoodDawn.ValueChanged
        ShowTemp(trbTempGoodDawn.Value, lblTempCGoodDawnVal, lblTempFGoodDawnVal)
    End Sub

    Private Sub trbTempGoodDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbTempGoodDay.ValueChanged
        ShowTemp(trbTempGoodDay.Value, lblTempCGoodDayVal, lblTempFGoodDayVal)
    End Sub

    Private Sub trbTempGoodNight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbTempGoodNight.ValueChanged
        ShowTemp(trbTempGoodNight.Value, lblTempCGoodNightVal, lblTempFGoodNightVal)
    End Sub

    '--- VISIBILITY ------------------------------------------------------------------------------------------------------------
    Private Sub trbVisibilityBad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbVisibilityBad.ValueChanged
        ' Each visibility bar passes the metre label before the feet label, which matches
        ' ShowVisibility's parameter order.
        ShowVisibility(trbVisibilityBad.Value, lblVisMBad, lblVisFBad)
    End Sub

    Private Sub trbVisibilityFair_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbVisibilityFair.ValueChanged
        ShowVisibility(trbVisibilityFair.Value, lblVisMFair, lblVisFFair)
    End Sub

    Private Sub trbVisibilityGood_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbVisibilityGood.ValueChanged
        ShowVisibility(trbVisibilityGood.Value, lblVisMGood, lblVisFGood)
    End Sub

    Private Sub trbVisibilityPoor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbVisibilityPoor.ValueChanged
        ShowVisibility(trbVisibilityPoor.Value, lblVisMPoor, lblVisFPoor)
    End Sub

    '--- CLOUD BASE ------------------------------------------------------------------------------------------------------------
    Private Sub trbCloudBaseBad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbCloudBaseBad.ValueChanged
        ' The cloud-base handlers pass the raw bar value, and the tenfold scaling happens only in
        ' ShowCloudBase, so the bar's Value itself stays in steps of 10 ft.
        ShowCloudBase(trbCloudBaseBad.Value, lblCloudBadVal)
    End Sub

    Private Sub trbCloudBaseFair_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbCloudBaseFair.ValueChanged
        ShowCloudBase(trbCloudBaseFair.Value, lblCloudFairVal)
    End Sub

    Private Sub trbCloudBaseGood_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbCloudBaseGood.ValueChanged
        ShowCloudBase(trbCloudBaseGood.Value, lblCloudGoodVal)
    End Sub

    Private Sub trbCloudBasePoor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbCloudBasePoor.ValueChanged
        ShowCloudBase(trbCloudBasePoor.Value, lblCloudPoorVal)
    End Sub

    '--- WIND ------------------------------------------------------------------------------------------------------------------
    Private Sub dlcWindDirBad_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlcWindDirBad.Changed
        ' Direction comes from a dial's Changed event and speed from a trackbar's ValueChanged
        ' event, so each condition's two wind labels update independently of each other.
        ShowWindDir(dlcWindDirBad.Value, lblWindDirBad)
    End Sub

    Private Sub trbWindVelBad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbWindVelBad.ValueChanged
        ShowWindVel(trbWindVelBad.Value, lblWindVelBad)
    End Sub

    Private Sub dlcWindDirFair_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlcWindDirFair.Changed
        ShowWindDir(dlcWindDirFair.Value, lblWindDirFair)
    End Sub

    Private Sub trbWindVelFair_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbWindVelFair.ValueChanged
        ShowWindVel(trbWindVelFair.Value, lblWindVelFair)
    End Sub

    Private Sub dlcWindDirGood_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlcWindDirGood.Changed
        ShowWindDir(dlcWindDirGood.Value, lblWindDirGood)
    End Sub

    Private Sub trbWindVelGood_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbWindVelGood.ValueChanged
        ShowWindVel(trbWindVelGood.Value, lblWindVelGood)
    End Sub

    Private Sub dlcWindDirPoor_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlcWindDirPoor.Changed
        ' This is the last of four direction dials, one each for Bad, Fair, Good and Poor. Each
        ' writes only its own direction label.
        ShowWindDir(dlcWindDirPoor.Value, lblWindDirPoor)
    End Sub

    Private Sub trbWindVelPoor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbWindVelPoor.ValueChanged
        ShowWindVel(trbWindVelPoor.Value, lblWindVelPoor)
    End Sub

End Class
