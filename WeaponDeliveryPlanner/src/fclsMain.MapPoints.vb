' Derives map geometry for the main form: offset points around a steerpoint, leg midpoints with
' track and distance, the world position under the mouse, bounding boxes for the flight plan and
' for a flight, and tables of search radars. Mouse events on cntMap feed MousePos, MapPoint and
' MapZoom into SetPosLabels, which fills CurPos and CurFeet. MeasurePoints and the right-click
' menu then read CurFeet, so a click uses the position set by the last move or wheel event. The
' steerpoint tables tblCampSTPT and tblMissionSTPT are shared form state that several methods here
' read and update in place.
Option Strict Off
Option Explicit On

Imports DorveTo

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the VIP or VRP offset points by projecting a bearing and range from one campaign
    ''' steerpoint through cntPopUp.NewPos_N and NewPos_E, whose results become the X and Y of each
    ''' point. Modesel 1 fills the VIP set and Modesel 2 the VRP set; any other value leaves the
    ''' points and NavOffsetStpt as they were.
    ''' </summary>
    Private Sub SetNavOffsets()
        Dim STPT_ As Integer
        Dim BEARING_ As Double
        Dim Range_ As Double

        Dim STPT__2 As Integer
        Dim BEARING__2 As Double
        Dim Range__2 As Double

        Dim STPT__3 As Integer
        Dim BEARING__3 As Double
        Dim Range__3 As Double

        Dim STPT__4 As Integer
        Dim BEARING__4 As Double
        Dim Range__4 As Double

        Dim BEARING_1 As Double
        Dim STPT_1 As Integer
        Dim Range_1 As Double

        Dim BEARING_2 As Double
        Dim Range_2 As Double
        Dim STPT_2 As Integer

        Dim BEARING_3 As Double
        Dim Range_3 As Double
        Dim STPT_3 As Integer

        Dim BEARING_4 As Double
        Dim Range_4 As Double
        Dim STPT_4 As Integer

        ' Each bearing is multiplied by P.DTR as it is read, so NewPos_N and NewPos_E receive it
        ' in that scaled form, while ranges are passed as stored.
        STPT_ = CampNavOffsets.VIP.Stpt
        BEARING_ = CampNavOffsets.VIP.Bearing * P.DTR
        Range_ = CampNavOffsets.VIP.Range
        STPT__2 = CampNavOffsets.VIPPUP.Stpt
        BEARING__2 = CampNavOffsets.VIPPUP.Bearing * P.DTR
        Range__2 = CampNavOffsets.VIPPUP.Range
        STPT__3 = CampNavOffsets.VRP.Stpt
        BEARING__3 = CampNavOffsets.VRP.Bearing * P.DTR
        Range__3 = CampNavOffsets.VRP.Range
        STPT__4 = CampNavOffsets.VRPPUP.Stpt
        BEARING__4 = CampNavOffsets.VRPPUP.Bearing * P.DTR
        Range__4 = CampNavOffsets.VRPPUP.Range

        STPT_1 = CampNavOffsets.OA1_1.Stpt
        BEARING_1 = CampNavOffsets.OA1_1.Bearing * P.DTR
        Range_1 = CampNavOffsets.OA1_1.Range
        STPT_2 = CampNavOffsets.OA2_1.Stpt
        BEARING_2 = CampNavOffsets.OA2_1.Bearing * P.DTR
        Range_2 = CampNavOffsets.OA2_1.Range

        STPT_3 = CampNavOffsets.OA1_2.Stpt
        BEARING_3 = CampNavOffsets.OA1_2.Bearing * P.DTR
        Range_3 = CampNavOffsets.OA1_2.Range
        STPT_4 = CampNavOffsets.OA2_2.Stpt
        BEARING_4 = CampNavOffsets.OA2_2.Bearing * P.DTR
        Range_4 = CampNavOffsets.OA2_2.Range

        If CampNavOffsets.Modesel = 1 Then
            ' The one-based steerpoint number from the VIP entry becomes a table index clamped to
            ' 0..24: Stpt 5 gives index 4, Stpt 0 or below gives 0, and Stpt 30 gives 24.
            If STPT_ <= 0 Then
                NavOffsetStpt = 0
            ElseIf STPT_ < 25 Then
                NavOffsetStpt = STPT_ - 1
            Else
                NavOffsetStpt = 24
            End If

            ' All four points in this mode share the anchor chosen from the VIP entry. CInt rounds
            ' each range to the nearest whole number before projection, with halves going to the
            ' even neighbour.
            pntVIP.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_, CInt(Range_))
            pntVIP.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_, CInt(Range_))
            pntPUP.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING__2, CInt(Range__2))
            pntPUP.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING__2, CInt(Range__2))
            pntOA1.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_1, CInt(Range_1))
            pntOA1.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_1, CInt(Range_1))
            pntOA2.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_2, CInt(Range_2))
            pntOA2.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_2, CInt(Range_2))

        ElseIf CampNavOffsets.Modesel = 2 Then
            ' This is the same clamp as in mode 1, but the anchor comes from the VRP entry's Stpt.
            If STPT__3 <= 0 Then
                NavOffsetStpt = 0
            ElseIf STPT__3 < 25 Then
                NavOffsetStpt = STPT__3 - 1
            Else
                NavOffsetStpt = 24
            End If

            pntVRP.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING__3, CInt(Range__3))
            pntVRP.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING__3, CInt(Range__3))
            ' pntPUP, pntOA1 and pntOA2 are also written in mode 1, so whichever mode ran last
            ' owns their values.
            pntPUP.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING__4, CInt(Range__4))
            pntPUP.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING__4, CInt(Range__4))
            pntOA1.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_3, CInt(Range_3))
            pntOA1.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_3, CInt(Range_3))
            pntOA2.X = cntPopUp.NewPos_N(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_4, CInt(Range_4))
            pntOA2.Y = cntPopUp.NewPos_E(tblCampSTPT(NavOffsetStpt).FalconX, tblCampSTPT(NavOffsetStpt).FalconY, BEARING_4, CInt(Range_4))
        End If
    End Sub

    ''' <summary>
    ''' For each consecutive pair of campaign steerpoints, stores on the first of the pair the
    ''' midpoint, track and distance that P.HalfWay, P.Track and P.Distance return for the leg to
    ''' the next point. The last entry keeps its old leg fields, and a table with fewer than two
    ''' entries skips the loop entirely.
    ''' </summary>
    Public Sub CallsignHalfPoints()
        Dim STPT As Integer
        Dim PT1 As PointF
        Dim PT2 As PointF
        Dim HalfWayPoint As PointF

        For STPT = 0 To tblCampSTPT.Count - 2
            PT1.X = tblCampSTPT(STPT).FalconX
            PT1.Y = tblCampSTPT(STPT).FalconY
            PT2.X = tblCampSTPT(STPT + 1).FalconX
            PT2.Y = tblCampSTPT(STPT + 1).FalconY
            HalfWayPoint = P.HalfWay(PT1, PT2)
            tblCampSTPT(STPT).HalfWayX = HalfWayPoint.X
            tblCampSTPT(STPT).HalfWayY = HalfWayPoint.Y
            ' Track is stored in degrees, as for the mission table.
            tblCampSTPT(STPT).Track = P.Track(PT1, PT2)
            tblCampSTPT(STPT).Distance = P.Distance(PT1, PT2)
        Next STPT
    End Sub
    ''' <summary>
    ''' Does the same leg computation for the mission table, except that a leg whose start has a
    ''' FalconX of 0 is skipped, so that entry keeps whatever HalfWay, Track and Distance values it
    ''' had before.
    ''' </summary>
    Public Sub MissionHalfPoints()
        Dim STPT As Integer
        Dim PT1 As PointF
        Dim PT2 As PointF
        Dim HalfWayPoint As PointF

        For STPT = 0 To tblMissionSTPT.Count - 2
            PT1.X = tblMissionSTPT(STPT).FalconX
            PT1.Y = tblMissionSTPT(STPT).FalconY
            PT2.X = tblMissionSTPT(STPT + 1).FalconX
            PT2.Y = tblMissionSTPT(STPT + 1).FalconY
            ' Only the start point is tested; a leg ending at a point with FalconX 0 is still
            ' computed.
            If PT1.X = 0 Then
                Continue For
            End If
            HalfWayPoint = P.HalfWay(PT1, PT2)
            tblMissionSTPT(STPT).HalfWayX = HalfWayPoint.X
            tblMissionSTPT(STPT).HalfWayY = HalfWayPoint.Y
            tblMissionSTPT(STPT).Track = P.Track(PT1, PT2)
            tblMissionSTPT(STPT).Distance = P.Distance(PT1, PT2)
        Next STPT
    End Sub
    ''' <summary>
    ''' Converts a north/east position to pixel offsets from an upper-left corner, with both results
    ''' multiplied by the scale factor. Y grows as North falls below the corner's north value, and X
    ''' grows as East exceeds the corner's east value. For example, a corner north of 1000, North
    ''' 900 and scale 0.5 give Y = 50.
    ''' </summary>
    Private Function ScalePointToMap(ByVal dblUpperL_N As Double, ByVal dblUpperL_E As Double, ByVal North As Double, ByVal East As Double, ByVal dblscalefactor As Double) As Point
        'get pixel value
        'display it
        If North = 0 Or East = 0 Then
            ScalePointToMap.X = 0
            ScalePointToMap.Y = 0
            Exit Function
        End If

        ScalePointToMap.Y = CInt((dblUpperL_N - North) * dblscalefactor)
        ScalePointToMap.X = CInt((East - dblUpperL_E) * dblscalefactor)

    End Function
    ''' <summary>
    ''' Mod on a Double keeps fractions, so 4 gives True, while 3 and 3.5 (remainder 1.5) give
    ''' False.
    ''' </summary>
    Public Function IsEven(ByVal Number As Double) As Boolean
        IsEven = Number Mod 2 = 0
    End Function
    ''' <summary>
    ''' Turns the mouse position into world units, feet, coordinate text and terrain height and
    ''' writes them to the status labels. It also stores CurPos and CurFeet for MeasurePoints and
    ''' the right-click menu, then calls MouseContact.
    ''' </summary>
    Sub SetPosLabels()
        Dim North, East As String
        Dim mapWidth As Integer
        Dim worldWidth As Integer
        Dim worldHeight As Integer
        Dim zoom As Integer
        Dim TactPosX As Integer
        Dim TactPosY As Integer
        Dim MapPosX As Integer
        Dim MapPosY As Integer
        Dim scalefactor As Double
        Dim objC As New clsCoordinates
        Dim Coords As String

        lblZoom.Text = CStr(MapZoom)
        lblOrig.Text = "X: " & CStr(MapPoint.X) & " Y: " & CStr(MapPoint.Y)
        lblMouse.Text = "X: " & CStr(MousePos.X) & " Y: " & CStr(MousePos.Y)
        scalefactor = cntMap.ZoomFactor
        ' Dividing the pixel position by the control's zoom factor gives the mouse offset in
        ' unzoomed image pixels, which is then added to the origin MapPoint.
        TactPosX = CInt(MousePos.X / scalefactor)
        TactPosY = CInt(MousePos.Y / scalefactor)

        ' Without an image, the map width falls back to 2048.
        If IsNothing(cntMap.Image) = False Then
            mapWidth = cntMap.Image.Width
        Else
            mapWidth = 2048
        End If

        ' The world width comes from the first campaign entry's TheaterSizeX. A value under 1024,
        ' or a missing entry, falls back to 2048 or 1024 according to blnLargeThr, and Math.Max
        ' then keeps the width at 1024 or more.
        If IsNothing(CampaignTable(0)) = False Then
            If CampaignTable(0).TheaterSizeX < 1024 Then
                If blnLargeThr Then
                    worldWidth = 2048
                Else
                    worldWidth = 1024
                End If
            Else
                worldWidth = CampaignTable(0).TheaterSizeX
            End If
        Else
            If blnLargeThr Then
                worldWidth = 2048
            Else
                worldWidth = 1024
            End If
        End If
        worldWidth = Math.Max(worldWidth, 1024)

        worldHeight = worldWidth
        ' zoom is the whole-number ratio of image pixels to world units. For example, a 4096-pixel
        ' image on a 1024-wide world gives zoom 4, and an origin X of 400 with a mouse offset of
        ' 200 gives MapPosX = 600 / 4 = 150.
        zoom = CInt(mapWidth / worldWidth)
        MapPosX = CInt((MapPoint.X + TactPosX) / zoom)
        MapPosY = CInt((MapPoint.Y + TactPosY) / zoom)

        CurPos.X = MapPosX
        ' The world is taken as square and Y is flipped, so image Y grows downward while CurPos.Y
        ' grows upward: MapPosY 100 on a 1024 world gives CurPos.Y 924.
        CurPos.Y = worldHeight - MapPosY
        lblPos.Text = "X: " & CInt(CurPos.X) & " Y: " & CInt(CurPos.Y)

        ' The axes swap when scaling to feet: CurFeet.X comes from the vertical world position and
        ' CurFeet.Y from the horizontal one, as in ReadSearchRadars. The feet label prints
        ' CurFeet.Y under X, so that label still follows the map's horizontal axis.
        CurFeet.Y = CurPos.X * P.KM_TO_FT
        CurFeet.X = CurPos.Y * P.KM_TO_FT
        lblFeet.Text = "X: " & CurFeet.Y & " Y: " & CurFeet.X

        Coords = objC.FeetToCoords(CStr(CurFeet.X), CStr(CurFeet.Y))
        North = objC.GetNorthDeg(Coords)
        East = objC.GetEastDeg(Coords)
        lblCoordinates.Text = "N " & North & " - E " & East

        If terrainLoaded Then
            ' Terrain height is requested only once terrainLoaded is set; it is rounded to whole
            ' feet and followed by an apostrophe.
            lblElv.Text = CStr(System.Math.Round(GetTerrainHeight(CurFeet.X, CurFeet.Y), 0)) & "'"
        Else
            lblElv.Text = "No L2"
        End If

        MouseContact()

    End Sub

    ''' <summary>
    ''' Returns the first of 14 PPT slots (indexes 0..13) whose Code is "0" or empty. It reads the
    ''' campaign table when cntDTC.blnCamp_TE is set and the mission table otherwise, and returns 14
    ''' when all slots are filled.
    ''' </summary>
    Function CheckLastPPT()

        Dim Count As Integer = 0

        If cntDTC.blnCamp_TE = True Then
            Do Until Count = 14
                If tblCampPPT(Count).Code = "0" Or tblCampPPT(Count).Code = "" Then
                    Return Count
                End If
                Count = Count + 1
            Loop
        Else
            Do Until Count = 14
                If tblMissionPPT(Count).Code = "0" Or tblMissionPPT(Count).Code = "" Then
                    Return Count
                End If
                Count = Count + 1
            Loop
        End If

        Return Count

    End Function
    ''' <summary>
    ''' Returns the centre of the box bounding campaign steerpoints 0..24, with X the midpoint of
    ''' FalconX and Y the midpoint of FalconY. Entry 0 seeds all four bounds as it stands, while
    ''' entries 1..24 with a zero coordinate are left out on that axis only. For example, FalconY
    ''' values 100 and 300 give N 300, S 100 and Y = 100 + 200 / 2 = 200.
    ''' </summary>
    Public Function FltplanCenter() As PointF

        Dim N, S As Single
        Dim E, W As Single
        Dim NS As Single
        Dim WE As Single
        Dim STPT As Integer
        N = tblCampSTPT(0).FalconY
        S = tblCampSTPT(0).FalconY
        E = tblCampSTPT(0).FalconX
        W = tblCampSTPT(0).FalconX

        ' The loop reads up to index 24 whatever tblCampSTPT.Count is, so the table needs at least
        ' 25 entries.
        For STPT = 1 To 24

            If tblCampSTPT(STPT).FalconY <> 0 Then
                If tblCampSTPT(STPT).FalconY > N Then
                    N = tblCampSTPT(STPT).FalconY
                End If
                If tblCampSTPT(STPT).FalconY < S Then
                    S = tblCampSTPT(STPT).FalconY
                End If
            End If

            If tblCampSTPT(STPT).FalconX <> 0 Then
                If tblCampSTPT(STPT).FalconX > E Then
                    E = tblCampSTPT(STPT).FalconX
                End If
                If tblCampSTPT(STPT).FalconX < W Then
                    W = tblCampSTPT(STPT).FalconX
                End If
            End If

        Next

        NS = S + (N - S) / 2
        WE = W + (E - W) / 2

        FltplanCenter.X = WE
        FltplanCenter.Y = NS

    End Function
    ''' <summary>
    ''' Returns one corner of the box around a flight's waypoints: the north-west corner when NW_SE
    ''' is True, otherwise the south-east one. Grid values are doubled and Y is flipped against
    ''' GameWorldH. So GridX 10..40 and GridY 5..20 with GameWorldH 2048 give NW (20, 2008) and SE
    ''' (80, 2038).
    ''' </summary>
    Public Function FindFlightPoints(ByVal Flight As Integer, ByVal NW_SE As Boolean) As Point
        Dim MaxX As Single
        Dim MaxY As Single
        Dim MinX As Single
        Dim MinY As Single
        Dim Waypoint As Integer

        Dim Pt_NW As Point
        Dim Pt_SE As Point

        Dim tmpX As Single
        Dim tmpY As Single

        ' MinX and MinY start at 1024, and MaxX and MaxY at zero. With no waypoints, NW is
        ' therefore (2048, GameWorldH) and SE is (0, GameWorldH - 2048).
        MinY = 1024
        MinX = 1024

        For Waypoint = 0 To FlightTable(Flight).numWaypoints - 1
            tmpY = FlightTable(Flight).waypoints(Waypoint).GridY
            If MaxY < tmpY Then MaxY = tmpY
        Next

        For Waypoint = 0 To FlightTable(Flight).numWaypoints - 1
            tmpX = FlightTable(Flight).waypoints(Waypoint).GridX
            If MinX > tmpX Then MinX = tmpX
        Next

        ' Doubling happens after the scans, so the comparisons use raw grid values.
        MaxY *= 2
        MinX *= 2

        Pt_NW.X = CInt(MinX)
        Pt_NW.Y = CInt(GameWorldH - MaxY)

        For Waypoint = 0 To FlightTable(Flight).numWaypoints - 1
            tmpY = FlightTable(Flight).waypoints(Waypoint).GridY
            If MinY > tmpY Then MinY = tmpY
        Next

        For Waypoint = 0 To FlightTable(Flight).numWaypoints - 1
            tmpX = FlightTable(Flight).waypoints(Waypoint).GridX
            If MaxX < tmpX Then MaxX = tmpX
        Next

        MinY *= 2
        MaxX *= 2

        Pt_SE.X = CInt(MaxX)
        Pt_SE.Y = CInt(GameWorldH - MinY)

        If NW_SE = True Then
            Return Pt_NW
        Else
            Return Pt_SE
        End If
    End Function
    ''' <summary>
    ''' Resting the mouse on the map group hides lsbSelect and lsbTanker, which closes an open
    ''' right-click menu.
    ''' </summary>
    Private Sub grpMap_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpMap.MouseHover
        lsbSelect.Visible = False
        lsbTanker.Visible = False
    End Sub

    ''' <summary>
    ''' Moving over the map, or turning the wheel that zooms it, keeps MousePos, MapPoint and
    ''' MapZoom with the map control and updates the position labels.
    ''' </summary>
    Private Sub cntMap_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cntMap.MouseMove, cntMap.MouseWheel
        MousePos = e.Location
        MapPoint = cntMap.Origin
        MapZoom = cntMap.ZoomFactor
        ' SetPosLabels reads the three fields just set, so they must be updated before this call.
        SetPosLabels()
    End Sub

    ''' <summary>
    ''' A left click while measuring sets a measure point, a right click opens lsbSelect (PPT,
    ''' Line 1-4, Set Bullseye) at the mouse. Both take positions in grpMap, the labels' parent.
    ''' </summary>
    Private Sub cntMap_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cntMap.MouseClick
        If e.Button = MouseButtons.Left Then
            If blnMeasure Then MeasurePoints(e.X + cntMap.Left, e.Y + cntMap.Top)
        ElseIf e.Button = MouseButtons.Right Then
            FixFeet = CurFeet ' the spot a PPT is added at (fclsPPT)
            lsbSelect.Location = New Point(e.X + cntMap.Left, e.Y + cntMap.Top)
            lsbSelect.Visible = True
            lsbSelect.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Steps through a three-click cycle: the first call sets Point1, and the second sets Point2
    ''' and shows the track and distance between them. The third hides every measuring label and
    ''' clears both flags without placing a point. Positions come from CurFeet, while MouseX and
    ''' MouseY only place the labels.
    ''' </summary>
    Public Sub MeasurePoints(ByVal MouseX As Integer, ByVal MouseY As Integer)

        Dim Trk As Integer
        Dim Dist As Decimal
        Dim North, East As String
        Dim Coords As String

        If blnPoint1 = True And blnPoint2 = True Then
            blnPoint1 = False
            blnPoint2 = False
            lblPoint1.Visible = False
            lblPoint2.Visible = False
            lblCoords1.Visible = False
            lblCoords2.Visible = False
            lblTrackDist.Visible = False
            Exit Sub
        End If


        ' The coordinate text is computed before the branch so that both point branches can use
        ' it.
        Coords = C.FeetToCoords(CStr(CurFeet.X), CStr(CurFeet.Y))
        North = C.GetNorthDeg(Coords)
        East = C.GetEastDeg(Coords)

        If blnPoint1 = False Then

            blnPoint1 = True
            ' Labels sit a fixed pixel offset from the click: the marker 10 px left and 3 px up,
            ' the coordinate text 70 px left and 14 px up.
            lblPoint1.Location = New Point(MouseX - 10, MouseY - 3)
            lblPoint1.BackColor = Color.Transparent
            lblPoint1.Visible = True
            Point1.X = CurFeet.X
            Point1.Y = CurFeet.Y
            lblCoords1.Text = "N " & North & " - E " & East

            lblCoords1.Location = New Point(MouseX - 70, MouseY - 14)
            lblCoords1.Visible = True
            ' Exit Sub keeps the first click from reaching the track and distance step, which
            ' needs both points.
            Exit Sub

        ElseIf blnPoint2 = False Then
            blnPoint2 = True
            lblPoint2.Location = New Point(MouseX - 10, MouseY - 3)
            lblPoint2.Visible = True
            Point2.X = CurFeet.X
            Point2.Y = CurFeet.Y
            lblCoords2.Text = "N " & North & " - E " & East

            lblCoords2.Location = New Point(MouseX - 70, MouseY - 14)
            lblCoords2.Visible = True
            lblPoint2.BringToFront()
            lblCoords2.BringToFront()
        End If

        If blnPoint1 = True And blnPoint2 = True Then
            ' The coordinate label of the point with the smaller X moves 25 px down, so the two
            ' texts are spread apart vertically. X here is CurFeet.X, which follows the map's
            ' vertical axis.
            If Point1.X > Point2.X Then
                lblCoords2.Location = New Point(lblCoords2.Location.X, lblCoords2.Location.Y + 25)
            Else
                lblCoords1.Location = New Point(lblCoords1.Location.X, lblCoords1.Location.Y + 25)
            End If
            ' Track is rounded to a whole number. Distance is divided by P.NM_TO_FT and rounded to
            ' one decimal, so a quotient of 12.34 shows as 12.3.
            Trk = CInt(System.Math.Round(P.Track(Point1, Point2), 0))
            Dist = P.Distance(Point1, Point2)
            Dist = System.Math.Round(Dist / P.NM_TO_FT, 1)

            lblTrackDist.Text = "Trk: " & CStr(Trk) & vbCrLf & "Dst: " & CStr(Dist)
            lblTrackDist.Visible = True
        End If

    End Sub

    Private Sub Recon()
        ' blnRecon is True when at least one of the listed system checkboxes is checked, and False
        ' when none is.
        If chbSA2.CheckState = CheckState.Checked Or chbSA3.CheckState = CheckState.Checked Or chbSA4.CheckState = CheckState.Checked Or chbSA11.CheckState = CheckState.Checked Or chbSA5.CheckState = CheckState.Checked Or chbSA6.CheckState = CheckState.Checked Or chbSA8.CheckState = CheckState.Checked Or chbSA13.CheckState = CheckState.Checked Or chbSA15.CheckState = CheckState.Checked Or chbSA17.CheckState = CheckState.Checked Or chb2S6.CheckState = CheckState.Checked Or chbSkyGuard.CheckState = CheckState.Checked Or chbNike.CheckState = CheckState.Checked Or chbHawk.CheckState = CheckState.Checked Then
            blnRecon = True
        Else
            blnRecon = False
        End If
    End Sub

    ''' <summary>
    ''' Decides from Roster whether a unit still has a live radar vehicle. Roster's 32 bits give two
    ''' bits per vehicle slot, at 2i and 2i+1, and a slot counts as alive when either bit is set:
    ''' Roster 12 (binary 1100) sets bits 2 and 3, so slot 1 is alive. CT selects both the unit,
    ''' through GetUnitNr, and the class entry whose classInfo_(3) picks the branch.
    ''' </summary>
    Private Function SamRadarAlive(ByVal Roster As Integer, ByVal CT As Integer) As Boolean

        Dim UnitName As String
        Dim TacRef As Integer
        Dim CmdChk As Integer
        Dim VehName As String
        Dim UnitPos As Integer
        ' A BitArray built from one Integer holds 32 bits, so index 2i+1 is valid only while the
        ' slot index is below 16.
        Dim BitArrayValue() As Integer = New Integer(0) {Roster}
        Dim BitArrayEntry As BitArray = New BitArray(BitArrayValue)

        ' This True is returned only when a branch's loop runs no iterations.
        SamRadarAlive = True

        Dim i, j, k, m, Nr As Integer
        UnitPos = GetUnitNr(CT)
        UnitName = L.FixName(New String(UnitDataEntries(UnitPos).Name))
        ' The first vehicle slot's type, looked up through classTableEntries and
        ' VehicleDataEntries, gives the name that the CmdChk branch compares.
        Nr = UnitDataEntries(UnitPos).VehicleType(0)
        TacRef = classTableEntries(Nr).dataType
        VehName = L.FixName(New String(VehicleDataEntries(TacRef).Name))

        CmdChk = classTableEntries(CT).vuClassData.classInfo_(3)

        ' When classInfo_(3) is 1 and the first vehicle is an SA-11 or SA-17, every slot is
        ' scanned for those types. Any other first vehicle is judged only by the low bit of the
        ' slot given by RadarVehicle.
        If CmdChk = 1 Then
            If VehName = "SA-11" Or VehName = "SA-17" Then
                For i = 0 To L.VEHICLES_PER_UNIT - 1
                    Nr = UnitDataEntries(UnitPos).VehicleType(i)
                    TacRef = classTableEntries(Nr).dataType
                    VehName = L.FixName(New String(VehicleDataEntries(TacRef).Name))
                    If VehName = "SA-11" Or VehName = "SA-17" Then
                        ' A match with either bit set returns True at once. Otherwise the loop
                        ' keeps going, and because every other path assigns False, the result
                        ' after the loop is False.
                        If BitArrayEntry(i * 2) = True Or BitArrayEntry((i * 2) + 1) = True Then
                            SamRadarAlive = True
                            Exit Function
                        Else
                            SamRadarAlive = False
                        End If
                    Else
                        SamRadarAlive = False
                    End If
                Next

            Else
                SamRadarAlive = BitArrayEntry(UnitDataEntries(UnitPos).RadarVehicle * 2)


            End If


        ElseIf UnitName = "HQ" Then

            ' For units named HQ, any slot holding an SA-8, SA-13 or SA-15 with a set bit makes
            ' the result True; if no slot does, the result is False.
            For j = 0 To L.VEHICLES_PER_UNIT - 1
                Nr = UnitDataEntries(UnitPos).VehicleType(j)
                TacRef = classTableEntries(Nr).dataType
                VehName = L.FixName(New String(VehicleDataEntries(TacRef).Name))


                If VehName = "SA-8" Or VehName = "SA-13" Or VehName = "SA-15" Then
                    If BitArrayEntry(j * 2) = True Or BitArrayEntry((j * 2) + 1) = True Then
                        SamRadarAlive = True
                        Exit Function
                    Else
                        SamRadarAlive = False
                    End If
                Else
                    SamRadarAlive = False
                End If
            Next

        ElseIf UnitName = "Tank" Then

            ' Tank units test each slot for SA-13 and then for 2S6, and either one with a set bit
            ' returns True.
            For k = 0 To L.VEHICLES_PER_UNIT - 1
                Nr = UnitDataEntries(UnitPos).VehicleType(k)
                TacRef = classTableEntries(Nr).dataType
                VehName = L.FixName(New String(VehicleDataEntries(TacRef).Name))

                If VehName = "SA-13" Then
                    If BitArrayEntry(k * 2) = True Or BitArrayEntry((k * 2) + 1) = True Then
                        SamRadarAlive = True
                        Exit Function
                    Else
                        SamRadarAlive = False
                    End If
                Else
                    SamRadarAlive = False
                End If

                If VehName = "2S6" Then
                    If BitArrayEntry(k * 2) = True Or BitArrayEntry((k * 2) + 1) = True Then
                        SamRadarAlive = True
                        Exit Function
                    Else
                        SamRadarAlive = False
                    End If
                Else
                    SamRadarAlive = False
                End If
            Next
        ElseIf UnitName = "SP Guns" Then

            ' SP Guns units look only for SA-13.
            For m = 0 To L.VEHICLES_PER_UNIT - 1
                Nr = UnitDataEntries(UnitPos).VehicleType(m)
                TacRef = classTableEntries(Nr).dataType
                VehName = L.FixName(New String(VehicleDataEntries(TacRef).Name))

                If VehName = "SA-13" Then
                    If BitArrayEntry(m * 2) = True Or BitArrayEntry((m * 2) + 1) = True Then
                        SamRadarAlive = True
                        Exit Function
                    Else
                        SamRadarAlive = False

                    End If
                Else
                    SamRadarAlive = False
                End If

            Next
        Else
            ' Any other unit name, outside the CmdChk = 1 case, counts as having no live radar.
            SamRadarAlive = False
        End If


    End Function

    ''' <summary>
    ''' Rebuilds the enemy and friendly search radar tables from ObjectiveTable. Each objective for
    ''' which ObjHasWorkingRadar is true goes to one side according to CheckOwnSideObj. Each entry
    ''' takes its code, range and name from the "Search" lookups, its position from the objective,
    ''' and North/East text split from the coordinate string.
    ''' </summary>
    Sub ReadSearchRadars()
        Dim i As Integer
        Dim CombinedCoords As String
        Dim LastIndex As Integer
        Dim Coordinates As New clsCoordinates

        ' ReDim to -1 leaves zero-length arrays and the counters restart at zero, so repeated
        ' calls never append to an earlier result.
        ReDim tblEnemySearchRadar(-1)
        ReDim tblFriendlySearchRadar(-1)
        nmbOfEnemySearchRadar = 0
        nmbOfFriendlySearchRadar = 0

        For i = 0 To ObjectiveTable.Length - 1
            If CheckOwnSideObj(i) = False And ObjHasWorkingRadar(i) = True Then
                ' Each hit grows the array by one with ReDim Preserve, so the counter equals the
                ' index of the new entry and, after the increment, the array length.
                ReDim Preserve tblEnemySearchRadar(nmbOfEnemySearchRadar)
                With tblEnemySearchRadar(nmbOfEnemySearchRadar)
                    .CampId = ObjectiveTable(i).campId
                    .Code = GetSAMCode("Search")
                    ' The objective's y feeds FalconX and its x feeds FalconY, each shifted by
                    ' half a unit before scaling by P.KM_TO_FT.
                    .FalconX = (ObjectiveTable(i).y + 0.5F) * P.KM_TO_FT
                    .FalconY = (ObjectiveTable(i).x + 0.5F) * P.KM_TO_FT
                    .FalconZ = ObjectiveTable(i).z
                    .FalconRNG = CSng(GetSAMRng("Search"))
                    ' Length - 1 is the entry being filled, so the name is looked up from the code
                    ' just set.
                    .Name = GetSAMName(tblEnemySearchRadar(tblEnemySearchRadar.Length - 1).Code)
                    .NameId = ObjectiveTable(i).nameId
                    CombinedCoords = Coordinates.FeetToCoords(CStr(.FalconX), CStr(.FalconY))
                    ' North is the text before the last slash and East the text after it: for
                    ' "AB/CD", LastIndex is 2, Mid(…, 1, 2) gives "AB" and Mid from position 4
                    ' gives "CD". A string with no slash gives LastIndex -1, which makes Mid
                    ' throw, so both fields are left empty.
                    LastIndex = CombinedCoords.LastIndexOf("/")
                    Try
                        .North = Mid(CombinedCoords, 1, LastIndex)
                        .East = Mid(CombinedCoords, LastIndex + 2, CombinedCoords.Length)
                    Catch ex As Exception
                        .North = ""
                        .East = ""
                    End Try
                End With
                nmbOfEnemySearchRadar += 1
            ElseIf CheckOwnSideObj(i) = True And ObjHasWorkingRadar(i) = True Then
                ReDim Preserve tblFriendlySearchRadar(nmbOfFriendlySearchRadar)
                With tblFriendlySearchRadar(nmbOfFriendlySearchRadar)
                    .CampId = ObjectiveTable(i).campId
                    .Code = GetSAMCode("Search")
                    .FalconX = (ObjectiveTable(i).y + 0.5F) * P.KM_TO_FT
                    .FalconY = (ObjectiveTable(i).x + 0.5F) * P.KM_TO_FT
                    .FalconZ = ObjectiveTable(i).z
                    .FalconRNG = CSng(GetSAMRng("Search"))
                    .Name = GetSAMName(tblFriendlySearchRadar(tblFriendlySearchRadar.Length - 1).Code)
                    .NameId = ObjectiveTable(i).nameId
                    CombinedCoords = Coordinates.FeetToCoords(CStr(.FalconX), CStr(.FalconY))
                    LastIndex = CombinedCoords.LastIndexOf("/")
                    Try
                        .North = Mid(CombinedCoords, 1, LastIndex)
                        .East = Mid(CombinedCoords, LastIndex + 2, CombinedCoords.Length)
                    Catch ex As Exception
                        .North = ""
                        .East = ""
                    End Try
                End With
                nmbOfFriendlySearchRadar += 1
            End If
        Next

    End Sub
End Class
