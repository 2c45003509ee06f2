' Handles the atmosphere, speed, turn and airport parts of the performance control. User edits to
' QNH, the altitude radios, taxi fuel and the turn combos start recalculation chains, and airport
' or runway loading ends by rerunning ProgramFlow. ProgramFlow, ProgramflowTurn and FillRWY return
' at once while blnLoaded is False, so events raised while the control is being filled do nothing.
' The speed routines (internMach, Mach, TAS, IngressTAS, TasToMach) write shared class fields such
' as intPA, dblP, dblDP, dblCS and dblMach, so each call overwrites what the previous one left
' there. Airport data flows from Database into FillRWY, and CheckAptInThr can start that chain for
' another airport.
Imports System.IO

Partial Public Class cntPerformance
    Inherits System.Windows.Forms.UserControl

#Region " Variables "
    '-- Private Constants --'

    '-- Private Variables --'
#End Region

#Region " Form Event "
    ''' <summary>
    ''' Only Enter (key code 13) triggers work, so typing a partial QNH value recalculates nothing;
    ''' QnhInch runs before ProgramFlow so the recalculation comes after it.
    ''' </summary>
    Private Sub txtQNH_In_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQNH_In.KeyDown
        If e.KeyCode = 13 Then
            QnhInch()
            ProgramFlow()
        End If
    End Sub
    ''' <summary>
    ''' When one radio in a group is selected, the one being cleared also raises CheckedChanged, so
    ''' a single click can run ProgramFlow twice.
    ''' </summary>
    Private Sub radCruiseAlt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radCruiseAlt.CheckedChanged
        ProgramFlow()
    End Sub
    Private Sub radOptCruiseAlt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radOptCruiseAlt.CheckedChanged
        ProgramFlow()
    End Sub
    Private Sub radCruiseCeiling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radCruiseCeiling.CheckedChanged
        ProgramFlow()
    End Sub
    Private Sub radServiceCeiling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radServiceCeiling.CheckedChanged
        ProgramFlow()
    End Sub
    ''' <summary>
    ''' SetFuel runs before ProgramFlow so the recalculation happens after the fuel update.
    ''' </summary>
    Private Sub numTaxiFuel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTaxiFuel.ValueChanged
        SetFuel()
        ProgramFlow()
    End Sub
#End Region

#Region " Filling Comboboxes "
    ''' <summary>
    ''' Rebuilds the aircraft type list from scratch, so it can be called again without duplicating
    ''' entries; the list depends on fclsMain.blnVersion, then on a build number of 14127 or more,
    ''' then on the selected theater.
    ''' </summary>
    Public Sub FillCombobox()
        Me.cboType.Items.Clear()
        If fclsMain.blnVersion = True Then
            If fclsMain.Build >= 14127 Then
                cboType.Items.Add("F-16A-15")
                cboType.Items.Add("F-16A-15-IAF")
                cboType.Items.Add("F-16AM-BE")
                cboType.Items.Add("F-16AM-DK")
                cboType.Items.Add("F-16AM-JO")
                cboType.Items.Add("F-16AM-NL")
                cboType.Items.Add("F-16AM-NO")
                cboType.Items.Add("F-16B-15")
                cboType.Items.Add("F-16B-15-IAF")
                cboType.Items.Add("F-16C-25")
                cboType.Items.Add("F-16C-30")
                cboType.Items.Add("F-16C-30-AGRS")
                cboType.Items.Add("F-16C-30-IAF")
                cboType.Items.Add("F-16C-32")
                cboType.Items.Add("F-16C-32-AGRS")
                cboType.Items.Add("F-16C-32-EAF")
                cboType.Items.Add("F-16C-40-EAF")
                cboType.Items.Add("F-16C-40-IAF")
                cboType.Items.Add("F-16C-42-EAF")
                cboType.Items.Add("F-16C-52+")
                cboType.Items.Add("F-16C-52+CFT")
                cboType.Items.Add("F-16C-52+-EAF")
                cboType.Items.Add("F-16CM-40")
                cboType.Items.Add("F-16CM-42")
                cboType.Items.Add("F-16CM-50")
                cboType.Items.Add("F-16CM-52")
                cboType.Items.Add("F-16CM-TB")
                cboType.Items.Add("F-16D-30-IAF")
                cboType.Items.Add("F-16D-40-IAF")
                cboType.Items.Add("F-16DM-40")
                cboType.Items.Add("F-16DM-52")
                cboType.Items.Add("F-16I-52+")
                cboType.Items.Add("F-16I-52+-CFT")
                cboType.Items.Add("KF-16C-32")
                cboType.Items.Add("KF-16C-52")
            ElseIf fclsMain.tscTheater.SelectedItem = "Israel" Or fclsMain.tscTheater.SelectedItem = "Battle For Sinai" Then
                cboType.Items.Add("F-16I")
                cboType.Items.Add("F-16I-CFT")
                cboType.Items.Add("F-16A-15")
                cboType.Items.Add("F-16B-15")
                cboType.Items.Add("F-16C-25")
                cboType.Items.Add("F-16C-30")
                cboType.Items.Add("F-16C-30I")
                cboType.Items.Add("F-16C-32")
                cboType.Items.Add("F-16C-32E")
                cboType.Items.Add("F-16C-40")
                cboType.Items.Add("F-16C-40I")
                cboType.Items.Add("F-16D-40")
                cboType.Items.Add("F-16D-40I")
                cboType.Items.Add("F-16C-42")
                cboType.Items.Add("F-16C-42E")
                cboType.Items.Add("F-16C-50")
                cboType.Items.Add("F-16C-52")
                cboType.Items.Add("F-16C-52+")
                cboType.Items.Add("F-16C-52+CFT")
                cboType.Items.Add("F-16D-52")
                cboType.Items.Add("F-16AM-BE")
                cboType.Items.Add("F-16AM-DK")
                cboType.Items.Add("F-16AM-J")
                cboType.Items.Add("F-16AM-NL")
                cboType.Items.Add("F-16AM-NO")
                cboType.Items.Add("F-16C-AGRS")
                cboType.Items.Add("F-16C-TB")
            Else
                cboType.Items.Add("F-16A-15")
                cboType.Items.Add("F-16B-15")
                cboType.Items.Add("F-16C-25")
                cboType.Items.Add("F-16C-30")
                cboType.Items.Add("F-16C-32")
                cboType.Items.Add("F-16C-40")
                cboType.Items.Add("F-16D-40")
                cboType.Items.Add("F-16C-42")
                cboType.Items.Add("F-16C-50")
                cboType.Items.Add("F-16C-52")
                cboType.Items.Add("F-16C-52+")
                cboType.Items.Add("F-16C-52+CFT")
                cboType.Items.Add("F-16D-52")
                cboType.Items.Add("F-16AM-BE")
                cboType.Items.Add("F-16AM-DK")
                cboType.Items.Add("F-16AM-NL")
                cboType.Items.Add("F-16AM-NO")
                cboType.Items.Add("F-16C-AGRS")
                cboType.Items.Add("F-16C-TB")
            End If
        Else
            Me.cboType.Items.Add("F-16A-MLU")
            Me.cboType.Items.Add("F-16C-30")
            Me.cboType.Items.Add("F-16C-32")
            Me.cboType.Items.Add("F-16C-40")
            Me.cboType.Items.Add("F-16C-40 CCIP")
            Me.cboType.Items.Add("F-16D-40")
            Me.cboType.Items.Add("F-16C-42")
            Me.cboType.Items.Add("F-16C-42 CCIP")
            Me.cboType.Items.Add("F-16C-50")
            Me.cboType.Items.Add("F-16C-50 CCIP")
            Me.cboType.Items.Add("F-16C-52")
            Me.cboType.Items.Add("F-16C-52 CCIP")
            Me.cboType.Items.Add("F-16D-52")
        End If

        Me.cboType.SelectedItem = "F-16C-52"

    End Sub

    ''' <summary>
    ''' The order matters: Temperature sets intTempISA, DensityAlt reads the temperature combo into
    ''' intActualTemp, internMach uses intActualTemp to produce intTAS, and TurnRad uses intTAS.
    ''' </summary>
    Public Sub ProgramflowTurn()
        If Me.blnLoaded = False Then Return
        Temperature()
        DensityAlt()
        internMach()
        TurnRad()
    End Sub
    ''' <summary>
    ''' Both combos are read in each handler so intCAS and intAltitude are current whichever one the
    ''' user changed.
    ''' </summary>
    Private Sub cboCAS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCAS.SelectedIndexChanged
        intCAS = CInt(Me.cboCAS.SelectedItem)
        intAltitude = CInt(Me.cboAltitude.SelectedItem)
        ProgramflowTurn()
    End Sub
    Private Sub cboAltitude_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAltitude.SelectedIndexChanged
        intAltitude = CInt(Me.cboAltitude.SelectedItem)
        intCAS = CInt(Me.cboCAS.SelectedItem)
        ProgramflowTurn()
    End Sub
    Private Sub cboGs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGs.SelectedIndexChanged
        intPullingGs = CInt(Me.cboGs.SelectedItem)
        ProgramflowTurn()
    End Sub
    ''' <summary>
    ''' Skips Temperature so the user's chosen temperature is not replaced by the ISA value; the
    ''' value is stored even before loading finishes.
    ''' </summary>
    Private Sub cboActualTemp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboActualTemp.SelectedIndexChanged
        intTemperature = CInt(Me.cboActualTemp.SelectedItem)
        If Me.blnLoaded = False Then Return
        DensityAlt()
        internMach()
        TurnRad()
    End Sub

    ''' <summary>
    ''' Standard ISA lapse of 2 degrees C per 1000 ft from 15 C at sea level; at 10000 ft,
    ''' intAltDiffTemp is 10 and intTempISA is 15 - 20 = -5. The result also becomes the temperature
    ''' combo's text as the default actual temperature.
    ''' </summary>
    Private Sub Temperature()
        intAltDiffTemp = intAltitude / 1000
        intTempISA = 15 - (intAltDiffTemp * 2)
        Me.lblTempStandard.Text = CStr(intTempISA)
        Me.cboActualTemp.Text = CStr(intTempISA)
    End Sub

    ''' <summary>
    ''' Same 2 degrees per 1000 ft lapse as Temperature but without touching shared fields; 25000 ft
    ''' gives 15 - 50 = -35.
    ''' </summary>
    Private Function GetIsa(ByVal Alt As Integer) As Single
        Dim A As Single = Alt / 1000
        Dim TempIsa As Single = 15 - (A * 2)
        Return TempIsa
    End Function

    ''' <summary>
    ''' Adds 120 ft of density altitude per degree above ISA; at 5000 ft with ISA 5 and actual 15,
    ''' the deviation is 10 and density altitude is 5000 + 1200 = 6200. A colder-than-ISA
    ''' temperature gives a negative deviation and lowers it.
    ''' </summary>
    Private Sub DensityAlt()
        intActualTemp = CInt(Me.cboActualTemp.SelectedItem)
        intISAdev = intActualTemp - intTempISA
        Me.lblISAdevVal.Text = CStr(intISAdev)
        Dim intIsaDevDensityAlt As Integer = intISAdev * 120
        intDensityAlt = intAltitude + intIsaDevDensityAlt
        Me.lblDensityAlt.Text = CStr(intDensityAlt)
    End Sub

    ''' <summary>
    ''' Converts CAS to Mach and TAS with the compressible-flow relations, using the actual
    ''' temperature from the combo for the local speed of sound; dblCS_0 is the sea-level value at
    ''' 288.15 K.
    ''' </summary>
    Private Sub internMach()
        Dim CAS As Integer = intCAS
        intPA = intAltitude
        dblP_0 = 29.92126
        dblCS_0 = dblSoundSpeedConst * Math.Sqrt(288.15)
        dblCS = dblSoundSpeedConst * Math.Sqrt(intActualTemp + 273.15)
        ' Static pressure in inches of mercury at pressure altitude; at 10000 ft the base is 1 -
        ' 0.0688 = 0.9312, which raised to 5.2559 gives about 0.688, so dblP is about 20.58.
        dblP = dblP_0 * (1 - (6.8755856 * (10 ^ -6)) * intPA) ^ 5.2558797 ' P = P_0 * (1 - (L * (Pa / T_0)))^(gc / (R * L))
        ' Impact pressure produced by the given CAS at sea-level conditions; dividing it by the
        ' local static pressure in the next step gives Mach.
        dblDP = dblP_0 * ((1 + (0.2 * (CAS / dblCS_0) ^ 2)) ^ 3.5 - 1)
        dblMach = ((5 * (((dblDP / dblP) + 1) ^ (2 / 7) - 1)) ^ 0.5)
        ' TAS is Mach times the local speed of sound, so a warmer actual temperature raises TAS
        ' for the same Mach.
        intTAS = CInt(dblMach * dblCS)
        Me.lblTAS.Text = CStr(Decimal.Round(intTAS, 0))
        Me.lblMach.Text = CStr(Math.Round(dblMach, 2))
    End Sub

    ''' <summary>
    ''' Same chain as internMach but with ISA temperature from GetIsa instead of the actual
    ''' temperature, and it overwrites the shared pressure and sound-speed fields as a side effect.
    ''' </summary>
    Public Function Mach(ByVal IAS As Integer, ByVal Alt As Integer) As Single
        intPA = Alt
        Dim TempIsa As Single = GetIsa(Alt)
        dblP_0 = 29.92126
        dblCS_0 = dblSoundSpeedConst * Math.Sqrt(288.15)
        dblCS = dblSoundSpeedConst * Math.Sqrt(TempIsa + 273.15)
        dblP = dblP_0 * (1 - (6.8755856 * (10 ^ -6)) * intPA) ^ 5.2558797 ' P = P_0 * (1 - (L * (Pa / T_0)))^(gc / (R * L))
        dblDP = dblP_0 * ((1 + (0.2 * (IAS / dblCS_0) ^ 2)) ^ 3.5 - 1)
        Mach = (5 * (((dblDP / dblP) + 1) ^ (2 / 7) - 1)) ^ 0.5

    End Function

    ''' <summary>
    ''' Uses ISA temperature and stores it in intTemperature, the same field the actual-temperature
    ''' combo handler writes, so calling this replaces that value.
    ''' </summary>
    Public Function TAS(ByVal intReleaseCAS As Integer, ByVal intReleaseHeight As Integer) As Double
        Dim CAS As Integer = intReleaseCAS
        intPA = intReleaseHeight
        intAltDiffTemp = intPA / 1000
        intTemperature = 15 - (intAltDiffTemp * 2)
        dblP_0 = 29.92126
        dblCS_0 = dblSoundSpeedConst * Math.Sqrt(288.15)
        dblCS = dblSoundSpeedConst * Math.Sqrt(intTemperature + 273.15)
        dblP = dblP_0 * (1 - ((6.8755856 * (10 ^ -6)) * intPA)) ^ 5.2558797 ' P = P_0 * (1 - (L * (Pa / T_0)))^(gc / (R * L))
        dblDP = dblP_0 * ((1 + (0.2 * (CAS / dblCS_0) ^ 2)) ^ 3.5 - 1)
        dblMach = (5 * (((dblDP / dblP) + 1) ^ (2 / 7) - 1)) ^ 0.5
        TAS = dblMach * dblCS
    End Function

    ''' <summary>
    ''' Rule of thumb of 1.5 percent per 1000 ft. Math.Round with zero digits rounds halves to even,
    ''' so 5000 ft (7.5) gives 8 percent and 3000 ft (4.5) gives 4 percent; at 20000 ft a CAS of 300
    ''' gains 90 for 390.
    ''' </summary>
    Public Function TAScorr(ByVal intIngressCAS As Integer, ByVal intIngressHeight As Integer) As Double
        Dim intTASadderPercent As Integer
        Dim IntTasAdder As Integer
        intAltDiffTemp = intIngressHeight / 1000
        intTASadderPercent = Math.Round(intAltDiffTemp * 1.5, 0)
        ' The percentage is taken of intIngressCAS and added to it; 15 percent of 400 adds 60.
        IntTasAdder = Math.Round((intTASadderPercent / 100) * intIngressCAS, 0)
        TAScorr = intIngressCAS + IntTasAdder
    End Function

    ''' <summary>
    ''' Performs the same ISA-based CAS to TAS computation as TAS, with the same writes to shared
    ''' fields including intTemperature.
    ''' </summary>
    Public Function IngressTAS(ByVal intIngressCAS As Integer, ByVal intIngressAlt As Integer) As Double
        Dim CAS As Integer = intIngressCAS
        intPA = intIngressAlt
        intAltDiffTemp = intPA / 1000
        intTemperature = 15 - (intAltDiffTemp * 2)
        dblP_0 = 29.92126
        dblCS_0 = dblSoundSpeedConst * Math.Sqrt(288.15)
        dblCS = dblSoundSpeedConst * Math.Sqrt(intTemperature + 273.15)
        dblP = dblP_0 * (1 - (6.8755856 * (10 ^ -6)) * intPA) ^ 5.2558797 ' P = P_0 * (1 - (L * (Pa / T_0)))^(gc / (R * L))
        dblDP = dblP_0 * ((1 + (0.2 * (CAS / dblCS_0) ^ 2)) ^ 3.5 - 1)
        dblMach = (5 * (((dblDP / dblP) + 1) ^ (2 / 7) - 1)) ^ 0.5
        IngressTAS = dblMach * dblCS
    End Function

    ''' <summary>
    ''' Reverses the conversion: TAS to Mach with an ISA speed of sound, then Mach to impact
    ''' pressure scaled by the pressure ratio, then back to an airspeed. Uses only local variables,
    ''' so no shared fields change.
    ''' </summary>
    Public Function TasToIas(ByVal TAS As Integer, ByVal Alt As Integer) As Integer
        Dim ias As Single
        Dim sngMach As Single
        Dim sngSpeedOfSound As Single
        Dim dblP_0calcIas As Single
        Dim dblPalcIas As Single

        dblP_0calcIas = 29.92126
        ' IsaTemp returns Fahrenheit with a 1.98 degree lapse, so this converts it back to
        ' Celsius; the result differs slightly from GetIsa's 2 degree lapse.
        Dim TempIsa As Single = (IsaTemp(Alt) - 32) / 1.8

        sngSpeedOfSound = 38.967854 * Math.Sqrt(TempIsa + 273.15)
        sngMach = TAS / sngSpeedOfSound

        dblPalcIas = (1 - 0.0000068755856 * Alt) ^ 5.2558797
        ias = sngSpeedOfSound * (5 * ((1 + dblPalcIas * ((1 + sngMach ^ 2 / 5) ^ 3.5 - 1)) ^ (2 / 7) - 1)) ^ 0.5
        ' A fixed 20 is added before CInt, which rounds to the nearest integer with halves going
        ' to even.
        ias = ias + 20
        Return CInt(ias)
    End Function

    ''' <summary>
    ''' Uses GetIsa's temperature and writes the shared dblCS field while dividing TAS by it.
    ''' </summary>
    Public Function TasToMach(ByVal TAS As Integer, ByVal Alt As Integer) As Single
        Dim tempDegisa As Single = GetIsa(Alt)
        dblCS = 38.967854 * Math.Sqrt(tempDegisa + 273.15)
        TasToMach = TAS / dblCS
    End Function

    ''' <summary>
    ''' Returns Fahrenheit; at 10000 ft the Celsius value is 15 - 19.8 = -4.8, which becomes 23.36
    ''' F.
    ''' </summary>
    Public Function IsaTemp(ByVal Alt As Integer) As Single
        Dim sngTempC As Single = (15 - (Alt / 1000 * 1.98))
        IsaTemp = (sngTempC * 1.8) + 32
    End Function

    ''' <summary>
    ''' Radius in feet from V squared over (g times load factor), with knots converted to ft/s by
    ''' 1.69 and g as 32.2 ft/s squared; 400 kt at 4 g gives 676 squared over 128.8, about 3548 ft.
    ''' A negative intPullingGs leaves the label unchanged.
    ''' </summary>
    Private Sub TurnRad()
        If intPullingGs > 0 Then
            intTurnRad = ((intTAS * 1.69) ^ 2) / (intPullingGs * 32.2)
            lblTurnRadius.Text = CStr(intTurnRad)
        ElseIf intPullingGs = 0 Then
            Me.lblTurnRadius.Text = "Error"
        End If

    End Sub
    ''' <summary>
    ''' Same formula as TurnRad; for Gs of zero or below the function returns 0.
    ''' </summary>
    Public Function TurnRadius(ByVal Gs As Integer, ByVal Tas As Integer) As Double
        If Gs > 0 Then
            TurnRadius = (((Tas * 1.69) ^ 2) / (Gs * 32.2))
        ElseIf Gs = 0 Then
            TurnRadius = 0
        End If
    End Function
#End Region
#Region " FlowControl "
    ''' <summary>
    ''' ISA deviation is taken from the airport elevation intElv and dblTempC, then the routines run
    ''' in this fixed order before DoCalculations.
    ''' </summary>
    Public Sub ProgramFlow()
        If Me.blnLoaded = False Then Return
        ISA_Dev = Meteo.IsaDev(intElv, dblTempC)
        Me.lblISA_Dev.Text = "ISA dev: " & Meteo.IsaDev(intElv, dblTempC)
        Weights()
        Temp()
        WindDir()
        WindSpd()
        DoCalculations()
        ' Forces a full garbage collection on every recalculation pass.
        GC.Collect()
    End Sub
#End Region
#Region " Airport "
    ''' <summary>
    ''' Follows the selected airport through its country and theater to a base id; if that matches
    ''' fclsMain.intTheaterBase the airport is kept, otherwise the whole airport table is scanned
    ''' for one that matches.
    ''' </summary>
    Public Sub CheckAptInThr()
        Dim row As Integer
        row = fclsMain.GetAirportRow(fclsMain.intSelApt)
        Dim intCountry As Integer = fclsMain.AirportTable(row).countryId  'Country Id 
        row = fclsMain.GetCountryRow(intCountry)
        Dim intTheater As Integer = fclsMain.CountryTable(row).theaterId 'Theater Id 
        row = fclsMain.GetTheaterRow(intTheater)
        Dim intBaseTheater As Integer = fclsMain.TheaterTable(row).base
        If intBaseTheater = fclsMain.intTheaterBase Then Return 'Good Airport ID 
        Dim i As Integer
        For i = 0 To fclsMain.AirportTable.Length - 1
            intCountry = fclsMain.AirportTable(i).countryId  'Country Id 
            row = fclsMain.GetCountryRow(intCountry)
            intTheater = fclsMain.CountryTable(row).theaterId 'Theater Id 
            row = fclsMain.GetTheaterRow(intTheater)
            intBaseTheater = fclsMain.TheaterTable(row).base
            ' The loop has no exit, so every matching airport is loaded in turn and the last match
            ' in table order stays as the selection, with the DTC control reloaded for each. If
            ' none match, nothing changes.
            If intBaseTheater = fclsMain.intTheaterBase Then 'We find a Airport where the Base ID is equal to the Theater Base ID
                fclsMain.intAirportID = fclsMain.AirportTable(i).id 'Airport ID 
                fclsMain.strAptName = L.FixName(fclsMain.AirportTable(i).name) 'Airport Name 
                Database(fclsMain.AirportTable(i).id, 0)  ''We start Database content 
                fclsMain.cntDTC.Database(fclsMain.AirportTable(i).id) 'DTC 
                fclsMain.cntDTC.Departure(fclsMain.AirportTable(i).id, "0")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Does nothing unless fclsMain.blnAirports is True. The airport row must hold at least four
    ''' runway entries, since indexes 0 to 3 are read without checks; FillRWY then rebuilds the
    ''' runway lists with this data.
    ''' </summary>
    Public Sub Database(ByVal AptId As Integer, ByVal Rwy As String)
        If fclsMain.blnAirports = True Then 'blnAirports = True
            Dim row As Integer
            Dim aptname As String
            row = fclsMain.GetAirportRow(AptId) 'We find the row of the Airport ID
            aptname = L.FixName(fclsMain.AirportTable(row).name) 'We find the Airport Name 
            aptname = fclsMain.CorrectAptName(aptname)
            Me.lblAPT_VAL.Text = aptname
            Me.lblIcao.Text = L.FixName(fclsMain.AirportTable(row).Icao)
            Me.lblIata.Text = L.FixName(fclsMain.AirportTable(row).Iata)
            ' A non-numeric elevation falls back to 0 ft so later ISA deviation math still gets a
            ' number.
            If IsNumeric(fclsMain.AirportTable(row).z) Then 'Elevation 
                intElv = fclsMain.AirportTable(row).z
            Else
                intElv = 0
            End If
            Me.lblELV_Val.Text = CStr(intElv)
            strRWY1 = fclsMain.AirportTable(row).runway(0).nr 'Runway 1 
            strTODA1 = CInt(fclsMain.AirportTable(row).runway(0).toda)
            strLDA1 = CInt(fclsMain.AirportTable(row).runway(0).lda)
            strWID1 = CInt(fclsMain.AirportTable(row).runway(0).width)
            strRWY2 = fclsMain.AirportTable(row).runway(1).nr 'Runway 2 
            strTODA2 = CInt(fclsMain.AirportTable(row).runway(1).toda)
            strLDA2 = CInt(fclsMain.AirportTable(row).runway(1).lda)
            strWID2 = CInt(fclsMain.AirportTable(row).runway(1).width)
            strRWY3 = fclsMain.AirportTable(row).runway(2).nr 'Runway 3 
            strTODA3 = CInt(fclsMain.AirportTable(row).runway(2).toda)
            strLDA3 = CInt(fclsMain.AirportTable(row).runway(2).lda)
            strWID3 = CInt(fclsMain.AirportTable(row).runway(2).width)
            strRWY4 = fclsMain.AirportTable(row).runway(3).nr 'Runway 4 
            strTODA4 = CInt(fclsMain.AirportTable(row).runway(3).toda)
            strLDA4 = CInt(fclsMain.AirportTable(row).runway(3).lda)
            strWID4 = CInt(fclsMain.AirportTable(row).runway(3).width)
            FillRWY(Rwy)
        End If
    End Sub
    ''' <summary>
    ''' Keeps this control's runway combo and the data card's departure runway combo filled in
    ''' parallel so their indexes line up.
    ''' </summary>
    Public Sub FillRWY(ByVal Rwy As String)
        If Me.blnLoaded = False Then Return
        Me.cboRWY.Items.Clear()

        ' Runways 1 and 2 always add an entry, a "No RWYs" placeholder when blank, while blank
        ' runways 3 and 4 are left out, so positions 0 and 1 always stand for those first two
        ' slots.
        fclsMain.cntDataCard.cboDepRWY.Items.Clear()
        'RWY 1 
        If strRWY1 <> "" Then
            Me.cboRWY.Items.Add(strRWY1) 'Runway 1 
            fclsMain.cntDataCard.cboDepRWY.Items.Add(strRWY1)
        Else
            Me.cboRWY.Items.Add("No RWYs")
            fclsMain.cntDataCard.cboDepRWY.Items.Add("No RWYs")
        End If
        'RWY 2 
        If strRWY2 <> "" Then
            Me.cboRWY.Items.Add(strRWY2) 'Runway 2
            fclsMain.cntDataCard.cboDepRWY.Items.Add(strRWY2)
        Else
            Me.cboRWY.Items.Add("No RWYs")
            fclsMain.cntDataCard.cboDepRWY.Items.Add("No RWYs")
        End If
        'RWY 3  
        If strRWY3 <> "" Then
            Me.cboRWY.Items.Add(strRWY3) 'Runway 3 
            fclsMain.cntDataCard.cboDepRWY.Items.Add(strRWY3)
        End If
        'RWY 4 
        If strRWY4 <> "" Then
            Me.cboRWY.Items.Add(strRWY4) 'Runway 4  
            fclsMain.cntDataCard.cboDepRWY.Items.Add(strRWY4)

        End If
        If Me.cboRWY.Items.Count <> 0 Then
            Me.cboRWY.SelectedIndex = 0
            fclsMain.cntDataCard.cboDepRWY.SelectedIndex = 0
            Me.lblRWY.ForeColor = Color.White
        Else
            Me.lblRWY.ForeColor = Color.Silver
        End If

        ' "0" means no preferred runway and selects the first entry; any other value is matched by
        ' name below.
        If Rwy = "0" Then
            cboRWY.SelectedIndex = 0
            fclsMain.cntDataCard.cboDepRWY.SelectedIndex = 0
        Else
            Dim i As Integer
            ' Selects each entry in turn and jumps out on the first name match; if none matches,
            ' the last entry stays selected, and the data card combo is not moved by this scan.
            For i = 0 To cboRWY.Items.Count - 1
                cboRWY.SelectedIndex = i
                If Rwy = L.FixName(cboRWY.SelectedItem) Then GoTo end_search_rwy
            Next
        End If
end_search_rwy:
        ' Looks for the layout image first under the configured chart folder, then under Charts;
        ' the chart button is enabled only if one exists, and strLayoutLoc keeps the last path
        ' tried even when neither does.
        fclsMain.strLayoutLoc = ProgramPath & fclsMain.strChartDir & fclsMain.strAPTLayout & ".gif"
        If File.Exists(fclsMain.strLayoutLoc) Then
            Me.btnChart.Enabled = True
        Else 'else check IN BMS CHARTS 
            fclsMain.strLayoutLoc = ProgramPath & "\Charts\" & fclsMain.strAPTLayout & ".gif"
            If File.Exists(fclsMain.strLayoutLoc) Then
                Me.btnChart.Enabled = True
            Else
                Me.btnChart.Enabled = False
            End If
        End If
        ' Runs the full recalculation after the runway selection is settled.
        ProgramFlow()
    End Sub
#End Region
End Class
