' Builds the weather broadcast text shown on the data card and resets the package list. CreateAtis
' takes the selected flight's first waypoint and the selected airport. It picks weather either
' from a per-type weather table by time of day or, when BasicWeather.Model is 3, from per-cell
' grids through CreateAtisFmap, and writes the two halves of the text into the Atis1 and Atis2
' fields. Both ATIS paths push wind, temperature, QNH and runway into the performance page and
' txtForceQnh. They then refresh the performance calculation, the ATIS labels and the flight plan,
' in that order. CreateMetar assembles a single report string for a grid point or an objective's
' airport with the same helpers, and WxAptName formats an airport's identifiers for display.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Resets every entry of Packages in place: text fields become empty and numeric fields zero,
    ''' but FltNr alone is set to -1 rather than 0. An empty array leaves the loop body unrun.
    ''' </summary>
    Sub ClearPackage()
        For X = 0 To Packages.Length - 1
            Packages(X).AC_Nr = 0
            Packages(X).AC_Type = ""
            Packages(X).Callsign = ""
            Packages(X).F16 = False
            Packages(X).Flt_Id_Creator = 0
            Packages(X).Flt_Id_Num = 0
            Packages(X).FltNr = -1
            Packages(X).HoldAlt = 0
            Packages(X).HoldStpt = 0
            Packages(X).HoldStptStr = ""
            Packages(X).IDM = ""
            Packages(X).Note = ""
            Packages(X).PushAlt = 0
            Packages(X).PushStpt = 0
            Packages(X).PushTime = 0
            Packages(X).RefuelStpt = 0
            Packages(X).TargetStpt = 0
            Packages(X).TargetTime = 0
            Packages(X).Task = ""
            Packages(X).TCN = ""
            Packages(X).TransAlt = 0
            Packages(X).UHF = ""
            Packages(X).VHF = ""
        Next
    End Sub

    ''' <summary>
    ''' Needs a loaded flight table and a selected flight; without either it returns before the
    ''' labels are cleared, so the previous ATIS text stays visible.
    ''' </summary>
    Private Sub CreateAtis()
        If fclsMain.FlightTable Is Nothing Then Exit Sub
        If fclsMain.SelFlightNr = -1 Then Exit Sub

        ' Model 3 hands the whole job to CreateAtisFmap, which reads weather per grid cell instead
        ' of from tblWeather; that call sits outside the Try below, so its exceptions are not
        ' caught here.
        If BasicWeather.Model = 3 Then
            CreateAtisFmap()
            Exit Sub
        End If

        Dim CoordWpt As New Point
        Dim CoordPoint As New PointF
        Dim CumulusHeight As Integer = 7000
        Dim Tod As Integer = 0
        Dim Temp As Integer
        Dim DewPoint As Integer
        Dim dtg As String = "A "
        Dim EndMainName As String
        Dim Metar1 As String = ""
        Dim qnh As Integer
        Dim ReportTime As UInteger
        Dim ReportTimeString As String = "09:00LT "
        Dim RwyNr As Integer
        Dim RwyStr As String = "02L "
        Dim TL As String = ""
        Dim type As Integer = 3
        Dim weather As String = ""
        Dim Wind As String = ""
        Dim WindMax As Integer
        Dim Metar2 As String = ""
        Dim Metar2art As String = ""
        Dim rain As String = ""
        Dim visstr As String = ""
        Dim trendstring As String = ""

        lblAtis1.Text = ""
        lblAtis2.Text = ""

        ' On any exception in this block Atis1 and Atis2, fields assigned only at its end, are
        ' cleared and the steps after the block are skipped.
        Try
            'Coordinates of the HLength-Waypoint
            CoordWpt.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX
            CoordWpt.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY
            ' Adding 0.5 moves from the cell's corner to its centre before scaling by P.KM_TO_FT,
            ' so cell (10, 4) becomes (10.5, 4.5) times that factor.
            CoordPoint.X = (CoordWpt.X + 0.5) * P.KM_TO_FT
            CoordPoint.Y = (CoordWpt.Y + 0.5) * P.KM_TO_FT

            'get Index to correct weatherdatacard
            type = CurrentWthType()

            Dim ShiftTime0 As Long = BasicWeather.ShiftTime(0)
            Dim ShiftTime1 As Long = BasicWeather.ShiftTime(1)
            Dim ShiftTime2 As Long = BasicWeather.ShiftTime(2)
            Dim ShiftTime3 As Long = BasicWeather.ShiftTime(3)
            Dim ShiftTime4 As Long = BasicWeather.ShiftTime(4)

            'ReportTime
            If fclsMain.FlightTable Is Nothing Then
                ReportTime = fclsMain.CampaignTable(0).CurrentTime
                ReportTimeString = AtisTime(fclsMain.CampaignTable(0).CurrentTime)
            Else : ReportTime = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart - 31 * L.CampaignMinutes
                ' The report time lies 31 campaign minutes before waypoint 0 departs, and dtg
                ' below is derived from the string form of that time.
                ReportTimeString = AtisTime(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart - 31 * L.CampaignMinutes)
            End If
            dtg = AtisNr(ReportTimeString)

            'Time of Day
            Tod = TimeOfDayGeneral(ReportTime)

            ' The wind heading is read once and reused for both the runway choice and the wind
            ' group.
            Dim WindHeading As Integer = CurrentWindDir(type)

            RwyNr = fclsMain.GetAirportRow(fclsMain.intSelApt)
            EndMainName = L.FixName(fclsMain.AirportTable(RwyNr).Icao) & " "

            ' PreferedRwy returns an index into the airport's runway list; the same index picks
            ' the runway text here and the performance combo entry below.
            Dim nr As Integer = PreferedRwy(WindHeading)
            RwyStr = L.FixName(fclsMain.AirportTable(RwyNr).runway(nr).nr)
            ' A nonzero ILS frequency adds the ILS prefix, so a runway named 27 reads "ILS RWY27 "
            ' instead of "RWY27 ".
            If fclsMain.AirportTable(RwyNr).runway(nr).ilsFreq <> 0 Then
                RwyStr = "ILS RWY" & RwyStr & " "
            Else : RwyStr = "RWY" & RwyStr & " "
            End If

            'save for performance
            Try
                ' The empty Catch lets a combo index outside its item range pass without aborting
                ' the ATIS.
                fclsMain.cntPerformance.cboRWY.SelectedIndex = nr
            Catch ex As Exception
            End Try

            'transition level
            If fclsMain.AirportTable(RwyNr).TL = 0 Then
                ' A stored transition level of 0 falls back to flight level 180.
                TL = "TRL180 "
            Else : TL = "TRL" & fclsMain.AirportTable(RwyNr).TL & " "
            End If

            'Clouds only
            CumulusHeight = GetCumulusHeight(type, CoordPoint)

            ' Rounds the cloud base to the nearest hundred below 3000 and to the nearest thousand
            ' otherwise. CInt rounds halves to even, so 2740 gives 2700, 6600 gives 7000, 3500 and
            ' 4500 both give 4000, and 2960 becomes 3000.
            If CumulusHeight < 3000 Then
                CumulusHeight = CInt(CumulusHeight / 100)
                CumulusHeight = CumulusHeight * 100
            ElseIf CumulusHeight >= 3000 Then
                CumulusHeight = CInt(CumulusHeight / 1000)
                CumulusHeight = CumulusHeight * 1000
            End If

            ' Tod 1, 2 and 3 select the night, dawn and day columns of the weather card; any other
            ' value leaves WindMax, Temp and qnh at 0, which then reports a variable 3 knot wind.
            If Tod = 1 Then
                WindMax = CInt(tblWeather(type).WindMaxSpdNight)
                Temp = CInt(tblWeather(type).TempNight)
                qnh = CInt(tblWeather(type).QnhNight)
            ElseIf Tod = 2 Then
                WindMax = CInt(tblWeather(type).WindMaxSpdDawn)
                Temp = CInt(tblWeather(type).TempDawn)
                qnh = CInt(tblWeather(type).QnhDawn)
            ElseIf Tod = 3 Then
                WindMax = CInt(tblWeather(type).WindMaxSpdDay)
                Temp = CInt(tblWeather(type).TempDay)
                qnh = CInt(tblWeather(type).QnhDay)
            End If

            ' Speeds under 4 are written as a fixed variable 3 knots; otherwise heading and speed
            ' are joined, e.g. 270 and 12 give "270/12KT ".
            If WindMax < 4 Then
                Wind = "VRB03KT "
            Else : Wind = WindHeading & "/" & WindMax & "KT "
            End If

            ' With blnVersion set, clouds and precipitation are built from the cloud base and
            ' temperature; otherwise only CreateCloudAF with FogEnd runs and rain stays empty.
            If blnVersion = True Then
                weather = CreateCloud(type, CumulusHeight)
                rain = Precipitation(type, CumulusHeight, Temp)
            Else : weather = CreateCloudAF(tblWeather(type).FogEnd)
            End If
            ' A CAVOK sky needs no separate visibility group; the comparison only matches with the
            ' trailing space included.
            If weather = "CAVOK " Then
                visstr = ""
            Else : visstr = Visibility(type)
            End If

            ' Dew point depends on the temperature chosen by time of day, so it must come after
            ' that selection.
            DewPoint = GetDP(type, Temp)
            Metar2 = Temp & "/" & DewPoint & " "

            'Altimeter Setting
            Dim hpaInHg As Single
            'transfer hPa to inHg: hPa * 0.02953 = inHg
            hpaInHg = 0.02953

            ' blnKmSm selects the hPa form, e.g. Q1013; otherwise hPa is converted to inches of
            ' mercury, rounded to two decimals and scaled by 100, so 1013 × 0.02953 ≈ 29.91 gives
            ' A2991. txtForceQnh receives the same number as the group.
            If blnKmSm = True Then
                Metar2art = "Q" & qnh & " "
                txtForceQnh.Text = qnh
            Else
                Metar2art = "A" & CStr(Math.Round((qnh * hpaInHg), 2) * 100) & " "
                txtForceQnh.Text = Math.Round((qnh * hpaInHg), 2) * 100
            End If

            'Performance Menu
            fclsMain.cntPerformance.txtWindDir.Text = WindHeading
            fclsMain.cntPerformance.txtWindSpd.Text = WindMax
            fclsMain.cntPerformance.txtTemp.Text = Temp
            fclsMain.cntPerformance.txtQNH_Hpa.Text = qnh

            ' The MilColCode result, built from FogEnd and the rounded cloud base, stands in for
            ' the visibility and cloud groups when blnAtis is off.
            Metar1 = MilColCode(tblWeather(type).FogEnd, CumulusHeight)

            ' The trend is computed from the departure time of waypoint 0, not from the earlier
            ' report time.
            trendstring = GetTrend(type, fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart, Tod, type, CoordPoint)

            ' Atis1 carries station, report time, runway, transition level, wind and sky; Atis2
            ' carries temperature, altimeter and trend, with a double space before the trend
            ' because Metar2art already ends in a space.
            If blnAtis = True Then
                Atis1 = EndMainName & dtg & ReportTimeString & RwyStr & TL & Wind & visstr & rain & weather
                Atis2 = Metar2 & Metar2art & " " & trendstring
            Else
                Atis1 = EndMainName & dtg & ReportTimeString & RwyStr & TL & Wind & Metar1 & rain
                Atis2 = Metar2 & Metar2art & " " & trendstring
            End If
        Catch
            Atis1 = ""
            Atis2 = ""
            Exit Sub
        End Try

        ' These run only when the block above completed, so the performance page works on the
        ' values just set.
        fclsMain.cntPerformance.QnhHpa()
        fclsMain.cntPerformance.ProgramFlow()
        FillAtisLabel()
        FillFlightplan()

    End Sub

    ''' <summary>
    ''' Produces the same output as CreateAtis, but wind, temperature, dew point and pressure come
    ''' from the fclsMain grids for the cell holding waypoint 0 rather than from the time-of-day
    ''' columns of tblWeather.
    ''' </summary>
    Private Sub CreateAtisFmap()
        If fclsMain.FlightTable Is Nothing Then Exit Sub
        If fclsMain.SelFlightNr = -1 Then Exit Sub

        Dim CoordWpt As New Point
        Dim CoordPoint As New PointF
        Dim Cell As Point
        Dim CumulusHeight As Integer = 7000
        Dim Tod As Integer = 0
        Dim Temp As Integer
        Dim DewPoint As Integer
        Dim dtg As String = "A "
        Dim EndMainName As String
        Dim Metar1 As String = ""
        Dim qnh As Integer
        Dim ReportTime As UInteger
        Dim ReportTimeString As String = "09:00LT "
        Dim RwyNr As Integer
        Dim RwyStr As String = "02L "
        Dim TL As String = ""
        Dim type As Integer = 3
        Dim weather As String = ""
        Dim Wind As String = ""
        Dim WindHeading As Integer
        Dim WindSpeed As Integer
        Dim Metar2 As String = ""
        Dim Metar2art As String = ""
        Dim rain As String = ""
        Dim visstr As String = ""
        Dim trendstring As String = ""

        lblAtis1.Text = ""
        lblAtis2.Text = ""

        'Coordinates of the HLength-Waypoint
        CoordWpt.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX
        CoordWpt.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY
        CoordPoint.X = (CoordWpt.X + 0.5) * P.KM_TO_FT
        CoordPoint.Y = (CoordWpt.Y + 0.5) * P.KM_TO_FT

        'get Index to correct weatherdatacard
        Cell = GetCell(CoordWpt)
        ' The weather type comes from the cell grid instead of CurrentWthType; these grid reads
        ' sit above the Try, so a failing lookup throws to the caller instead of clearing Atis1
        ' and Atis2.
        type = fclsMain.WeatherType(Cell.X, Cell.Y)

        WindHeading = CInt(fclsMain.WindHeading(Cell.X, Cell.Y))
        ' A heading of 0 is written as 360, the usual form for a north wind, and that value also
        ' drives the runway choice below.
        If WindHeading = 0 Then WindHeading = 360
        WindSpeed = CInt(fclsMain.WindSpeed(Cell.X, Cell.Y))

        'the following variables include some randomness in FMAPS:
        Temp = CInt(fclsMain.Temperature(Cell.X, Cell.Y))
        DewPoint = GetDP(fclsMain.WeatherType(Cell.X, Cell.Y), Temp)
        Metar2 = Temp & "/" & DewPoint & " "
        ' The stored pressure is used as hPa in both altimeter forms below.
        qnh = fclsMain.Pressure(Cell.X, Cell.Y)

        Try
            Dim ShiftTime0 As Long = BasicWeather.ShiftTime(0)
            Dim ShiftTime1 As Long = BasicWeather.ShiftTime(1)
            Dim ShiftTime2 As Long = BasicWeather.ShiftTime(2)
            Dim ShiftTime3 As Long = BasicWeather.ShiftTime(3)
            Dim ShiftTime4 As Long = BasicWeather.ShiftTime(4)

            'ReportTime
            If fclsMain.FlightTable Is Nothing Then
                ReportTime = fclsMain.CampaignTable(0).CurrentTime
                ReportTimeString = AtisTime(fclsMain.CampaignTable(0).CurrentTime)
            Else : ReportTime = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart - 31 * L.CampaignMinutes
                ReportTimeString = AtisTime(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart - 31 * L.CampaignMinutes)
            End If
            dtg = AtisNr(ReportTimeString)

            'Time of Day
            Tod = TimeOfDayGeneral(ReportTime)

            RwyNr = fclsMain.GetAirportRow(fclsMain.intSelApt)
            EndMainName = L.FixName(fclsMain.AirportTable(RwyNr).Icao) & " "

            Dim nr As Integer = PreferedRwy(WindHeading)
            RwyStr = L.FixName(fclsMain.AirportTable(RwyNr).runway(nr).nr)
            If fclsMain.AirportTable(RwyNr).runway(nr).ilsFreq <> 0 Then
                RwyStr = "ILS RWY" & RwyStr & " "
            Else : RwyStr = "RWY" & RwyStr & " "
            End If

            'save for performance
            Try
                fclsMain.cntPerformance.cboRWY.SelectedIndex = nr
            Catch ex As Exception
            End Try

            'transition level
            If fclsMain.AirportTable(RwyNr).TL = 0 Then
                TL = "TRL180 "
            Else : TL = "TRL" & fclsMain.AirportTable(RwyNr).TL & " "
            End If

            'Clouds only
            CumulusHeight = GetCumulusHeight(type, CoordPoint)

            If CumulusHeight < 3000 Then
                CumulusHeight = CInt(CumulusHeight / 100)
                CumulusHeight = CumulusHeight * 100
            ElseIf CumulusHeight >= 3000 Then
                CumulusHeight = CInt(CumulusHeight / 1000)
                CumulusHeight = CumulusHeight * 1000
            End If


            ' Wind speed comes straight from the cell, so time of day does not change it here;
            ' below 4 it still reads VRB03KT.
            If WindSpeed < 4 Then
                Wind = "VRB03KT "
            Else
                Wind = WindHeading & "/" & WindSpeed & "KT "
            End If

            If blnVersion = True Then
                ' Temp here is the grid value, so precipitation and dew point follow the cell,
                ' while FogEnd for the other cloud path and for MilColCode still comes from
                ' tblWeather for this type.
                weather = CreateCloud(type, CumulusHeight)
                rain = Precipitation(type, CumulusHeight, Temp)
            Else : weather = CreateCloudAF(tblWeather(type).FogEnd)
            End If
            If weather = "CAVOK " Then
                visstr = ""
            Else : visstr = Visibility(type)
            End If

            Dim hpaInHg As Single
            'transfer hPa to inHg: hPa * 0.02953 = inHg
            hpaInHg = 0.02953
            If blnKmSm = True Then
                Metar2art = "Q" & qnh & " "
                txtForceQnh.Text = qnh
            Else
                Metar2art = "A" & CStr(Math.Round((qnh * hpaInHg), 2) * 100) & " "
                txtForceQnh.Text = Math.Round((qnh * hpaInHg), 2) * 100
            End If

            'Performance Menu
            fclsMain.cntPerformance.txtWindDir.Text = WindHeading
            fclsMain.cntPerformance.txtWindSpd.Text = WindSpeed
            fclsMain.cntPerformance.txtTemp.Text = Temp
            fclsMain.cntPerformance.txtQNH_Hpa.Text = qnh

            Metar1 = MilColCode(tblWeather(type).FogEnd, CumulusHeight)

            trendstring = GetTrend(type, fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart, Tod, type, CoordPoint)

            If blnAtis = True Then
                Atis1 = EndMainName & dtg & ReportTimeString & RwyStr & TL & Wind & visstr & rain & weather
                Atis2 = Metar2 & Metar2art & " " & trendstring
            Else : Atis1 = EndMainName & dtg & ReportTimeString & RwyStr & TL & Wind & Metar1 & rain
                Atis2 = Metar2 & Metar2art & " " & trendstring
            End If
        Catch
            ' Any failure clears both fields and skips the performance refresh, label fill and
            ' flight plan update that follow.
            Atis1 = ""
            Atis2 = ""
            Exit Sub
        End Try

        fclsMain.cntPerformance.QnhHpa()
        fclsMain.cntPerformance.ProgramFlow()
        FillAtisLabel()
        FillFlightplan()

    End Sub

    ''' <summary>
    ''' Formats the airport tied to an objective as "ICAO / IATA - name", each part passed through
    ''' L.FixName; an objective with no airport gives an empty string.
    ''' </summary>
    Private Function WxAptName(ByVal objNr As Integer) As String
        Dim AptNr As Integer = fclsMain.GetAptFromObjId(fclsMain.ObjectiveTable(objNr).id)
        If AptNr = -1 Then Return ""
        WxAptName = L.FixName(fclsMain.AirportTable(AptNr).Icao) & " / " & _
            L.FixName(fclsMain.AirportTable(AptNr).Iata) & " - " & L.FixName(fclsMain.AirportTable(AptNr).name)

    End Function

    ''' <summary>
    ''' Builds one report either for a grid location (objNr = -1, no station name) or for the
    ''' airport of objective objNr, timed 31 campaign minutes before Time. Any exception is
    ''' swallowed, and the result is then empty because Metar1 is only assigned in the final step of
    ''' the Try.
    ''' </summary>
    Private Function CreateMetar(ByVal GridLoc As Point, _
    ByVal objNr As Integer, ByVal Time As UInteger) As String
        Dim AptNr As Integer
        Dim CoordPoint As New PointF 'Coordinates of the HLength-Waypoint
        Dim CumulusHeight As Integer = 7000
        Dim Tod As Integer = 0
        Dim Temp As Integer
        Dim type As Integer = 3
        Dim DewPoint As Integer
        Dim EndMainName As String = ""
        Dim Metar1 As String = ""
        Dim ColorCode As String
        Dim qnh As Integer
        Dim ReportTime As UInteger
        Dim ReportTimeString As String = "09:00LT "
        Dim weather As String = ""
        Dim Wind As String = ""
        Dim WindMax As Integer
        Dim Metar2 As String = ""
        Dim Metar2art As String = ""
        Dim rain As String = ""
        Dim visstr As String = ""
        Dim trendstring As String = ""


        'from campaign: when called from mainscreen w/o waypoint or button Campaign w/o waypoint
        'from flight: when called via button Campaign with waypoint or EWR with WP
        Try
            ' Without an objective the centre of the given grid cell is used, the same way the
            ' ATIS methods place waypoint 0.
            If objNr = -1 Then
                EndMainName = ""
                CoordPoint.X = (GridLoc.X + 0.5) * P.KM_TO_FT
                CoordPoint.Y = (GridLoc.Y + 0.5) * P.KM_TO_FT
            Else
                'Get Field
                AptNr = fclsMain.GetAptFromObjId(fclsMain.ObjectiveTable(objNr).id)
                ' An objective with no airport produces no report at all.
                If AptNr = -1 Then Return ""
                EndMainName = L.FixName(fclsMain.AirportTable(AptNr).Icao) & " "
                ' Objective grid coordinates are centred in their cell and scaled exactly as
                ' GridLoc is above.
                CoordPoint.X = (fclsMain.ObjectiveTable(objNr).x + 0.5) * P.KM_TO_FT
                CoordPoint.Y = (fclsMain.ObjectiveTable(objNr).y + 0.5) * P.KM_TO_FT
            End If

            'get Index to correct weatherdatacard
            type = CurrentWthType()
            Dim ShiftTime0 As Long = BasicWeather.ShiftTime(0)
            Dim ShiftTime1 As Long = BasicWeather.ShiftTime(1)
            Dim ShiftTime2 As Long = BasicWeather.ShiftTime(2)
            Dim ShiftTime3 As Long = BasicWeather.ShiftTime(3)
            Dim ShiftTime4 As Long = BasicWeather.ShiftTime(4)


            ' Passing a flight's departure as Time reproduces the report time CreateAtis uses for
            ' that flight.
            ReportTime = Time - 31 * L.CampaignMinutes
            ReportTimeString = AtisTime(ReportTime)

            'Time of Day
            Tod = TimeOfDayGeneral(ReportTime)

            Dim WindHeading As Integer = CurrentWindDir(type)

            'Metar Weather String
            CumulusHeight = GetCumulusHeight(type, CoordPoint)

            If CumulusHeight < 3000 Then
                CumulusHeight = CInt(CumulusHeight / 100)
                CumulusHeight = CumulusHeight * 100
            ElseIf CumulusHeight >= 3000 Then
                CumulusHeight = CInt(CumulusHeight / 1000)
                CumulusHeight = CumulusHeight * 1000
            End If

            If Tod = 1 Then
                WindMax = CInt(tblWeather(type).WindMaxSpdNight)
                Temp = CInt(tblWeather(type).TempNight)
                qnh = CInt(tblWeather(type).QnhNight)
            ElseIf Tod = 2 Then
                WindMax = CInt(tblWeather(type).WindMaxSpdDawn)
                Temp = CInt(tblWeather(type).TempDawn)
                qnh = CInt(tblWeather(type).QnhDawn)
            ElseIf Tod = 3 Then
                WindMax = CInt(tblWeather(type).WindMaxSpdDay)
                Temp = CInt(tblWeather(type).TempDay)
                qnh = CInt(tblWeather(type).QnhDay)
            End If


            If WindMax < 4 Then
                Wind = "VRB03KT "
            Else
                Wind = WindHeading & "/" & WindMax & "KT "
            End If

            DewPoint = GetDP(type, Temp)

            'variable fields
            Metar2 = Temp & "/" & DewPoint & " "

            If blnVersion = True Then
                weather = CreateCloud(type, CumulusHeight)
                rain = Precipitation(type, CumulusHeight, Temp)
            Else : weather = CreateCloudAF(tblWeather(type).FogEnd)
            End If

            If weather = "CAVOK " Then
                visstr = ""
            Else : visstr = Visibility(type)
            End If

            Dim hpaInHg As Single
            'transfer hPa to inHg: hPa * 0.02953 = inHg
            hpaInHg = 0.02953
            If blnKmSm = True Then
                Metar2art = "Q" & qnh & " "
                ' Building a report also overwrites txtForceQnh, although only a string is
                ' returned.
                txtForceQnh.Text = qnh
            Else
                Metar2art = "A" & CStr(Math.Round((qnh * hpaInHg), 2) * 100) & " "
                txtForceQnh.Text = Math.Round((qnh * hpaInHg), 2) * 100
            End If

            ColorCode = MilColCode(tblWeather(type).FogEnd, CumulusHeight)

            ' The trend still uses the selected flight's waypoint 0 departure rather than Time, so
            ' even a grid-only report depends on a selected flight.
            trendstring = GetTrend(type, fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart, Tod, type, CoordPoint)

            If blnAtis = True Then
                ' The report starts with a tab-indented SA marker, places the trend on a second
                ' tab-indented line and ends with "="; blnAtis chooses visibility and clouds or
                ' the MilColCode result, as in the ATIS.
                Metar1 = "  SA" & vbTab & EndMainName & ReportTimeString & Wind & visstr & rain & weather & Metar2 & Metar2art & vbNewLine & vbTab & trendstring & "="
            Else
                Metar1 = "  SA" & vbTab & EndMainName & ReportTimeString & Wind & ColorCode & rain & Metar2 & Metar2art & vbNewLine & vbTab & trendstring & "="
            End If

        Catch
        End Try

        ' Holds an empty string unless the last assignment inside the Try was reached.
        CreateMetar = Metar1
    End Function
End Class
