' Fills the arrival airport row of the data card, then sets up the arrival steerpoint's
' pre-planned threat values, with a separate path for a carrier. With ID -1 it resolves the
' carrier from the selected flight's arrival waypoint, takes its elevation from terrain and stops
' there. Otherwise it loads the airport's name, position, elevation, TACAN, radios and ILS runway,
' refreshes the labels, and builds the north/east coordinates, code and name. The last step may
' call ChangePPT, depending on the two flags.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region "INIT"
    'global

    ' User vars
    Public blnVersion As Boolean
    ''' <summary>
    ''' Receives the airport's Iata after L.FixName near the end of Arrival.
    ''' </summary>
    Public strPPT_Code As String

#End Region
#Region "Subroutines"

    Public Sub Arrival(ByVal ID As Integer, ByVal Rwy As String)
        ' TE and C start at -1 so the ILS lookup below can signal "no match", which later sends
        ' UHF/VHF to the airport table instead.
        Dim TE As Integer = -1
        Dim C As Integer = -1
        Dim intAptRow As Integer
        Dim CountryRow As Integer
        Dim chr As Char
        Dim ctry As Integer
        Dim x As Integer
        Dim strCoord As String
        Dim intNorthL As Integer
        Dim intEastL As Integer
        Dim CarrierObjNr As Integer
        Dim ClassRow As Integer
        Dim CarrierNr As Integer
        Dim ElvCampAirport As Single
        Dim AreaCheck As Single
        Dim strNorth As String
        Dim strEast As String

        Dim OuterMarker As String
        Dim MiddleMarker As String
        Dim Localizer As String
        Dim BackCourse As String

        Dim theaterId As Integer

        If ID = -1 Then 'reset CarrierMode in case it was just selected
            If fclsMain.SelFlightNr = -1 Then 'On form reload, selected flight is still -1, so its a no go because the objective index has to be found first.
                ' Without a selected flight the arrival point cannot be resolved, so the row is
                ' blanked. ElvCampAirport and AreaCheck stay 0 for the terrain lookup below.
                fclsMain.cntDataCard.tblApt(1).Name = ""
                fclsMain.cntDataCard.tblApt(1).X = 0
                fclsMain.cntDataCard.tblApt(1).Y = 0
            Else
                CarrierObjNr = fclsMain.GetCarrierObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(fclsMain.SelFlightArrStpt).TargetID) 'get the objective index of the carrier from the selected flight's arrival point
                If fclsMain.IsCarrierObjective(CarrierObjNr) Then 'just a little check to make sure the TargetID points to a carrier objective index
                    ' The class row is the entity type minus 100, e.g. entityType 105 gives row 5.
                    ' Both bounds are checked before GetCarrierNr uses it.
                    ClassRow = fclsMain.ObjectiveTable(CarrierObjNr).entityType - 100
                    If ClassRow <= fclsMain.classTableEntries.Length And ClassRow <> -1 Then
                        CarrierNr = fclsMain.GetCarrierNr(ClassRow) 'Gets the unit # based on the mode selected in CarrierPanel
                        fclsMain.cntDataCard.tblApt(1).Name = fclsMain.GetCarrierType(CarrierNr) 'update the database table so the data card is prepared also for llfiles
                        ElvCampAirport = (fclsMain.UnitTable(CarrierNr).y + 0.5F) * P.KM_TO_FT
                        AreaCheck = (fclsMain.UnitTable(CarrierNr).x + 0.5F) * P.KM_TO_FT
                    End If
                End If
            End If
        Else
            intAptRow = fclsMain.GetAirportRow(ID)
            TE = fclsMain.AirportTable(intAptRow).campId

            ' Linear search matching the airport's campId against the ILS station IDs. The first
            ' hit wins, and C stays -1 if none matches.
            For i As Integer = 0 To fclsMain.arrStatIls.Length - 1
                If TE = fclsMain.arrStatIls(i).ID Then
                    C = i
                    Exit For
                End If
            Next i

            ctry = fclsMain.AirportTable(intAptRow).countryId
            CountryRow = fclsMain.GetCountryRow(ctry)
            theaterId = fclsMain.CountryTable(CountryRow).theaterId
            ' An airport whose theater base differs from the loaded one is rejected before
            ' anything is written to the data card row.
            If fclsMain.TheaterTable(fclsMain.GetTheaterRow(theaterId)).base <> fclsMain.intTheaterBase Then
                Return
            End If
            fclsMain.cntDataCard.tblApt(1).Name = L.FixName(CStr(fclsMain.AirportTable(intAptRow).name))
            ' If reading the airport position throws, the coordinate falls back to 0 instead of
            ' aborting the fill.
            Try
                fclsMain.cntDataCard.tblApt(1).X = fclsMain.AirportTable(intAptRow).x
            Catch ex As Exception
                fclsMain.cntDataCard.tblApt(1).X = 0
            End Try
            Try
                fclsMain.cntDataCard.tblApt(1).Y = fclsMain.AirportTable(intAptRow).y
            Catch ex As Exception
                fclsMain.cntDataCard.tblApt(1).Y = 0
            End Try
            ElvCampAirport = fclsMain.AirportTable(intAptRow).x
            AreaCheck = fclsMain.AirportTable(intAptRow).y
        End If

        '--Elevation
        If fclsMain.terrainLoaded Then
            ' Terrain height is rounded to whole units and replaces the table elevation only when
            ' they differ by more than 1. For example, terrain 512.4 rounds to 512; against a
            ' table value of 510 the diff is 2, so 512 is used and flagged. Against 511.5 the diff
            ' is 0.5, so the table value stays.
            Dim terrainElevation As Single = CSng(Math.Round(fclsMain.GetTerrainHeight(ElvCampAirport, AreaCheck), 0))
            Dim diff As Single = Math.Abs(terrainElevation - fclsMain.AirportTable(intAptRow).z)

            If diff > 1 Then
                fclsMain.cntDataCard.tblApt(1).Elv = terrainElevation
                fclsMain.cntDataCard.tblApt(1).ElvByTerrain = True
            Else
                fclsMain.cntDataCard.tblApt(1).Elv = fclsMain.AirportTable(intAptRow).z
                fclsMain.cntDataCard.tblApt(1).ElvByTerrain = False
            End If
        Else
            fclsMain.cntDataCard.tblApt(1).Elv = fclsMain.AirportTable(intAptRow).z
            fclsMain.cntDataCard.tblApt(1).ElvByTerrain = False
        End If
        ' A carrier has its elevation from the terrain at its position; the rest below is an
        ' airport's.
        If ID = -1 Then
            ' The carrier path ends here after refreshing the labels, so it never receives TACAN,
            ' radio, ILS or steerpoint values.
            fclsMain.cntDataCard.FillAptLabels()
            Return
        End If

        '--TCN
        x = fclsMain.AirportTable(intAptRow).tcnRange
        ' A range of 0 or less blanks both TACAN fields. With a positive range the range is always
        ' written, even when band Y leaves the channel text empty.
        If x <= 0 Then
            fclsMain.cntDataCard.tblApt(1).TCN = ""
            fclsMain.cntDataCard.tblApt(1).TCN_Rng = ""
        Else
            If CStr(fclsMain.AirportTable(intAptRow).tcnBand) <> "Y" Then
                fclsMain.cntDataCard.tblApt(1).TCN = CStr(fclsMain.AirportTable(intAptRow).tcnChnl) & " " & CStr(fclsMain.AirportTable(intAptRow).tcnBand)
            Else
                fclsMain.cntDataCard.tblApt(1).TCN = "" 'no seperate data card entry for if there is a range, but channel and band = y
            End If
            fclsMain.cntDataCard.tblApt(1).TCN_Rng = CStr(x)
        End If

        '--UHF
        If C <> -1 Then
            ' Frequencies are divided by 1000, e.g. a stored 251000 shows as 251. The ILS station
            ' values take precedence over the airport's own.
            fclsMain.cntDataCard.tblApt(1).UHF = CSng(fclsMain.arrStatIls(C).Uhf / 1000)
            fclsMain.cntDataCard.tblApt(1).VHF = CSng(fclsMain.arrStatIls(C).Vhf / 1000)
        Else
            fclsMain.cntDataCard.tblApt(1).UHF = CSng(fclsMain.AirportTable(intAptRow).uhf / 1000)
            fclsMain.cntDataCard.tblApt(1).VHF = CSng(fclsMain.AirportTable(intAptRow).vhf / 1000)
        End If

        '--ILS
        OuterMarker = CStr(fclsMain.AirportTable(intAptRow).runway(0).ilsFreq)
        MiddleMarker = CStr(fclsMain.AirportTable(intAptRow).runway(1).ilsFreq)
        Localizer = CStr(fclsMain.AirportTable(intAptRow).runway(2).ilsFreq)
        BackCourse = CStr(fclsMain.AirportTable(intAptRow).runway(3).ilsFreq)

        ' All four runway slots are checked in reverse order and each hit overwrites the previous
        ' one. The lowest index with a frequency therefore wins: if slots 2 and 0 both have one,
        ' slot 0's runway, frequency and course remain.
        If Rwy = "0" Then 'if no rwy is selected, take the first one with an ils
            fclsMain.cntDataCard.tblApt(1).RWY = ""
            fclsMain.cntDataCard.tblApt(1).ILS = 0
            fclsMain.cntDataCard.tblApt(1).ILS_Crs = ""
            If BackCourse = "" Then 'no bc ils here
            Else
                fclsMain.cntDataCard.tblApt(1).RWY = CStr(fclsMain.AirportTable(intAptRow).runway(3).nr)
                ' ILS frequencies are stored scaled by 100, e.g. 10930 becomes 109.3.
                fclsMain.cntDataCard.tblApt(1).ILS = CSng(fclsMain.AirportTable(intAptRow).runway(3).ilsFreq / 100)
                fclsMain.cntDataCard.tblApt(1).ILS_Crs = CStr(fclsMain.AirportTable(intAptRow).runway(3).coarse)
            End If
            If Localizer = "" Then 'no loc here
            Else
                fclsMain.cntDataCard.tblApt(1).RWY = CStr(fclsMain.AirportTable(intAptRow).runway(2).nr)
                fclsMain.cntDataCard.tblApt(1).ILS = CSng(fclsMain.AirportTable(intAptRow).runway(2).ilsFreq / 100)
                fclsMain.cntDataCard.tblApt(1).ILS_Crs = CStr(fclsMain.AirportTable(intAptRow).runway(2).coarse)
            End If
            If MiddleMarker = "" Then 'no mm ils here
            Else
                fclsMain.cntDataCard.tblApt(1).RWY = CStr(fclsMain.AirportTable(intAptRow).runway(1).nr)
                fclsMain.cntDataCard.tblApt(1).ILS = CSng(fclsMain.AirportTable(intAptRow).runway(1).ilsFreq / 100)
                fclsMain.cntDataCard.tblApt(1).ILS_Crs = CStr(fclsMain.AirportTable(intAptRow).runway(1).coarse)
            End If
            If OuterMarker = "" Then 'no om ils here
            Else
                fclsMain.cntDataCard.tblApt(1).RWY = CStr(fclsMain.AirportTable(intAptRow).runway(0).nr)
                fclsMain.cntDataCard.tblApt(1).ILS = CSng(fclsMain.AirportTable(intAptRow).runway(0).ilsFreq / 100)
                fclsMain.cntDataCard.tblApt(1).ILS_Crs = CStr(fclsMain.AirportTable(intAptRow).runway(0).coarse)
            End If
            ' An empty RWY after all four checks means no slot had a frequency, so runway 0's
            ' number is shown while ILS stays 0 and the course stays empty.
            If fclsMain.cntDataCard.tblApt(1).RWY = "" Then 'No ILS. Default to first runway for data card, but still no flight path line etc.
                fclsMain.cntDataCard.tblApt(1).RWY = CStr(fclsMain.AirportTable(intAptRow).runway(0).nr)
            End If
        Else
            ' The requested runway is compared against each slot's fixed-up number. If none
            ' matches, RWY, ILS and ILS_Crs keep whatever they held before this call.
            For n As Integer = 0 To 3
                If Rwy = L.FixName(CStr(fclsMain.AirportTable(intAptRow).runway(n).nr)) Then
                    fclsMain.cntDataCard.tblApt(1).RWY = L.FixName(CStr(fclsMain.AirportTable(intAptRow).runway(n).nr))
                    fclsMain.cntDataCard.tblApt(1).ILS = CSng(fclsMain.AirportTable(intAptRow).runway(n).ilsFreq / 100)
                    fclsMain.cntDataCard.tblApt(1).ILS_Crs = CStr(fclsMain.AirportTable(intAptRow).runway(n).coarse)
                    Exit For
                End If
            Next
        End If
        ' The labels are refreshed before the steerpoint section, which reads its elevation back
        ' from lblELV_Val.
        fclsMain.cntDataCard.FillAptLabels()

        '--PPT
        strCoord = objC.FeetToCoords(CStr(fclsMain.AirportTable(intAptRow).x), CStr(fclsMain.AirportTable(intAptRow).y))
        strNorth = objC.GetNorthDeg(strCoord)
        strEast = objC.GetEastDeg(strCoord)

        intNorthL = strNorth.Length
        intEastL = strEast.Length

        ' A leading non-digit character is removed and the rest trimmed, so only the numeric part
        ' is stored.
        chr = CChar(Mid(strNorth, 1, 1))
        If Not IsNumeric(chr) Then
            strNorth = Mid(strNorth, 2, intNorthL)
            strNorth = Trim(strNorth)
        End If
        chr = CChar(Mid(strEast, 1, 1))
        If Not IsNumeric(chr) Then
            strEast = Mid(strEast, 2, intEastL)
            strEast = Trim(strEast)
        End If
        ' The steerpoint and threat numbers are fixed at 39 and 70 for every airport.
        strSTPTnr = "39"
        strPPTnr = "70"
        strPPT_N = strNorth
        strPPT_E = strEast
        strPPT_Elv = lblELV_Val.Text
        strPPT_Code = L.FixName(CStr(fclsMain.AirportTable(intAptRow).Iata))
        Dim strBDZ As String = "BaseDefenseZone"
        ' If any threat entry is named BaseDefenseZone, the name becomes that. Otherwise it is
        ' Airbase. An empty threat list leaves the previous name untouched.
        For n As Integer = 0 To fclsMain.PPT.Length - 1
            If strBDZ = fclsMain.PPT(n).Name Then
                strPPT_Name = strBDZ
                Exit For
            Else
                strPPT_Name = "Airbase"
            End If
        Next
        If blnVersion = True Then 'modification of original codewise assured when this subroutine is invoked
            If blnAskForPPT = True Then
                ' ChangePPT runs only when both blnVersion and blnAskForPPT are True. All the
                ' steerpoint fields above are already set before it is called.
                ChangePPT()
            End If
        End If
    End Sub
#End Region
End Class
