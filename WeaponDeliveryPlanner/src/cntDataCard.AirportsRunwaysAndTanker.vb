' Resolves the selected flight's departure, arrival and alternate airports from its steerpoints,
' and fills the data card's runway, tanker, fuel, formation and map fields. Each airport routine
' turns a steerpoint target into an objective, falling back to a carrier lookup. It then searches
' the airport table for an entry with the same campID whose country belongs to the active theater
' base, and passes the resulting airport ID, or -1, to the runway fillers and the DTC control.
' Departure also writes the shared airport and country fields on fclsMain, while arrival and
' alternate keep their IDs local. The alternate is the steerpoint right after the first landing
' steerpoint, so the landing search decides where the alternate is read.
Imports System.Math

Imports DorveTo
Imports DorveTo.F4Structs
Imports DorveTo.F4Consts
Imports DorveTo.F4Enums
Imports WeaponDeliveryPlanner.fclsMain

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region "Departure"
    ''' <summary>
    ''' Departure comes from steerpoint 0 of the selected flight. The result is stored in
    ''' fclsMain.intAirportID, intCountryID and intCountryRow before the DTC and performance
    ''' controls are loaded with it.
    ''' </summary>
    Private Sub DepAirport()
        Dim AirportFound As Boolean = False
        Dim MainApt, DepApt, AptCountry, CountryRow, TheaterNr, TheaterRow As Integer
        Dim IsCarrier As Boolean

        'Get the Departure Airport identified in the ATO/ETO file
        DepApt = fclsMain.GetObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).TargetID.num_)

        'If not found, might be nuclear package
        If DepApt = -1 Then
            ' Objective lookup by number failed, so the whole TargetID is tried as a carrier;
            ' anything that is not a known carrier objective ends the routine.
            DepApt = fclsMain.GetCarrierObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).TargetID)
            IsCarrier = fclsMain.IsCarrierObjective(DepApt)
            ' Leaving here skips the Database and Departure calls, so the shared airport fields
            ' and the DTC keep whatever they held before.
            If IsCarrier = False Then Exit Sub
        End If

        MainApt = fclsMain.ObjectiveTable(DepApt).campID

        'Check if it is an airport from the correct theater
        For counter As Integer = 0 To fclsMain.numAirports - 1
            ' A campID match in another theater does not stop the scan; the loop keeps going, so
            ' the first matching airport whose theater base equals intTheaterBase wins.
            If MainApt = fclsMain.AirportTable(counter).campID Then
                AptCountry = fclsMain.AirportTable(counter).countryID
                CountryRow = fclsMain.GetCountryRow(AptCountry)
                TheaterNr = fclsMain.CountryTable(CountryRow).theaterID
                TheaterRow = fclsMain.GetTheaterRow(TheaterNr)
                Dim TheaterBase As Integer = fclsMain.TheaterTable(TheaterRow).base
                If TheaterBase = fclsMain.intTheaterBase Then
                    fclsMain.intAirportID = fclsMain.AirportTable(counter).id
                    ' The country is read back through the row found by GetAirportRow for this id,
                    ' not through the loop index.
                    Dim AirportRow As Integer = fclsMain.GetAirportRow(fclsMain.AirportTable(counter).id)
                    fclsMain.intCountryID = fclsMain.AirportTable(AirportRow).countryID
                    fclsMain.intCountryRow = fclsMain.GetCountryRow(fclsMain.intCountryID)
                    AirportFound = True
                    Exit For
                End If
            End If
        Next

        'No Departure airport found, set aircraft to undefined
        If AirportFound = False Then
            ' Setting -1 here means the three calls below still run, but with no airport.
            fclsMain.intAirportID = -1
        End If

        ''Determine Departure Runway
        fclsMain.cntDTC.Database(fclsMain.intAirportID)
        fclsMain.cntPerformance.Database(fclsMain.intAirportID, 0)
        fclsMain.cntDTC.Departure(fclsMain.intAirportID, 0)
    End Sub
#End Region
    'Arrival
#Region "Arrival"
    ''' <summary>
    ''' The arrival is the target of the first landing steerpoint; its ID is only passed on to
    ''' FillArrRWY and the DTC and is not stored on fclsMain.
    ''' </summary>
    Private Sub ArrAirport()
        Dim AirportFound As Boolean = False
        Dim ArrStptNr, ArrAptID, AirportNr, TargetApt, AptCountry, CountryRow, TheaterNr, TheaterRow As Integer
        Dim IsCarrier As Boolean
        ' Steerpoints 1 through 23 are scanned. If none is a landing point, ArrStptNr stays 0, so
        ' steerpoint 0 (the departure) is used, and SelFlightArrStpt is left unchanged.
        For counter As Integer = 1 To 23
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(counter).Action = STPT_ACTION.STPT_ACTION_LAND Then
                ArrStptNr = counter
                fclsMain.SelFlightArrStpt = counter
                Exit For
            End If
        Next
        TargetApt = fclsMain.GetObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(ArrStptNr).TargetID.num_)
        'If not found, might be nuclear package
        If TargetApt = -1 Then
            TargetApt = fclsMain.GetCarrierObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(ArrStptNr).TargetID)
            'is CV also in list of activated ships?
            IsCarrier = fclsMain.IsCarrierObjective(TargetApt)
            ' Exiting here leaves the arrival runway list and the DTC arrival as they were.
            If IsCarrier = False Then Exit Sub
        End If

        AirportNr = fclsMain.ObjectiveTable(TargetApt).campID


        'Check if it is an airport from the correct theater
        For counter As Integer = 0 To fclsMain.numAirports - 1
            If AirportNr = fclsMain.AirportTable(counter).campID Then
                AptCountry = fclsMain.AirportTable(counter).countryID
                CountryRow = fclsMain.GetCountryRow(AptCountry)
                TheaterNr = fclsMain.CountryTable(CountryRow).theaterID
                TheaterRow = fclsMain.GetTheaterRow(TheaterNr)
                Dim TheaterBase As Integer = fclsMain.TheaterTable(TheaterRow).base
                'This is the correct theater
                If TheaterBase = fclsMain.intTheaterBase Then
                    ArrAptID = fclsMain.AirportTable(counter).id
                    AirportFound = True
                    Exit For
                End If
            End If
        Next

        'No Arrival airport found, set aircraft to undefined
        If AirportFound = False Then
            ArrAptID = -1
        End If
        ' -1 is passed on when no airport in the current theater matched.
        FillArrRWY(ArrAptID, 0)
        fclsMain.cntDTC.Arrival(ArrAptID, 0)
    End Sub
#End Region
    'Alternate
#Region "Alternate"
    ''' <summary>
    ''' The alternate is taken as the steerpoint after the first landing steerpoint. If LAND is at
    ''' steerpoint 5, steerpoint 6 is read. With no landing point, AltnStpt stays 0.
    ''' </summary>
    Private Sub AltnAirport()
        Dim AirportFound As Boolean = False
        Dim AltnStpt, AltnAptID, AirportNr, TargetApt, AptCountry, CountryRow, TheaterNr, TheaterRow As Integer
        Dim IsCarrier As Boolean
        For counter As Integer = 1 To 23
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(counter).Action = STPT_ACTION.STPT_ACTION_LAND Then
                AltnStpt = counter + 1
                fclsMain.SelFlightAltnStpt = AltnStpt
                Exit For
            End If
        Next
        AirportNr = fclsMain.GetTargetIdNum(AltnStpt)
        ' A zero target number means no alternate is planned. Only the runway list is cleared
        ' here; the DTC alternate is not updated.
        If AirportNr = 0 Then
            cboAltnRWY.Items.Clear()
            Exit Sub
        End If
        ' Any exception in the lookup below is handled as "no alternate": -1 is sent to both
        ' FillAltnRWY and the DTC.
        Try
            TargetApt = fclsMain.GetObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(AltnStpt).TargetID.num_)
            'If not found, might be nuclear package
            If TargetApt = -1 Then
                TargetApt = fclsMain.GetCarrierObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(AltnStpt).TargetID)
                'is CV also in list of activated ships?
                IsCarrier = fclsMain.IsCarrierObjective(TargetApt)
                ' A non-carrier target exits inside the Try without touching the runway list or
                ' the DTC.
                If IsCarrier = False Then Exit Sub
            End If
            AirportNr = fclsMain.ObjectiveTable(TargetApt).campID

            'Check if it is an airport from the correct theater
            For counter As Integer = 0 To fclsMain.numAirports - 1
                If AirportNr = fclsMain.AirportTable(counter).campID Then
                    AptCountry = fclsMain.AirportTable(counter).countryID
                    CountryRow = fclsMain.GetCountryRow(AptCountry)
                    TheaterNr = fclsMain.CountryTable(CountryRow).theaterID
                    TheaterRow = fclsMain.GetTheaterRow(TheaterNr)
                    Dim TheaterBase As Integer = fclsMain.TheaterTable(TheaterRow).base
                    'This is the correct theater
                    If TheaterBase = fclsMain.intTheaterBase Then
                        AltnAptID = fclsMain.AirportTable(counter).id
                        AirportFound = True
                        Exit For
                    End If
                End If
            Next

            'No Alternate airport found, set aircraft to undefined
            If AirportFound = False Then
                AltnAptID = -1
            End If


            FillAltnRWY(AltnAptID, 0)
            fclsMain.cntDTC.Alternate(AltnAptID, 0)
        Catch ex As Exception
            AltnAptID = -1
            FillAltnRWY(AltnAptID, 0)
            fclsMain.cntDTC.Alternate(AltnAptID, 0)
        End Try
    End Sub
#End Region
    'Departure/Arrival/Alternate Runway
#Region "Runway"
    ''' <summary>
    ''' These three routines keep at most one runway list visible. An empty name label means there
    ''' is no airport for that leg, and the visibility of all three lists is then left as it is.
    ''' </summary>
    Private Sub DepRWY()
        If lblDepName.Text = "" Then Exit Sub
        cboDepRWY.Visible = True
        cboArrRWY.Visible = False
        cboAltnRWY.Visible = False
    End Sub
    Private Sub ArrRWY()
        If lblArrName.Text = "" Then Exit Sub
        cboArrRWY.Visible = True
        cboDepRWY.Visible = False
        cboAltnRWY.Visible = False
    End Sub
    Private Sub AltnRWY()
        If lblAltnName.Text = "" Then Exit Sub
        cboAltnRWY.Visible = True
        cboDepRWY.Visible = False
        cboArrRWY.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' -1 means no vehicle and returns False without indexing VehicleDataEntries.
    ''' </summary>
    Public Function IsF16(ByVal vhlNr As Integer) As Boolean
        If vhlNr = -1 Then Return False
        Dim VehName As String = L.FixName(fclsMain.VehicleDataEntries(vhlNr).Name)
        ' InStr returns the 1-based position of "F-16" or 0. Any nonzero position converts to
        ' True, so the text may appear anywhere in the fixed-up name.
        If InStr(VehName, "F-16") Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Picks the index (0-3) of the runway whose coarse heading is closest to WindDir, for the
    ''' airport in fclsMain.intSelApt rather than one passed in. Differences are corrected for
    ''' wraparound through north in two wind bands.
    ''' </summary>
    Private Function PreferedRwy(ByVal WindDir As Single) As String

        Dim DiffRwy1, DiffRwy2, DiffRwy3, DiffRwy4 As Single
        Dim PrefRwy As Integer
        Dim AptRow As Integer = fclsMain.GetAirportRow(fclsMain.intSelApt)
        Dim Rwy1 As Integer = fclsMain.AirportTable(AptRow).runway(0).coarse
        Dim Rwy2 As Integer = fclsMain.AirportTable(AptRow).runway(1).coarse
        Dim Rwy3 As Integer = fclsMain.AirportTable(AptRow).runway(2).coarse
        Dim Rwy4 As Integer = fclsMain.AirportTable(AptRow).runway(3).coarse
        ' Example: with WindDir 350, a runway at 10 gives 360-350+10 = 20, and a runway at 190
        ' gives |190-350| = 160, so the first is nearer.
        If WindDir <= 360 And WindDir >= 270 Then
            'WindDir between 270 and 360
            'Use lowest angle difference
            If Rwy1 < 90 Then
                DiffRwy1 = 360 - WindDir + Rwy1
            ElseIf Rwy1 > 270 Then
                DiffRwy1 = Abs(Rwy1 - WindDir)
            Else
                DiffRwy1 = Abs(Rwy1 - WindDir)
            End If
            If Rwy2 < 90 Then
                DiffRwy2 = 360 - WindDir + Rwy2
            ElseIf Rwy2 > 270 Then
                DiffRwy2 = Abs(Rwy2 - WindDir)
            Else
                DiffRwy2 = Abs(Rwy2 - WindDir)
            End If

            ' Runways 3 and 4 with a heading of 0 are treated as absent and given 180, the largest
            ' possible gap. Runways 1 and 2 are always compared as they are.
            If Rwy3 = 0 Then
                DiffRwy3 = 180
            ElseIf Rwy3 > 0 And Rwy3 < 90 Then
                DiffRwy3 = 360 - WindDir + Rwy3
            ElseIf Rwy3 > 270 Then
                DiffRwy3 = Abs(Rwy3 - WindDir)
            Else
                DiffRwy3 = Abs(Rwy3 - WindDir)
            End If
            If Rwy4 = 0 Then
                DiffRwy4 = 180
            ElseIf Rwy4 > 0 And Rwy4 < 90 Then
                DiffRwy4 = 360 - WindDir + Rwy4
            ElseIf Rwy4 > 270 Then
                DiffRwy4 = Abs(Rwy4 - WindDir)
            Else
                DiffRwy4 = Abs(Rwy4 - WindDir)
            End If

        ElseIf WindDir > 0 And WindDir <= 90 Then
            ' Example: with WindDir 20, a runway at 340 gives (360-340)+20 = 40 instead of
            ' |340-20| = 320.
            If Rwy1 > 270 Then
                DiffRwy1 = (360 - Rwy1) + WindDir
            Else
                DiffRwy1 = Abs(Rwy1 - WindDir)
            End If
            If Rwy2 > 270 Then
                DiffRwy2 = (360 - Rwy2) + WindDir
            Else
                DiffRwy2 = Abs(Rwy2 - WindDir)
            End If
            If Rwy3 = 0 Then
                DiffRwy3 = 180
            ElseIf Rwy3 > 270 Then
                DiffRwy3 = (360 - Rwy3) + WindDir
            Else
                DiffRwy3 = Abs(Rwy3 - WindDir)
            End If
            If Rwy4 = 0 Then
                DiffRwy4 = 180
            ElseIf Rwy4 > 270 Then
                DiffRwy4 = (360 - Rwy4) + WindDir
            Else
                DiffRwy4 = Abs(Rwy4 - WindDir)
            End If

            If Rwy4 = 0 Then
                DiffRwy4 = 180
            ElseIf Rwy4 > 0 And Rwy4 < 90 Then
                DiffRwy4 = Abs(Rwy4 - WindDir)
            ElseIf Rwy4 > 270 Then
                DiffRwy4 = (360 - Rwy4) + WindDir
            Else
                DiffRwy4 = Abs(Rwy4 - WindDir)
            End If
        Else

            ' Winds above 90 and below 270, and a wind of exactly 0, use the plain absolute
            ' difference.
            DiffRwy1 = Abs(Rwy1 - WindDir)
            DiffRwy2 = Abs(Rwy2 - WindDir)
            If Rwy3 = 0 Then
                DiffRwy3 = 180
            Else
                DiffRwy3 = Abs(Rwy3 - WindDir)
            End If
            If Rwy4 = 0 Then
                DiffRwy4 = 180
            Else
                DiffRwy4 = Abs(Rwy4 - WindDir)
            End If
        End If

        'Check which one is smallest
        If DiffRwy1 < DiffRwy2 Then
            ' Comparisons are strict, so on a tie the higher index wins. If all four gaps are
            ' equal, 3 is returned.
            If DiffRwy1 < DiffRwy3 Then
                If DiffRwy1 < DiffRwy4 Then
                    PrefRwy = 0
                Else
                    PrefRwy = 3
                End If
            Else
                If DiffRwy3 < DiffRwy4 Then
                    PrefRwy = 2
                Else
                    PrefRwy = 3
                End If
            End If
        Else
            If DiffRwy2 < DiffRwy3 Then
                If DiffRwy2 < DiffRwy4 Then
                    PrefRwy = 1
                Else
                    PrefRwy = 3
                End If
            Else
                If DiffRwy3 < DiffRwy4 Then
                    PrefRwy = 2
                Else
                    PrefRwy = 3
                End If
            End If
        End If

        ' The Integer index is converted to a String on return, so index 2 comes back as "2".
        Return PrefRwy

    End Function

#Region "Tanker information"
    ''' <summary>
    ''' FirstTanker and SecondTanker are row indices into tblTankerTrack; -1 blanks that tanker's
    ''' four text boxes. Both blocks follow the same rules.
    ''' </summary>
    Private Sub TankerText()
        Dim TCN As String
        Dim TCNnum As Integer

        If FirstTanker = -1 Then
            txtTanker1.Text = ""
            txtTanker1_Notes.Text = ""
            txtTanker1_TCN.Text = ""
            txtTanker1_Loc.Text = ""
        Else
            TCN = fclsMain.tblTankerTrack(FirstTanker).TCN
            ' In VB, comparing a String with Nothing also matches an empty string, so an empty TCN
            ' is copied through unchanged.
            If TCN <> Nothing Then
                ' The last character is dropped and the number is moved by 63. Example: "70X"
                ' becomes 70-63 = 7, shown as "7Y"; "10X" becomes 10+63 = 73, shown as "73Y".
                TCN = Mid(TCN, 1, TCN.Length - 1)
                ' When the text is not numeric, TCNnum keeps its earlier value. That is 0 for the
                ' first tanker, giving "63Y", and for the second tanker it is the first tanker's
                ' number.
                If IsNumeric(TCN) Then TCNnum = CInt(TCN)
                If TCNnum >= 64 Then
                    TCNnum = TCNnum - 63
                Else
                    TCNnum = TCNnum + 63
                End If
                TCN = CStr(TCNnum) & "Y"
            End If
            txtTanker1.Text = fclsMain.tblTankerTrack(FirstTanker).name & " - " & fclsMain.tblTankerTrack(FirstTanker).vehType
            Dim StartTime, EndTime As String
            StartTime = L.GetTime(fclsMain.tblTankerTrack(FirstTanker).time1)
            ' The last three characters of each GetTime result are cut before the start-end range
            ' is shown.
            StartTime = Mid(StartTime, 1, StartTime.Length - 3)
            EndTime = L.GetTime(fclsMain.tblTankerTrack(FirstTanker).time2)
            EndTime = Mid(EndTime, 1, EndTime.Length - 3)
            txtTanker1_Notes.Text = StartTime & " - " & EndTime
            txtTanker1_TCN.Text = TCN
            txtTanker1_Loc.Text = fclsMain.tblTankerTrack(FirstTanker).loc
        End If


        If SecondTanker = -1 Then
            txtTanker2.Text = ""
            txtTanker2_Notes.Text = ""
            txtTanker2_TCN.Text = ""
            txtTanker2_Loc.Text = ""
        Else
            TCN = fclsMain.tblTankerTrack(SecondTanker).TCN
            If TCN <> Nothing Then
                TCN = Mid(TCN, 1, TCN.Length - 1)
                If IsNumeric(TCN) Then TCNnum = CInt(TCN)
                If TCNnum >= 64 Then
                    TCNnum = TCNnum - 63
                Else
                    TCNnum = TCNnum + 63
                End If
                TCN = CStr(TCNnum) & "Y"
            End If
            txtTanker2.Text = fclsMain.tblTankerTrack(SecondTanker).name & " - " & fclsMain.tblTankerTrack(SecondTanker).vehType
            Dim StartTime, EndTime As String
            StartTime = L.GetTime(fclsMain.tblTankerTrack(SecondTanker).time1)
            StartTime = Mid(StartTime, 1, StartTime.Length - 3)
            EndTime = L.GetTime(fclsMain.tblTankerTrack(SecondTanker).time2)
            EndTime = Mid(EndTime, 1, EndTime.Length - 3)
            txtTanker2_Notes.Text = StartTime & " - " & EndTime
            txtTanker2_TCN.Text = TCN
            txtTanker2_Loc.Text = fclsMain.tblTankerTrack(SecondTanker).loc
        End If
    End Sub
    ''' <summary>
    ''' Returns the index of the first tanker track with exactly this name among the first TankerNR
    ''' entries, or -1 if none matches. Duplicate names resolve to the lowest index.
    ''' </summary>
    Private Function TankerNmbr(Name As String) As Integer
        TankerNmbr = -1
        For TkNr As Integer = 0 To fclsMain.TankerNR - 1
            If Name = fclsMain.tblTankerTrack(TkNr).name Then
                TankerNmbr = TkNr
                Exit For
            End If
        Next
    End Function
#End Region

    ''' <summary>
    ''' Stpt is 1-based, so FlightPlan(Stpt - 1) receives the given fuel. Fuel is then added up
    ''' backwards to steerpoint 0, and steerpoints after Stpt are left as they are.
    ''' </summary>
    Private Sub CalculateFuel(ByVal Fuel As Integer, ByVal Stpt As Short)
        Dim Counter As Integer

        'First, set the Fuel at the selected point
        FlightPlan(Stpt - 1).Fuel = Fuel

        ' AltnFuel is a field, so the 1000 default stays for later calls and is also the reset
        ' value after a refuel.
        If AltnFuel = 0 Then
            AltnFuel = 1000
        End If

        ' Example: Stpt 3, Fuel 2000. The leg into index 2 at 10000 ft over 40 gives 2000+15*40 =
        ' 2600 at index 1. The leg into index 1 at 3000 ft over 10 gives 2600+20*10 = 2800 at
        ' index 0.
        For Counter = Stpt - 1 To 0 Step -1
            If Counter > 0 Then
                ' When the waypoint before this leg is a refuel point, the running total is
                ' replaced by AltnFuel instead of growing with that leg.
                If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(Counter - 1).Action = STPT_ACTION.STPT_ACTION_REFUEL Then
                    Fuel = AltnFuel
                ElseIf FlightPlan(Counter).Alt <= 5000 Then
                    Fuel += 20 * FlightPlan(Counter).Distance
                ElseIf FlightPlan(Counter).Alt > 5000 And FlightPlan(Counter).Alt <= 25000 Then
                    Fuel += 15 * FlightPlan(Counter).Distance
                ElseIf FlightPlan(Counter).Alt > 25000 Then
                    Fuel += 10 * FlightPlan(Counter).Distance
                End If
                FlightPlan(Counter - 1).Fuel = Fuel
            End If
        Next Counter

        ' The grid is refilled only once, after all earlier fuel values have been rewritten.
        FillFlightplan()
    End Sub

    ''' <summary>
    ''' Only formation boxes that already hold text are overwritten. Empty boxes stay empty, so
    ''' unused slots are not filled.
    ''' </summary>
    Private Sub SetAllFormationsSame(ByVal FormName As String)
        'set formation to whole flight
        If txtFormation1.Text <> "" Then txtFormation1.Text = FormName
        If txtFormation2.Text <> "" Then txtFormation2.Text = FormName
        If txtFormation3.Text <> "" Then txtFormation3.Text = FormName
        If txtFormation4.Text <> "" Then txtFormation4.Text = FormName
        If txtFormation5.Text <> "" Then txtFormation5.Text = FormName
        If txtFormation6.Text <> "" Then txtFormation6.Text = FormName
        If txtFormation7.Text <> "" Then txtFormation7.Text = FormName
        If txtFormation8.Text <> "" Then txtFormation8.Text = FormName
        If txtFormation9.Text <> "" Then txtFormation9.Text = FormName
        If txtFormation10.Text <> "" Then txtFormation10.Text = FormName
        If txtFormation11.Text <> "" Then txtFormation11.Text = FormName
        If txtFormation12.Text <> "" Then txtFormation12.Text = FormName
        If txtFormation13.Text <> "" Then txtFormation13.Text = FormName
        If txtFormation14.Text <> "" Then txtFormation14.Text = FormName
        If txtFormation15.Text <> "" Then txtFormation15.Text = FormName
        If txtFormation16.Text <> "" Then txtFormation16.Text = FormName
        If txtFormation17.Text <> "" Then txtFormation17.Text = FormName
        If txtFormation18.Text <> "" Then txtFormation18.Text = FormName
        If txtFormation19.Text <> "" Then txtFormation19.Text = FormName
        If txtFormation20.Text <> "" Then txtFormation20.Text = FormName
        If txtFormation21.Text <> "" Then txtFormation21.Text = FormName
        If txtFormation22.Text <> "" Then txtFormation22.Text = FormName
        If txtFormation23.Text <> "" Then txtFormation23.Text = FormName
        If txtFormation24.Text <> "" Then txtFormation24.Text = FormName
    End Sub


#Region "Map"
    ''' <summary>
    ''' The map is scaled so its height matches picMap with the aspect ratio kept. Example: a
    ''' 1200x800 picture in a 600-high box gives ratio 0.5 and a 600x400 bitmap.
    ''' </summary>
    Public Sub PlaceMap(Picture As System.Drawing.Bitmap)

        If Picture Is Nothing Then Exit Sub
        Dim imgRatio As Single = picMap.Height / Picture.Height
        Dim MapPicture As New Bitmap(CInt(Picture.Width * imgRatio), CInt(Picture.Height * imgRatio))

        Dim gr As Graphics = Graphics.FromImage(MapPicture)
        ' The image is drawn one pixel larger than the target each way; the part past the bitmap
        ' edge is clipped.
        gr.DrawImage(Picture, 0, 0, MapPicture.Width + 1, MapPicture.Height + 1)
        gr.Dispose()
        ' The old image is disposed only after the new one is assigned, so picMap never shows a
        ' disposed bitmap. The new bitmap is disposed in turn on the next call.
        Dim OldMap As Image = picMap.Image
        picMap.Image = MapPicture
        If OldMap IsNot Nothing Then OldMap.Dispose()
    End Sub

    ''' <summary>
    ''' Each click flips the main form's white-map checkbox and redraws the map with FillMap.
    ''' </summary>
    Private Sub picMap_Click(sender As Object, e As EventArgs) Handles picMap.Click
        If fclsMain.chbWhiteMap.CheckState = CheckState.Checked Then
            fclsMain.chbWhiteMap.CheckState = CheckState.Unchecked
        Else
            fclsMain.chbWhiteMap.CheckState = CheckState.Checked
        End If

        FillMap()
    End Sub

#End Region


End Class
