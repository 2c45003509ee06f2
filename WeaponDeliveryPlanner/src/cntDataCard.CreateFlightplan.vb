Imports System.Math
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region "Flightplan Section"
    Private Sub CreateFlightplan(ByVal Precision As Boolean)
        'creates a standard BMS flight plan int the Flightplan array.

        Dim blnSwitch As Boolean
        Dim fTemp As Single
        Dim PointA As Point
        Dim PointB As Point
        Dim FuelTotal As Integer
        Dim DTime As UInteger, ATime As UInteger
        Dim Dspeed As Integer
        Dim DAlt As Integer
        Dim intTemp1, intTemp2 As Integer
        Dim P As New clsPhyconst

        Dim x, y, z As Integer
        Dim c As Char
        Dim strNorth, strEast As String

        blnSwitch = False
        'Initialize the waypoints level
        Array.Clear(FlightPlan, 0, 24)
        ' All 24 entries are reset so unused ones read Action and Formation -1 and times 0.
        ' FlightPlan must hold at least 24 entries.
        For x = 0 To 23
            FlightPlan(x).Action = -1
            FlightPlan(x).Arrive = 0
            FlightPlan(x).Depart = 0
            FlightPlan(x).Formation = -1
        Next x
        Array.Clear(fclsMain.tblCampSTPT, 0, 23)

        PriStrikeStpt = -1
        SecStrikeStpt = -1
        TerStrikeStpt = -1
        QuaStrikeStpt = -1
        Try
            ' x indexes FlightPlan, tblCampSTPT and tblMissionSTPT as well as the waypoints, so
            ' each must be at least as long as the unit's waypoint list. Any exception ends the
            ' whole build in the Catch below.
            For x = 0 To fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints.Length - 1

                FlightPlan(x).Action = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).Action
                'section to actuate the ActionButton on every
                'class of weapon delivery if a Primary STPT is triggered
                'the rest is ignored
                'x = STPT index
                If FlightPlan(x).Action = 17 Then
                    ' The first action-17 waypoint becomes primary and the second secondary, and
                    ' only these two fill target data. The third sets the tertiary index; every
                    ' later one overwrites QuaStrikeStpt, so it ends as the last strike waypoint.
                    If PriStrikeStpt = -1 Then
                        'only the first strike is used =primary
                        PriStrikeStpt = x
                        z = fclsMain.GetObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).TargetID)
                        If z <> -1 Then
                            y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).TargetBuilding
                            Call FillPriTarget(True, z, y)
                        End If
                    ElseIf SecStrikeStpt = -1 Then
                        SecStrikeStpt = x
                        z = fclsMain.GetObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).TargetID)
                        If z <> -1 Then
                            y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).TargetBuilding
                            Call FillSecTarget(True, z, y)
                        End If
                    ElseIf TerStrikeStpt = -1 Then
                        'If there is already a secondary strike, the
                        'third is replacing the Ternary
                        TerStrikeStpt = x
                    Else
                        'same for the forth
                        QuaStrikeStpt = x
                    End If

                    ' This runs for every strike waypoint, so the pop-up, HADB and TOSS controls
                    ' are left on the last one. Their waypoint numbers are 1-based.
                    fclsMain.cntPopUp.numWaypoint.Value = x + 1
                    fclsMain.cntPopUp.STPTChange()
                    'Ensure correct DTC process
                    fclsMain.cntHADB.numWaypoint.Value = x + 1
                    fclsMain.cntHADB.STPTChange()
                    fclsMain.cntTOSS.numWaypoint.Value = x + 1
                    fclsMain.cntTOSS.STPTChange()
                End If

                FlightPlan(x).Arrive = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).Arrive
                FlightPlan(x).Depart = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).Depart
                'Calc heading,distance and Speed, based on the distance
                'with the waypoint before

                If x <> 0 Then
                    PointA.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x - 1).GridX
                    PointA.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x - 1).GridY
                    'point b is the next waypoint
                    PointB.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).GridX
                    PointB.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).GridY

                    ' A waypoint at grid 0,0 ends the loop and later entries keep their cleared
                    ' values, although the fuel pass below still walks numWaypoints.
                    If PointB.X = 0 And PointB.Y = 0 Then Exit For
                    'PB becomes PA when calculating next path
                    FlightPlan(x).Heading = Heading(PointA, PointB)

                    fTemp = Distance(PointA, PointB)
                    'Total distance is calculated back to nm from Feet...fTemp
                    FlightPlan(x).Distance = Math.Round(fTemp * P.FT_TO_NM, 1)

                    'Calculate the change in Autopilot speed
                    'according the FCS allocated times
                    'Calculate speed based on the allocated time and the distance

                    If blnSwitch = True Then
                        ' A leg starts at the previous waypoint's Depart time when that waypoint
                        ' departs later than it arrives, otherwise at its Arrive time. blnSwitch
                        ' carries that fact from the previous pass, so waypoint 0 always counts
                        ' from its Arrive time.
                        DTime = FlightPlan(x - 1).Depart
                    Else
                        DTime = FlightPlan(x - 1).Arrive
                    End If

                    If FlightPlan(x).Depart > FlightPlan(x).Arrive Then
                        blnSwitch = True
                    Else
                        blnSwitch = False
                    End If

                    ATime = FlightPlan(x).Arrive
                    ' Times are unsigned milliseconds, so a speed is only worked out when arrival
                    ' is later than the start; any other leg gets 999.
                    If ATime > DTime Then Dspeed = Speed(fTemp, DTime, ATime) Else Dspeed = 999
                    If FlightPlan(x).Action = 7 Then
                        DAlt = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x - 1).GridZ * 10
                        DAlt = DAlt / 2
                    Else : DAlt = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).GridZ * 10
                    End If
                    FlightPlan(x).Speed = RoundSpeed(Dspeed)

                End If
                'Altitude is transformed to BMS Units
                FlightPlan(x).Alt = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).GridZ * 10
                'Formation is stored 
                FlightPlan(x).Formation = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).Formation

                intTemp1 = fclsMain.cntPerformance.TasToIas(FlightPlan(x).Speed, FlightPlan(x).Alt)
                If Precision = True Then
                    fclsMain.cntDTC.GetCampFile()
                Else
                    'convert km to feet and round on top
                    fclsMain.tblCampSTPT(x).FalconX = (fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).GridY + 0.5) * P.KM_TO_FT
                    fclsMain.tblCampSTPT(x).FalconY = (fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).GridX + 0.5) * P.KM_TO_FT
                    fclsMain.tblCampSTPT(x).FalconZ = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).GridZ * 10
                    fclsMain.tblCampSTPT(x).Action = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(x).Action
                    fclsMain.tblCampSTPT(x).Distance = FlightPlan(x).Distance
                    fclsMain.tblCampSTPT(x).Track = FlightPlan(x).Heading
                    'Missionfile is not available, so fill it also
                    fclsMain.tblMissionSTPT(x).FalconX = fclsMain.tblCampSTPT(x).FalconX
                    fclsMain.tblMissionSTPT(x).FalconY = fclsMain.tblCampSTPT(x).FalconY
                    fclsMain.tblMissionSTPT(x).FalconZ = fclsMain.tblCampSTPT(x).FalconZ
                    fclsMain.tblMissionSTPT(x).Action = CStr(fclsMain.tblCampSTPT(x).Action)
                    fclsMain.tblMissionSTPT(x).Distance = fclsMain.tblCampSTPT(x).Distance
                    fclsMain.tblMissionSTPT(x).Track = fclsMain.tblCampSTPT(x).Track
                End If
                ' With no mission file loaded, the mission table mirrors the campaign coordinates
                ' and action on either branch above.
                If fclsMain.cntDTC.blnMissionDtcLoaded = False Then
                    'no mission data present, so mission data is filled from campaign data
                    fclsMain.tblMissionSTPT(x).FalconX = fclsMain.tblCampSTPT(x).FalconX
                    fclsMain.tblMissionSTPT(x).FalconY = fclsMain.tblCampSTPT(x).FalconY
                    fclsMain.tblMissionSTPT(x).FalconZ = fclsMain.tblCampSTPT(x).FalconZ
                    fclsMain.tblMissionSTPT(x).Action = CStr(fclsMain.tblCampSTPT(x).Action)
                End If

                'Here we will calculate the Halfway point for a PoP
                If x > 0 Then
                    Dim x2, y2 As Double
                    ' The halfway point is the midpoint of the leg in Falcon feet: a previous X of
                    ' 1000 and a current X of 3000 give 2000. Waypoint 0 gets no halfway point.
                    x2 = (fclsMain.tblCampSTPT(x).FalconX - fclsMain.tblCampSTPT(x - 1).FalconX) / 2
                    'Halfway point lies between the waypoint before and this waypoint
                    fclsMain.tblCampSTPT(x).HalfWayX = fclsMain.tblCampSTPT(x).FalconX - x2
                    'same calculations are performed for Y
                    y2 = (fclsMain.tblCampSTPT(x).FalconY - fclsMain.tblCampSTPT(x - 1).FalconY) / 2
                    fclsMain.tblCampSTPT(x).HalfWayY = fclsMain.tblCampSTPT(x).FalconY - y2
                End If

                'also calculate the North and East to display on target list
                Dim co As New clsCoordinates
                Dim str As String
                str = co.FeetToCoords(fclsMain.tblCampSTPT(x).FalconX, fclsMain.tblCampSTPT(x).FalconY)
                ' North is the text before the first "/" and East the text after it, so "A/B"
                ' gives "A" and "B". The last character is never tested, so without a "/" North
                ' loses it and East is empty.
                y = 1
                intTemp2 = str.Length
                Do While y <> intTemp2
                    c = CChar(Mid$(str, y, 1))
                    If c = "/" Then Exit Do
                    y = y + 1
                Loop
                strNorth = Mid$(str, 1, y - 1)
                strEast = Mid$(str, y + 1, intTemp2)

                fclsMain.tblCampSTPT(x).North = strNorth
                fclsMain.tblCampSTPT(x).East = strEast
                fclsMain.tblMissionSTPT(x).North = strNorth
                fclsMain.tblMissionSTPT(x).East = strEast
                FlightPlan(x).Latitude = strNorth
                FlightPlan(x).Longtitude = strEast
            Next x

            'Last calculations, need to enter the fuel rem at the end
            'base on the bingo fuel
            FuelTotal = AltnFuel
            ' Fuel is filled backwards from the last waypoint. Each waypoint gets the fuel still
            ' needed on arrival, then the burn of the leg flown into it is added: 20 lb/nm up to
            ' 5000 ft, 15 up to 25000 ft and 10 above. An action-4 waypoint restarts the sum at
            ' AltnFuel. Example: AltnFuel 1500 and a 40 nm last leg at 20000 ft give 1500 at the
            ' last waypoint and 2100 at the one before.
            For y = fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints - 1 To 0 Step -1
                If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(y).Action = 4 Then FuelTotal = AltnFuel
                FlightPlan(y).Fuel = FuelTotal
                If FlightPlan(y).Alt <= 5000 Then 'enter the fuel consumption in the flightplan 20lbs per nm if Alt below 5kft
                    FuelTotal = FuelTotal + (20 * FlightPlan(y).Distance)

                ElseIf FlightPlan(y).Alt > 5000 And FlightPlan(y).Alt <= 25000 Then 'same but 15 per nm for Alt between 5 and 25 kft
                    FuelTotal = FuelTotal + (15 * FlightPlan(y).Distance)

                ElseIf FlightPlan(y).Alt > 25000 Then
                    FuelTotal = FuelTotal + (10 * FlightPlan(y).Distance)
                End If
            Next y
            'setting to both with flightplan active
            fclsMain.cntPopUp.strDTC = "Both"
            fclsMain.cntHADB.strDTC = "Both"
            fclsMain.cntTOSS.strDTC = "Both"

        Catch ex As Exception
            ' Any exception leaves the tables partly filled and skips setting strDTC to "Both".
            MessageBox.Show("Create Flightplan", "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Writes target coordinates into STPT with action -1. With a mission file loaded, both tables
    ''' change and the saved flags clear; in campaign mode the campaign table changes. Both blocks
    ''' can run in one call.
    ''' </summary>
    Private Sub SetTargetSTPTs(ByVal STPT As Integer, ByRef FeetX As Single, ByVal FeetY As Single, ByVal North As String, ByRef East As String)
        'in case a flightplan is loaded, calculations are done
        'For TGT coordinate, callsign is replaced by the target
        If fclsMain.cntDTC.blnMissionDtcLoaded = True Then
            fclsMain.tblMissionSTPT(STPT).FalconX = FeetX
            fclsMain.tblMissionSTPT(STPT).FalconY = FeetY
            fclsMain.tblMissionSTPT(STPT).North = North
            fclsMain.tblMissionSTPT(STPT).East = East
            fclsMain.tblMissionSTPT(STPT).Action = -1
            'call the filling process
            fclsMain.tblCampSTPT(STPT).FalconX = FeetX
            fclsMain.tblCampSTPT(STPT).FalconY = FeetY
            fclsMain.tblCampSTPT(STPT).North = North
            fclsMain.tblCampSTPT(STPT).East = East
            fclsMain.tblCampSTPT(STPT).Action = -1

            fclsMain.cntDTC.FillLabelsSTPT()
            fclsMain.cntDTC.blnCallsignSaved = False
            fclsMain.cntDTC.blnMissionSaved = False
            'so saved labels are removed
            fclsMain.cntDTC.Check_Saved_Status()
        End If
        If blnCampaign = True Then
            fclsMain.tblCampSTPT(STPT).FalconX = FeetX
            fclsMain.tblCampSTPT(STPT).FalconY = FeetY
            fclsMain.tblCampSTPT(STPT).North = North
            fclsMain.tblCampSTPT(STPT).East = East
            fclsMain.tblCampSTPT(STPT).Action = -1
            fclsMain.cntDTC.FillLabelsSTPT()
            fclsMain.cntDTC.blnCallsignSaved = False
            'so saved labels are removed
            fclsMain.cntDTC.Check_Saved_Status()
        End If
    End Sub

    Private Function Heading(ByVal StartPoint As Point, ByVal EndPoint As Point) As Single
        Dim LegX, LegY As Single
        Dim Temp1 As Single
        Dim Temp2 As Single
        Dim Head As Single

        ' The heading is measured clockwise from grid +Y, with +X at 90. A leg straight along +Y
        ' gives 360, not 0, and a zero-length leg gives 180. Example: a leg of +1,+1 gives 45 and
        ' one of -1,-1 gives 225.
        If EndPoint.X > StartPoint.X Then
            LegX = StartPoint.X - EndPoint.X
            If EndPoint.Y > StartPoint.Y Then
                LegY = EndPoint.Y - StartPoint.Y
                Temp2 = Atan(LegY / LegX)
                Temp1 = Temp2 * P.RTD
                Head = 90 + Temp1
            Else
                LegY = StartPoint.Y - EndPoint.Y
                Temp2 = Atan(LegY / LegX)
                Temp1 = Temp2 * P.RTD
                Head = 90 - Temp1
            End If
        ElseIf EndPoint.X = StartPoint.X Then
            If EndPoint.Y > StartPoint.Y Then
                Head = 360
            Else : Head = 180
            End If

        ElseIf EndPoint.X < StartPoint.X Then
            LegX = EndPoint.X - StartPoint.X
            If EndPoint.Y > StartPoint.Y Then
                LegY = EndPoint.Y - StartPoint.Y
                Temp2 = Atan(LegY / LegX)
                Temp1 = Temp2 * P.RTD
                Head = 270 - Temp1
            Else
                LegY = StartPoint.Y - EndPoint.Y
                Temp2 = Atan(LegY / LegX)
                Temp1 = Temp2 * P.RTD
                Head = 270 + Temp1
            End If
        End If
        Return Head
    End Function

    Private Function Distance(ByVal StartPoint As Point, ByVal EndPoint As Point) As Single
        Dim fTemp0, fTemp1 As Single

        Dim PointC As New PointF
        Dim PointA As New PointF
        Dim P As New clsPhyconst
        'Store as feet
        PointA.X = StartPoint.X * P.KM_TO_FT
        PointA.Y = StartPoint.Y * P.KM_TO_FT
        PointC.X = EndPoint.X * P.KM_TO_FT
        PointC.Y = EndPoint.Y * P.KM_TO_FT

        ' This is the straight-line distance in feet between two grid points: a leg of 3 by 4 grid
        ' units is 5 times KM_TO_FT.
        fTemp0 = PointC.X - PointA.X
        fTemp1 = PointC.Y - PointA.Y
        Return (Sqrt(fTemp0 ^ 2 + fTemp1 ^ 2))

    End Function

    Private Function Speed(ByVal Dist As Single, ByVal StartTime As UInteger, ByVal EndTime As UInteger) As Integer
        Dim fTemp0, fSpeed As Single
        Dim secs As UInteger
        'Calculates the speed based on distance in feet and time in milliseconds
        'Speed will be calculated with
        'reference from the starttime which is the last waypoint time
        'Ts=D/Ttot
        '(ft/sec -> kts) V kts= ft/sec / 6076.21 * 3600
        If EndTime <> 0 Then
            secs = EndTime - StartTime
            'Rounding off second
            secs = secs / 1000
            If secs = 0 Then
                Speed = 999
            Else
                fTemp0 = Dist / secs
                fSpeed = fTemp0 / 6076.21
                Speed = fSpeed * 3600
            End If
        Else : Speed = 0
        End If
    End Function
    ''' <summary>
    ''' Cuts the speed down to a multiple of 5: 437 gives 435, 432 gives 430 and 999 gives 995.
    ''' </summary>
    Private Function RoundSpeed(ByVal Speed As Integer) As Integer
        Dim NSpeed As Integer = 0
        Dim f0, f1 As Double
        'this will round the speed to the nearest 5 or 10
        f0 = Speed / 10
        'to get the, if any, decimal
        f1 = f0 Mod 2
        If f1 >= 1 Then f1 = f1 - 1
        'now get the natural value
        NSpeed = f0 - f1
        If f1 < 0.5 Then
            'rounds down
            f1 = 0
        ElseIf f1 >= 0.5 And f1 < 1 Then
            f1 = 0.5
        End If
        Return ((NSpeed + f1) * 10)
    End Function
    Private Function RoundMach(ByVal Speed As Integer, ByVal Alt As Integer) As String
        Dim m As Single
        Dim v As String
        m = fclsMain.cntPerformance.TasToMach(Speed, Alt)
        m = Math.Round(m, 2)
        ' Below Mach 0.6 the value shows as ".xx"; otherwise it shows two decimals such as ".85".
        ' Either way it is followed by " / ".
        If m < 0.6 Then
            v = ".xx / "
        Else
            v = Format(m, ".#0") & " / "
        End If
        Return v
    End Function
    Private Function Headwind(ByVal Wpt As Integer) As Integer
        Dim dtemp0, dtemp1 As Integer
        Dim Temp0, Temp1, Temp2 As Integer
        Dim Temp3, Temp4, Temp5, Temp6, Temp7 As Integer
        Dim HW As Integer
        ' Without weather data the headwind is 0.
        If blnWth = False Then Return 0

        Temp0 = BasicWeather.ShiftTime(0) '@00:00
        Temp1 = BasicWeather.ShiftTime(1) '@00:00
        Temp2 = BasicWeather.ShiftTime(2) '@00:00
        Temp3 = BasicWeather.ShiftTime(3) '@00:00
        Temp4 = BasicWeather.ShiftTime(4) '@00:00
        Temp5 = BasicWeather.ShiftType(0)
        Temp6 = BasicWeather.ShiftType(1)
        Temp7 = BasicWeather.ShiftType(2)

        Temp5 = BasicWeather.ShiftType(3)
        Temp5 = BasicWeather.ShiftType(4)

        'define which weather area for heading/speed will be chosen
        Dim WthRegion As Integer
        ' The region index is the first weather entry's Type minus one, never below 0.
        WthRegion = tblWeather(0).Type - 1
        If WthRegion < 0 Then WthRegion = 0

        dtemp1 = FlightPlan(Wpt).Heading  'the heading of the inbound waypoint
        Temp3 = tblWeather(WthRegion).WindDir
        Temp4 = tblWeather(WthRegion).WindMaxSpdDay
        dtemp0 = dtemp1 - Temp3
        HW = Cos(dtemp0 * PI / 180) * Temp4
        Return HW
    End Function
    Private Function TargetStpt() As Integer
        'returns the first Strike WPT number
        Dim WPTIndex, Lastwpt As Integer
        Dim WPTAct As Integer
        'assumin that the first waypoint is half the total count find the first strike waypoint
        Lastwpt = (fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints.Length / 2)
        'Actions >=9 are the possible bombing action number
        For WPTIndex = 0 To (fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints.Length - 1)
            WPTAct = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(WPTIndex).Action
            If WPTAct >= 9 Then
                'we got it!
                Lastwpt = WPTIndex
                Exit For
            End If
        Next
        Return Lastwpt
    End Function

#End Region

#Region "Load/Save"
    ''' <summary>
    ''' The format follows the extension, matched case-sensitively against ".jpg", ".bmp" and
    ''' ".png". Any other extension, ".JPG" included, saves nothing and returns False.
    ''' </summary>
    Private Function SaveData(ByVal fName As String) As Boolean
        Dim B As Bitmap
        Dim strExt As String
        SaveData = False
        B = Nothing
        strExt = IO.Path.GetExtension(fName)
        B = CreateJpgData()
        If Not IsNothing(B) Then
            If strExt = ".jpg" Then
                SaveImage(B, fName, Imaging.ImageFormat.Jpeg)
                SaveData = True
            ElseIf strExt = ".bmp" Then
                SaveImage(B, fName, Imaging.ImageFormat.Bmp)
                SaveData = True
            ElseIf strExt = ".png" Then
                SaveImage(B, fName, Imaging.ImageFormat.Png)
                SaveData = True
            End If
        End If
        If Not IsNothing(B) Then B.Dispose()
        Return SaveData
    End Function

    Private Function SaveDataA5Left(ByVal fName As String) As Boolean
        Dim B As Bitmap
        Dim strExt As String
        SaveDataA5Left = False
        strExt = IO.Path.GetExtension(fName)
        B = CreateJpgData()
        ' An odd width rounds half to even: 2481 gives 1240.
        Dim Width As Integer = pnlPage_1.BackgroundImage.Width / 2
        Dim Height As Integer = pnlPage_1.BackgroundImage.Height

        'Create a bitmap with specified size (half the printer size which is A4)
        Dim bmp As New Bitmap(Width, Height)

        'Create a Graphic object from the bitmap. The Graphic object will do the drawing
        Dim g As Graphics = Graphics.FromImage(bmp)

        'Define a rectangle with the desired window from the bitmap
        Dim rectSource As New Rectangle(0, 0, Width, Height)

        'Destination region where we will put the desired window from the bitmap
        Dim rectDestination As New Rectangle(0, 0, Width, Height)

        'Draw the desired region from the bitmap on the Graphic object
        g.DrawImage(B, rectDestination, rectSource, GraphicsUnit.Pixel)
        g.Dispose()

        If strExt = ".jpg" Then
            SaveImage(bmp, fName, Imaging.ImageFormat.Jpeg)
            SaveDataA5Left = True
        ElseIf strExt = ".bmp" Then
            SaveImage(bmp, fName, Imaging.ImageFormat.Bmp)
            SaveDataA5Left = True
        ElseIf strExt = ".png" Then
            SaveImage(bmp, fName, Imaging.ImageFormat.Png)
            SaveDataA5Left = True
        End If

        bmp.Dispose()
        B.Dispose()
        Return SaveDataA5Left
    End Function

    Private Function SaveDataA5Right(ByVal fName As String) As Boolean
        Dim B As Bitmap
        Dim strExt As String
        SaveDataA5Right = False
        strExt = IO.Path.GetExtension(fName)
        B = CreateJpgData()
        Dim Width As Integer = pnlPage_1.BackgroundImage.Width / 2
        Dim Height As Integer = pnlPage_1.BackgroundImage.Height

        'Create a bitmap with specified size (half the printer size which is A4)
        Dim bmp As New Bitmap(Width, Height)

        'Create a Graphic object from the bitmap. The Graphic object will do the drawing
        Dim g As Graphics = Graphics.FromImage(bmp)

        'Define a rectangle with the desired window from the bitmap
        Dim rectSource As New Rectangle(Width, 0, Width, Height)

        'Destination region where we will put the desired window from the bitmap
        Dim rectDestination As New Rectangle(0, 0, Width, Height)

        'Draw the desired region from the bitmap on the Graphic object
        g.DrawImage(B, rectDestination, rectSource, GraphicsUnit.Pixel)
        g.Dispose()

        If strExt = ".jpg" Then
            SaveImage(bmp, fName, Imaging.ImageFormat.Jpeg)
            SaveDataA5Right = True
        ElseIf strExt = ".bmp" Then
            SaveImage(bmp, fName, Imaging.ImageFormat.Bmp)
            SaveDataA5Right = True
        ElseIf strExt = ".png" Then
            SaveImage(bmp, fName, Imaging.ImageFormat.Png)
            SaveDataA5Right = True
        End If
        bmp.Dispose()
        B.Dispose()
        Return SaveDataA5Right
    End Function

#End Region

End Class
