' Builds the tanker, AWACS and JSTAR orbit tables from the flight list, and decides which
' air-defence battalions count as spotted. Tankers, Awacs and JSTAR each scan FlightTable for one
' mission value, keep only flights that CheckOwnSideFlt accepts, and find the flight's orbit
' waypoint. From that waypoint and the next one each builds four racetrack corners, a label
' centre, on-station times and a bearing/range string from the campaign bullseye. Results go into
' tblTankerTrack/TankerNR, tblAwacsTrack/AwacsNR and tblJSTARTrack/JstarNR, and JSTAR also sets
' blnJstarActive and the two JSTAR panels. DistToJstar reads tblJSTARTrack, so JSTAR must run
' before it, and most of these routines index FlightTable with SelFlightNr.
Imports DorveTo

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form


#Region "variables"
    '************************************************************
    '************************************************************
    '   PUBLIC VARIABLES
    '************************************************************
    '************************************************************

#End Region

#Region " Window Form Designer generated code "
    '************************************************************
    '************************************************************
    '   vbCode Form Designer support procedures
    '   DO NOT modify code in this region with the code editor.
    '   Instead, use the form designer!
    '************************************************************
    '************************************************************

#End Region

#Region "functions"
    '************************************************************
    '************************************************************
    '   PRIVATE FUNCTIONS
    '************************************************************
    '************************************************************
    Private Function SpottedByEmit(ByVal BatNr As Integer, _
                                   ByVal UnitNr As Integer) As Boolean
        ' Decides whether battalion BatNr, judged by the first vehicle type of unit UnitNr, counts
        ' as spotted. Only battalions with bit 1 set in baseFlags can return True. A fixed list of
        ' class names decides at once. Any other SAM class is spotted when some flight that
        ' CheckOwnSideFlt accepts lies within the unit's Detection(5) range.
        Dim Dist1 As Integer
        Dim Pt1 As PointF
        Dim Pt2 As PointF
        Dim VehType As Integer
        Dim i As Integer
        Dim dataIndex As Integer
        Dim ClassString As String

        ' Default result; the function returns it unchanged when the battalion flag is clear or no
        ' flight qualifies.
        SpottedByEmit = False

        ' Unit vehicle type leads to a class table entry, whose dataType indexes
        ' VehicleDataEntries; the vehicle name is normalised by L.FixName before the string
        ' compares below.
        VehType = UnitDataEntries(UnitNr).VehicleType(0)
        dataIndex = classTableEntries(VehType).dataType
        ClassString = L.FixName(VehicleDataEntries(dataIndex).Name)

        'check if the Battalion is Emitting or other way
        'of course we don't need to check if there is any
        'EW around

        '1.1 first check if we have a SAM Battalion
        If (BattalionTable(BatNr).baseFlags And 1) = 1 Then
            ' These four names return True without any distance check, even when no flight is
            ' nearby.
            If ClassString = "SA-2" Then
                SpottedByEmit = True
                Exit Function
            ElseIf ClassString = "SA-3" Then
                SpottedByEmit = True
                Exit Function
            ElseIf ClassString = "SA-5" Then
                SpottedByEmit = True
                Exit Function
            ElseIf ClassString = "Hawk" Then
                SpottedByEmit = True
                Exit Function
            ElseIf ClassString = "SA-10" Then
                ' This name returns False at once and skips the flight scan.
                SpottedByEmit = False
                Exit Function
            End If

            ' Battalion x/y are multiplied by P.FEET_PER_KM so both points are in feet before
            ' P.Distance is called.
            Pt1.X = BattalionTable(BatNr).x * P.FEET_PER_KM
            Pt1.Y = BattalionTable(BatNr).y * P.FEET_PER_KM
            ' Scans every entry of FlightTable, not just the first FlightNR, and accepts any
            ' flight that passes the side check, whatever its mission.
            For i = 0 To FlightTable.Length - 1
                '1.2 check if we have a enemy JStar in the area
                If CheckOwnSideFlt(i) Then
                    Pt2.X = FlightTable(i).x * P.FEET_PER_KM
                    Pt2.Y = FlightTable(i).y * P.FEET_PER_KM
                    ' Feet divided by P.NM_TO_FT gives nautical miles; CInt rounds to the nearest
                    ' whole mile, so 12.5 and 13.5 both become even numbers under banker's
                    ' rounding.
                    Dist1 = CInt(P.Distance(Pt1, Pt2) / P.NM_TO_FT)
                    ' Inclusive test: a flight exactly at the Detection(5) range still counts. The
                    ' first qualifying flight ends the search.
                    If Dist1 <= UnitDataEntries(UnitNr).Detection(5) Then
                        UnitNr = classTableEntries(FlightTable(i).entityType - 100).dataType
                        VehType = UnitDataEntries(UnitNr).VehicleType(0)
                        dataIndex = classTableEntries(VehType).dataType
                        SpottedByEmit = True
                        Exit Function
                    End If
                End If
            Next
            '1.3 if the SAM is hit or not doesn't really matter
            '   JSTAR will see them
        Else
            ' Non-SAM battalions (bit 1 of baseFlags clear) are never spotted by this check.
            SpottedByEmit = False
        End If
    End Function

    '//
    '===============================================
    '//
    Private Function CheckOwnSideBat(ByVal Battalion As Integer) As Boolean
        ' Returns True when the owner of the selected flight has a stance toward the battalion's
        ' owner outside 3, 4 and 5, and False for those three values.
        CheckOwnSideBat = False

        ' Without a selected flight there is no owner to compare against, so the answer stays
        ' False.
        If SelFlightNr = -1 Then Exit Function

        Dim TempOwnId As Byte
        Dim TempUnitId As Byte
        Dim BoolReturn As Boolean
        BoolReturn = False
        TempOwnId = FlightTable(SelFlightNr).owner
        TempUnitId = BattalionTable(Battalion).owner

        ' The stance array is indexed by the battalion owner's id, read from the table row of the
        ' selected flight's owner.
        Select Case CByte(TeamTable(TempOwnId).stance(TempUnitId))
            Case 3, 4, 5
                BoolReturn = False
            Case Else
                BoolReturn = True
        End Select
        Return BoolReturn
    End Function

    '//
    '===============================================
    '//


    Private Function CheckOwnSideFlt(ByVal Flight As Integer) As Boolean
        ' Same idea as CheckOwnSideBat but for a flight: the flight's owner is looked up in the
        ' stance table of the selected flight's team. Only stance values 4 and 5 give False here,
        ' so stance 3 counts as True, unlike the battalion check. SelFlightNr must be a valid
        ' index, because there is no -1 guard.
        Dim i As Integer

        CheckOwnSideFlt = False


        Dim TempOwnId As Byte
        Dim TempUnitId As Byte
        Dim BoolReturn As Boolean
        BoolReturn = False
        ' The selected flight's owner is the viewpoint; the tested flight's owner is the index
        ' into the stance table.
        TempOwnId = FlightTable(SelFlightNr).owner
        TempUnitId = FlightTable(Flight).owner


        Dim tempId As Byte
        tempId = TempOwnId
        ' If the owner is not a member of its own team row, the code looks for a team row that
        ' does list it and uses that row's stances instead.
        If TeamTable(TempOwnId).member(TempOwnId) = 0 Then
            ' The loop does not stop at a match, so when several rows list the owner the last one
            ' wins; with no match the owner's own row is kept.
            For i = 0 To TeamTable.Length - 1
                If TeamTable(i).member(TempOwnId) <> 0 Then
                    tempId = CByte(i)
                End If
            Next
        End If

        ' Values 4 and 5 give False; every other stance value, including 0, gives True.
        Select Case CByte(TeamTable(tempId).stance(TempUnitId))
            Case 4, 5
                BoolReturn = False
            Case Else
                BoolReturn = True
        End Select
        Return BoolReturn
    End Function

    ''' <summary>
    ''' Public form of CheckOwnSideFlt that takes the viewpoint from Side instead of the selected
    ''' flight, so it also works when no flight is selected. The team fallback and stance rule are
    ''' the same.
    ''' </summary>
    Public Function CheckOwnSideFltToTeam(ByVal Flight As Integer) As Boolean
        Dim TempOwnId As Byte
        Dim TempUnitId As Byte
        Dim BoolReturn As Boolean
        BoolReturn = False

        Dim i As Integer
        ' Side is used as a team index here, just as an owner byte is used in CheckOwnSideFlt.
        TempOwnId = Side
        TempUnitId = FlightTable(Flight).owner


        Dim tempId As Byte
        tempId = TempOwnId
        If TeamTable(TempOwnId).member(TempOwnId) = 0 Then
            For i = 0 To TeamTable.Length - 1
                If TeamTable(i).member(TempOwnId) <> 0 Then
                    tempId = CByte(i)
                End If
            Next
        End If
        Select Case CByte(TeamTable(tempId).stance(TempUnitId))
            Case 4, 5
                BoolReturn = False
            Case Else
                BoolReturn = True
        End Select
        Return BoolReturn
    End Function

    '//
    '===============================================
    '//
    Private Function DistToJstar(ByVal Battalion As Integer) As Integer
        ' Returns a distance in nautical miles from the battalion to a JSTAR orbit centre, or -1.
        ' The loop overwrites the result on every pass, so the value returned comes from the last
        ' entry in tblJSTARTrack. An empty table (JSTAR found no orbits) returns -1.
        Dim Pt1 As PointF
        Dim Pt2 As PointF
        Dim i As Integer

        ' Stays -1 only when the loop body never runs.
        DistToJstar = -1

        '1.0 get Pt1 and Pt2 for distance calculation
        Pt1.X = BattalionTable(Battalion).x * P.FEET_PER_KM
        ' Battalion coordinates are converted to feet; the JSTAR centres were stored in feet by
        ' JSTAR(), so both points share units.
        Pt1.Y = BattalionTable(Battalion).y * P.FEET_PER_KM

        '4. check if there is an enemy Jstar in the air
        '   closer than MaxJstarRange
        For i = 0 To tblJSTARTrack.Length - 1
            ' CenterX/CenterY are the label centre of the orbit, the midpoint of the two orbit
            ' waypoints, not the aircraft position.
            Pt2.X = tblJSTARTrack(i).CenterX
            Pt2.Y = tblJSTARTrack(i).CenterY

            '4.1. calculate distance
            DistToJstar = CInt(P.Distance(Pt1, Pt2) / P.NM_TO_FT)

            '4.2. check distance
            If DistToJstar < MaxJstarRange Then
                '4.3. jstar is in range now check if it
                '     is on station
                If Not tblJSTARTrack(i).OnStation Then
                    ' An orbit inside MaxJstarRange that is not on station is reported as -1, the
                    ' same as no orbit. An orbit outside the range keeps its real distance even
                    ' when off station.
                    DistToJstar = -1
                End If
            End If
        Next
    End Function

    '//
    '===============================================
    '//
    Sub Tankers()
        ' Rebuilds tblTankerTrack from every tanker flight that passes CheckOwnSideFlt. It builds
        ' each orbit's corners, label centre, times and bullseye string, marks whether the orbit
        ' overlaps the selected flight's departure-to-arrival window, and finally assigns TACAN
        ' channels. Entries are filled in a local array that is published only when at least one
        ' tanker is found.
        Dim Loc1 As Integer
        Dim Siz1 As Double
        Dim Siz2 As Double
        Dim Trk As Integer
        Dim TacanChannel As Integer
        Dim Cen1 As PointF
        Dim Cen2 As PointF
        ' Starts with one empty slot; each found tanker resizes it to TankerCount + 1 before
        ' filling index TankerCount.
        Dim tempTankerTrack(0) As Tanker
        Dim TankerCount As Integer
        Dim b As Integer
        Dim Action As Integer
        Dim WayPtNr As Integer

        Dim ArrDepFly As Integer
        Dim ArrTgt As Integer
        Dim ArrTim As Integer
        Dim DepTim As Integer
        Dim Centerx As Double
        Dim Centery As Double
        Dim Trk2 As Double


        TankerCount = 0
        TankerNR = 0
        ' Clearing the published table first means a run with no tankers leaves an empty table and
        ' TankerNR = 0.
        Array.Resize(tblTankerTrack, 0)

        WayPtNr = 0

        '1. check for tanker tracks
        For ArrDepFly = 0 To FlightNR - 1
            ' Only flights whose mission value plus 299 equals 327 are collected here.
            Action = FlightTable(ArrDepFly).mission + 299
            If Action = 327 Then
                ' The side check depends on SelFlightNr, so the selected flight must be set before
                ' this routine is called.
                If CheckOwnSideFlt(ArrDepFly) Then
                    '1.1. there is a tanker track

                    '1.2.1. increase track counter
                    Array.Resize(tempTankerTrack, TankerCount + 1)

                    '1.2.2.1 find the CP ID
                    For b = 0 To FlightTable(ArrDepFly).numWaypoints - 1
                        ' The first waypoint with Action 24 starts the orbit, and the next
                        ' waypoint ends it. WayPtNr is not reset per flight, so a flight without
                        ' such a waypoint reuses the index found for an earlier flight, or 0 for
                        ' the first.
                        If FlightTable(ArrDepFly).waypoints(b).Action = 24 Then
                            WayPtNr = CInt(b)
                            Exit For
                        End If
                    Next
                    '1.2.2.2 save the time on target
                    Cen1.X = FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                             * P.KM_TO_FT
                    Cen1.Y = FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                             * P.KM_TO_FT
                    Cen2.X = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                             * P.KM_TO_FT
                    Cen2.Y = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                             * P.KM_TO_FT
                    ' The orbit-leg track is multiplied by P.DTR before being used with
                    ' Math.Sin/Math.Cos, which take radians.
                    Trk2 = CSng(P.Track(Cen1, Cen2)) * P.DTR

                    '1.2.3. write the tanker info to the Array
                    tempTankerTrack(TankerCount).Name =
                        CallsignTable(FlightTable(ArrDepFly).callsign_id).Name &
                        CStr(FlightTable(ArrDepFly).callsign_num)
                    ' The vehicle name is resolved through the flight's id, not through the loop
                    ' index ArrDepFly.
                    tempTankerTrack(TankerCount).VehType = GetFlightVehName(
                        GetFlightNr(FlightTable(ArrDepFly).id))

                    ' The -1 and 0 cases use fixed axis offsets. For -1, each end point is shifted
                    ' 30000 ft up and down in Y. For 0, each end point is shifted 30000 ft in X.
                    If Trk2 = -1 Then
                        '2.1. racetrack
                        '2.1.1. up
                        tempTankerTrack(TankerCount).FalconX_1 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                            * P.KM_TO_FT
                        tempTankerTrack(TankerCount).FalconY_1 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                            * P.KM_TO_FT + 30000
                        tempTankerTrack(TankerCount).FalconX_2 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                            * P.KM_TO_FT
                        tempTankerTrack(TankerCount).FalconY_2 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                            * P.KM_TO_FT - 30000

                        '2.1.2. down
                        tempTankerTrack(TankerCount).FalconX_3 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                            * P.KM_TO_FT
                        tempTankerTrack(TankerCount).FalconY_3 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                            * P.KM_TO_FT - 30000
                        tempTankerTrack(TankerCount).FalconX_4 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                            * P.KM_TO_FT
                        tempTankerTrack(TankerCount).FalconY_4 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                            * P.KM_TO_FT + 30000
                    ElseIf Trk2 = 0 Then
                        '3.1. racetrack
                        '3.1.1. up
                        tempTankerTrack(TankerCount).FalconX_1 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                            * P.KM_TO_FT + 30000
                        ' Trk2 = 0 branch: the corners lie 30000 ft either side of each end point
                        ' along X, at the end point's Y.
                        tempTankerTrack(TankerCount).FalconY_1 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                            * P.KM_TO_FT
                        tempTankerTrack(TankerCount).FalconX_2 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                            * P.KM_TO_FT - 30000
                        tempTankerTrack(TankerCount).FalconY_2 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                            * P.KM_TO_FT

                        '3.1.2. down
                        tempTankerTrack(TankerCount).FalconX_3 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                            * P.KM_TO_FT - 30000
                        tempTankerTrack(TankerCount).FalconY_3 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                            * P.KM_TO_FT
                        tempTankerTrack(TankerCount).FalconX_4 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                            * P.KM_TO_FT + 30000
                        tempTankerTrack(TankerCount).FalconY_4 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                            * P.KM_TO_FT
                    Else
                        '4.2. asymetrical racetrack
                        '4.2.1. up
                        tempTankerTrack(TankerCount).FalconX_1 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                            * P.KM_TO_FT + Math.Sin(Trk2) * 30000
                        ' General case: the corners lie 30000 ft along (sin, -cos) of the leg
                        ' track from each end point. Example: a track giving Trk2 = pi/2 has sin 1
                        ' and cos 0, so corner 1 is (x1+30000, y1), corner 2 (x1-30000, y1),
                        ' corner 3 (x2-30000, y2) and corner 4 (x2+30000, y2).
                        tempTankerTrack(TankerCount).FalconY_1 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                            * P.KM_TO_FT - Math.Cos(Trk2) * 30000
                        tempTankerTrack(TankerCount).FalconX_2 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                            * P.KM_TO_FT - Math.Sin(Trk2) * 30000
                        tempTankerTrack(TankerCount).FalconY_2 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                            * P.KM_TO_FT + Math.Cos(Trk2) * 30000

                        '4.2.2. down
                        tempTankerTrack(TankerCount).FalconX_3 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                            * P.KM_TO_FT - Math.Sin(Trk2) * 30000
                        tempTankerTrack(TankerCount).FalconY_3 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                            * P.KM_TO_FT + Math.Cos(Trk2) * 30000
                        tempTankerTrack(TankerCount).FalconX_4 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                            * P.KM_TO_FT + Math.Sin(Trk2) * 30000
                        tempTankerTrack(TankerCount).FalconY_4 =
                            FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                            * P.KM_TO_FT - Math.Cos(Trk2) * 30000
                    End If

                    '5. now calculate the position of the label
                    '5.1 half axis
                    Siz1 = Math.Abs(FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                                          - FlightTable(ArrDepFly).waypoints(WayPtNr + 1) _
                                              .GridX) / 2
                    Siz2 = Math.Abs(FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                                          - FlightTable(ArrDepFly).waypoints(WayPtNr + 1) _
                                              .GridY) / 2
                    ' The label centre is the midpoint of the two orbit waypoints, taken per axis
                    ' from the smaller coordinate plus the half axis. Example: GridX 10 and 4 give
                    ' Siz1 = 3; 10 > 4, so Centerx = 4 + 3 = 7. Equal coordinates take the Else
                    ' branch and give the same point.
                    If FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                        > FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                    Then
                        '5.2. I treat it as extreme unlikely to be in the same location
                        Centerx = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                               + Siz1
                    Else
                        Centerx = FlightTable(ArrDepFly).waypoints(WayPtNr).GridX + Siz1
                    End If

                    If FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                        > FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                    Then
                        '5.2. I treat it as extreme unlikely to be in the same location
                        Centery = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                               + Siz2
                    Else
                        Centery = FlightTable(ArrDepFly).waypoints(WayPtNr).GridY + Siz2
                    End If
                    ' Grid values are in km, so the centre is stored in feet to match the corner
                    ' coordinates.
                    tempTankerTrack(TankerCount).CenterX = Centerx * P.KM_TO_FT
                    tempTankerTrack(TankerCount).CenterY = Centery * P.KM_TO_FT

                    ' The orbit window runs from arrival at the first orbit waypoint to departure
                    ' from the second.
                    tempTankerTrack(TankerCount).Time1 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr).Arrive
                    tempTankerTrack(TankerCount).Time2 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).Depart

                    ' Depart is the flight's take-off time from its first waypoint.
                    tempTankerTrack(TankerCount).Depart = FlightTable(ArrDepFly) _
                                                              .waypoints(0) _
                                                              .Depart

                    '6.2. check if the package depart/arrival time is
                    '     equal to the tanker ParkOnStation or ParkOff
                    '     Station time => Package has tanker CAP
                    DepTim = CInt(FlightTable(SelFlightNr).waypoints(0).Depart)
                    ' The selected flight's window runs from its first waypoint's departure to its
                    ' arrival at SelFlightArrStpt.
                    ArrTim = CInt(FlightTable(SelFlightNr) _
                                      .waypoints(SelFlightArrStpt) _
                                      .Arrive)

                    ' Strict overlap test between the tanker window and the selected flight's
                    ' window. Example: tanker 100 to 200 against flight 150 to 250 gives 100 < 250
                    ' and 200 > 150, so OnStation is True. A tanker ending exactly at 150 would be
                    ' False.
                    If (tempTankerTrack(TankerCount).Time1 < ArrTim) _
                        And (tempTankerTrack(TankerCount).Time2 > DepTim) _
                    Then
                        tempTankerTrack(TankerCount).OnStation = True
                    Else
                        tempTankerTrack(TankerCount).OnStation = False
                    End If

                    '7. now we have to check for the last
                    ArrTgt = FlightTable(ArrDepFly).numWaypoints
                    ' ArrTgt is the waypoint count, so indexes ArrTgt - 2 and ArrTgt - 1 are the
                    ' last two waypoints; at least two waypoints are required. When the
                    ' second-to-last waypoint has Action 7, its arrival time is used; otherwise
                    ' the last waypoint's arrival time is used.
                    If FlightTable(ArrDepFly).waypoints(ArrTgt - 2).Action = 7 Then
                        '7.1. Landing - will set the arrive time at CP for gates and stuff
                        tempTankerTrack(TankerCount).Arrive = FlightTable(ArrDepFly) _
                                                                  .waypoints(ArrTgt _
                                                                          - 2) _
                                                                  .Arrive
                    Else
                        '7.2. nothing special. just take the prev. stpt Arrival Time.
                        tempTankerTrack(TankerCount).Arrive =
                            FlightTable(ArrDepFly).waypoints(ArrTgt - 1).Arrive
                    End If

                    ' The bullseye point takes BullseyeY as X and BullseyeX as Y, while the tanker
                    ' centre keeps CenterX as X. The bearing and distance below follow this exact
                    ' pairing.
                    Cen1.X = CampaignTable(0).BullseyeY * P.KM_TO_FT
                    Cen1.Y = CampaignTable(0).BullseyeX * P.KM_TO_FT
                    Cen2.X = tempTankerTrack(TankerCount).CenterX
                    Cen2.Y = tempTankerTrack(TankerCount).CenterY

                    '1.3 and calculate the heading in degree
                    Trk = CInt(Math.Round(P.Track(Cen1, Cen2), 0))

                    '1.4 now calculate the distance
                    Loc1 = CInt(P.Distance(Cen1, Cen2))
                    ' The feet distance is first truncated to Integer, converted to nautical
                    ' miles, rounded to one decimal and then converted by CInt, so only whole
                    ' miles remain.
                    Loc1 = CInt(Math.Round(Loc1 / P.NM_TO_FT, 1))

                    ' Label text is bearing then range, for example 45 degrees and 60 NM give "45
                    ' / 60".
                    tempTankerTrack(TankerCount).Loc =
                        CStr(Trk) & " / " & CStr(Loc1)
                    TankerCount = TankerCount + 1

                End If
            End If
        Next
        ' With no tankers, the cleared table and zero count set above remain in place.
        If TankerCount = 0 Then
            Exit Sub
        End If

        ' The local array is sized exactly TankerCount, so tblTankerTrack.Length equals TankerNR
        ' after this assignment.
        tblTankerTrack = tempTankerTrack
        TankerNR = TankerCount

        '9. add the Tacan call number to the track
        If TankerNR = 0 Then
            Exit Sub
        End If
        ' The first tanker always gets "92Y". Later tankers count down from 126, so three tankers
        ' get "92Y", "126Y" and "125Y", in FlightTable order.
        TacanChannel = 127
        tblTankerTrack(0).Tcn = "92Y"
        For b = 1 To TankerNR - 1
            TacanChannel = TacanChannel - 1
            tblTankerTrack(b).Tcn = CStr(TacanChannel) & "Y"
        Next
    End Sub

    '//
    '===============================================
    '//
    Sub Awacs()
        ' Rebuilds tblAwacsTrack from AWACS flights that pass CheckOwnSideFlt, using the same
        ' corner, centre and bullseye label steps as Tankers. It grows the published table
        ' directly, one slot per flight, and sets only Name, VehType, corners, centre, Time1,
        ' Time2 and Loc.
        Dim Loc1 As Integer
        Dim Siz1 As Double
        Dim Siz2 As Double
        Dim Trk As Integer
        Dim Cen1 As PointF
        Dim Cen2 As PointF
        Dim b As Integer
        Dim WayPtNr As Integer
        Dim Action As Integer

        Dim ArrDepFly As Integer
        Dim Centerx As Double
        Dim Centery As Double
        Dim Trk2 As Double

        '1. clear and resize the array
        Array.Resize(tblAwacsTrack, 0)

        ' AwacsNR is both the count and the index of the next slot, so it always equals
        ' tblAwacsTrack.Length.
        AwacsNR = 0
        WayPtNr = 0


        '1.9 check for awacs tracks
        For ArrDepFly = 0 To FlightNR - 1
            ' Only flights whose mission value plus 299 equals 325 are collected.
            Action = FlightTable(ArrDepFly).mission + 299
            If Action = 325 Then
                If CheckOwnSideFlt(ArrDepFly) Then
                    '1.9.2.1. find the CP ID
                    For b = 0 To FlightTable(ArrDepFly).numWaypoints - 1
                        ' The orbit starts at the first waypoint with Action 20 and ends at the
                        ' next waypoint. As in Tankers, WayPtNr carries over between flights when
                        ' no match is found.
                        If FlightTable(ArrDepFly).waypoints(b).Action = 20 Then
                            WayPtNr = b
                            Exit For
                        End If
                    Next

                    '1.9.2.2. save the time on target
                    Cen1.X = FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                             * P.KM_TO_FT
                    Cen1.Y = FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                             * P.KM_TO_FT
                    Cen2.X = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                             * P.KM_TO_FT
                    Cen2.Y = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                             * P.KM_TO_FT
                    ' The result is in radians for Math.Sin/Math.Cos below; unlike Tankers there
                    ' are no special cases for 0 or -1.
                    Trk2 = CSng(P.Track(Cen1, Cen2)) * P.DTR

                    '1.9.3. write the tanker info to the Array
                    Array.Resize(
                        tblAwacsTrack,
                        tblAwacsTrack.Length + 1)

                    tblAwacsTrack(AwacsNR).Name =
                        CallsignTable(FlightTable(ArrDepFly).callsign_id).Name _
                        & CStr(FlightTable(ArrDepFly).callsign_num)
                    tblAwacsTrack(AwacsNR).VehType =
                        GetFlightVehName(GetFlightNr(FlightTable(ArrDepFly).id))

                    ' Always uses the rotated-corner formula: 30000 ft along (sin, -cos) of the
                    ' leg track from each orbit end point.
                    tblAwacsTrack(AwacsNR).FalconX_1 = _
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridX * P.KM_TO_FT _
                        + Math.Sin(Trk2) * 30000
                    tblAwacsTrack(AwacsNR).FalconY_1 = _
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridY * P.KM_TO_FT _
                        - Math.Cos(Trk2) * 30000
                    tblAwacsTrack(AwacsNR).FalconX_2 = _
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridX * P.KM_TO_FT _
                        - Math.Sin(Trk2) * 30000
                    tblAwacsTrack(AwacsNR).FalconY_2 = _
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridY * P.KM_TO_FT _
                        + Math.Cos(Trk2) * 30000

                    tblAwacsTrack(AwacsNR).FalconX_3 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                        * P.KM_TO_FT - Math.Sin(Trk2) * 30000
                    tblAwacsTrack(AwacsNR).FalconY_3 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                        * P.KM_TO_FT + Math.Cos(Trk2) * 30000
                    tblAwacsTrack(AwacsNR).FalconX_4 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                        * P.KM_TO_FT + Math.Sin(Trk2) * 30000
                    tblAwacsTrack(AwacsNR).FalconY_4 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                        * P.KM_TO_FT - Math.Cos(Trk2) * 30000


                    '4. now calculate the position of the label
                    '4.1 half axis
                    Siz1 = Math.Abs(FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                                          - FlightTable(ArrDepFly) _
                                              .waypoints(WayPtNr + 1) _
                                              .GridX) / 2
                    Siz2 = Math.Abs(FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                                          - FlightTable(ArrDepFly) _
                                              .waypoints(WayPtNr + 1) _
                                              .GridY) / 2

                    ' Same midpoint rule as Tankers: the smaller coordinate plus half the
                    ' difference, per axis.
                    If FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                        > FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                    Then
                        '4.2. I treat it as extreme unlikely to be in the same location
                        Centerx = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX + Siz1
                    Else
                        Centerx = FlightTable(ArrDepFly).waypoints(WayPtNr).GridX + Siz1
                    End If

                    If FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                        > FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                    Then
                        '4.2. I treat it as extreme unlikely to be in the same location
                        Centery = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY + Siz2
                    Else
                        Centery = FlightTable(ArrDepFly).waypoints(WayPtNr).GridY + Siz2
                    End If

                    tblAwacsTrack(AwacsNR).CenterX = Centerx * P.KM_TO_FT
                    tblAwacsTrack(AwacsNR).CenterY = Centery * P.KM_TO_FT

                    ' Orbit window from arrival at the orbit start to departure from the orbit
                    ' end; no on-station test is made for AWACS.
                    tblAwacsTrack(AwacsNR).Time1 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr).Arrive
                    tblAwacsTrack(AwacsNR).Time2 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).Depart

                    ' The bearing/range label is measured from the bullseye to corner 1, not to
                    ' the centre. Both points have their axes swapped the same way, with the Y
                    ' fields used as X.
                    Cen1.X = CampaignTable(0).BullseyeY * P.KM_TO_FT
                    Cen1.Y = CampaignTable(0).BullseyeX * P.KM_TO_FT
                    Cen2.X = tblAwacsTrack(AwacsNR).FalconY_1
                    Cen2.Y = tblAwacsTrack(AwacsNR).FalconX_1

                    '4.3 and calculate the heading in degree
                    Trk = CInt(Math.Round(P.Track(Cen1, Cen2), 0))

                    '4.4 now calculate the distance
                    Loc1 = CInt(P.Distance(Cen1, Cen2))
                    ' As in Tankers, the range ends up as a whole number of nautical miles.
                    Loc1 = CInt(Math.Round(Loc1 / P.NM_TO_FT, 1))

                    tblAwacsTrack(AwacsNR).Loc = CStr(Trk) & " / " & CStr(Loc1)
                    AwacsNR = AwacsNR + 1

                End If
            End If
        Next
    End Sub

    '//
    '===============================================
    '//
    Sub JSTAR()
        ' Rebuilds tblJSTARTrack from JSTAR flights that pass CheckOwnSideFlt and decides whether
        ' any orbit is on station at the current campaign time. That result drives blnJstarActive
        ' and which of the green or red JSTAR panels is visible. DistToJstar reads the table built
        ' here.
        Dim Loc1 As Integer
        Dim Siz1 As Double
        Dim Siz2 As Double
        Dim Trk As Integer
        Dim Cen1 As PointF
        Dim Cen2 As PointF
        Dim tempTankerTrack(0) As Tanker
        Dim TankerCount As Integer
        Dim b As Integer
        Dim Action As Integer
        Dim WayPtNr As Integer

        Dim ArrDepFly As Integer
        Dim ArrTgt As Integer
        Dim Centerx As Double
        Dim Centery As Double
        Dim Trk2 As Double
        Dim JactiveThing As Boolean


        ' Becomes True if at least one collected orbit is on station; it is never reset inside the
        ' loop.
        JactiveThing = False

        TankerCount = 0

        '1. clear and resize the array
        JstarNR = 0
        ' The published table is cleared first, so a run with no JSTAR flights leaves it empty for
        ' DistToJstar.
        Array.Resize(tblJSTARTrack, 0)

        WayPtNr = 0

        '1.9 check for jstar tracks
        For ArrDepFly = 0 To FlightNR - 1
            Action = FlightTable(ArrDepFly).mission + 299
            ' Only flights whose mission value plus 299 equals 326 are collected.
            If Action = 326 Then
                If CheckOwnSideFlt(ArrDepFly) Then
                    '1.9.2.1. find the CP ID
                    For b = 0 To FlightTable(ArrDepFly).numWaypoints - 1
                        ' Same orbit-waypoint rule as Awacs: the first Action 20 waypoint and the
                        ' one after it.
                        If FlightTable(ArrDepFly).waypoints(b).Action = 20 Then
                            WayPtNr = b
                            Exit For
                        End If
                    Next

                    '1.9.2.2. save the time on target
                    Cen1.X = FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                             * P.KM_TO_FT
                    Cen1.Y = FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                             * P.KM_TO_FT
                    Cen2.X = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                             * P.KM_TO_FT
                    Cen2.Y = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                             * P.KM_TO_FT
                    Trk2 = CSng(P.Track(Cen1, Cen2)) * P.DTR

                    '1.9.3. write the tanker info to the Array
                    Array.Resize(tempTankerTrack, TankerCount + 1)

                    ' Entries reuse the Tanker structure and are built in a local array, which is
                    ' published only when at least one flight is found.
                    tempTankerTrack(TankerCount).Name =
                        CallsignTable(FlightTable(ArrDepFly).callsign_id).Name _
                        & CStr(FlightTable(ArrDepFly).callsign_num)

                    tempTankerTrack(TankerCount).VehType =
                        GetFlightVehName(GetFlightNr(FlightTable(ArrDepFly).id))

                    ' Same rotated racetrack as Awacs: 30000 ft along (sin, -cos) of the leg track
                    ' from each end point.
                    tempTankerTrack(TankerCount).FalconX_1 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridX * P.KM_TO_FT +
                        Math.Sin(Trk2) * 30000
                    tempTankerTrack(TankerCount).FalconY_1 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridY * P.KM_TO_FT -
                        Math.Cos(Trk2) * 30000
                    tempTankerTrack(TankerCount).FalconX_2 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridX * P.KM_TO_FT -
                        Math.Sin(Trk2) * 30000
                    tempTankerTrack(TankerCount).FalconY_2 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr).GridY * P.KM_TO_FT +
                        Math.Cos(Trk2) * 30000

                    tempTankerTrack(TankerCount).FalconX_3 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                        * P.KM_TO_FT - Math.Sin(Trk2) * 30000
                    tempTankerTrack(TankerCount).FalconY_3 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                        * P.KM_TO_FT + Math.Cos(Trk2) * 30000
                    tempTankerTrack(TankerCount).FalconX_4 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                        * P.KM_TO_FT + Math.Sin(Trk2) * 30000
                    tempTankerTrack(TankerCount).FalconY_4 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                        * P.KM_TO_FT - Math.Cos(Trk2) * 30000

                    '4. now calculate the position of the label
                    '4.1 half axis
                    Siz1 = Math.Abs(FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                                          - FlightTable(ArrDepFly) _
                                              .waypoints(WayPtNr + 1) _
                                              .GridX) / 2
                    Siz2 = Math.Abs(FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                                          - FlightTable(ArrDepFly) _
                                              .waypoints(WayPtNr + 1) _
                                              .GridY) / 2

                    If FlightTable(ArrDepFly).waypoints(WayPtNr).GridX _
                        > FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX _
                    Then
                        '4.2. I treat it as extreme unlikely to be in the same location
                        Centerx = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridX + Siz1
                    Else
                        Centerx = FlightTable(ArrDepFly).waypoints(WayPtNr).GridX + Siz1
                    End If

                    If FlightTable(ArrDepFly).waypoints(WayPtNr).GridY _
                        > FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY _
                    Then
                        '4.2. I treat it as extreme unlikely to be in the same location
                        Centery = FlightTable(ArrDepFly).waypoints(WayPtNr + 1).GridY + Siz2
                    Else
                        Centery = FlightTable(ArrDepFly).waypoints(WayPtNr).GridY + Siz2
                    End If

                    ' The centre is stored in feet; DistToJstar compares it directly with a
                    ' battalion position converted to feet.
                    tempTankerTrack(TankerCount).CenterX = Centerx * P.KM_TO_FT
                    tempTankerTrack(TankerCount).CenterY = Centery * P.KM_TO_FT

                    tempTankerTrack(TankerCount).Time1 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr).Arrive
                    tempTankerTrack(TankerCount).Time2 =
                        FlightTable(ArrDepFly).waypoints(WayPtNr + 1).Depart
                    ' Depart comes from the first waypoint, just as in Tankers.
                    tempTankerTrack(TankerCount).Depart =
                        FlightTable(ArrDepFly).waypoints(0).Depart

                    '6. check if the jstar is on station at the
                    '   current campaign time
                    If tempTankerTrack(TankerCount).Time1 < CampaignTable(0).CurrentTime _
                        And tempTankerTrack(TankerCount).Time2 > CampaignTable(0).CurrentTime _
                    Then
                        ' On station means the current campaign time lies strictly between orbit
                        ' arrival and departure. Example: orbit 100 to 200 at time 150 is on
                        ' station, but at time 200 it is not.
                        tempTankerTrack(TankerCount).OnStation = True
                        '6.1. also set the global flag
                        '     jstar = active
                        JactiveThing = True
                    Else
                        tempTankerTrack(TankerCount).OnStation = False
                    End If

                    '7. now we have to check for the last
                    ArrTgt = FlightTable(ArrDepFly).numWaypoints
                    ' Same last-arrival rule as Tankers; the flight must have at least two
                    ' waypoints.
                    If FlightTable(ArrDepFly).waypoints(ArrTgt - 2).Action = 7 Then
                        '7.1. Landing - will set the arrive time at CP for gates and stuff
                        tempTankerTrack(TankerCount).Arrive =
                            FlightTable(ArrDepFly).waypoints(ArrTgt - 2).Arrive
                    Else
                        '7.2. nothing special. just take the prev. stpt Arrival Time.
                        tempTankerTrack(TankerCount).Arrive =
                            FlightTable(ArrDepFly).waypoints(ArrTgt - 1).Arrive
                    End If

                    ' The label is measured from the axis-swapped bullseye to the axis-swapped
                    ' corner 1, as in Awacs.
                    Cen1.X = CampaignTable(0).BullseyeY * P.KM_TO_FT
                    Cen1.Y = CampaignTable(0).BullseyeX * P.KM_TO_FT
                    Cen2.X = tempTankerTrack(TankerCount).FalconY_1
                    Cen2.Y = tempTankerTrack(TankerCount).FalconX_1

                    '4.3 and calculate the heading in degree
                    Trk = CInt(Math.Round(P.Track(Cen1, Cen2), 0))

                    '4.4 now calculate the distance
                    Loc1 = CInt(P.Distance(Cen1, Cen2))
                    Loc1 = CInt(Math.Round(Loc1 / P.NM_TO_FT, 1))

                    tempTankerTrack(TankerCount).Loc =
                        CStr(Trk) & " / " & CStr(Loc1)
                    TankerCount = TankerCount + 1
                End If
            End If
        Next
        ' No JSTAR flights: JSTAR is marked inactive and the red panel is shown. The table stays
        ' empty and JstarNR stays 0.
        If TankerCount = 0 Then
            blnJstarActive = False
            pnlJstarGreen.Visible = False
            pnlJstarRed.Visible = True
            Exit Sub
        End If

        ' Flights exist, but only one that is on station at the current time makes JSTAR active
        ' and shows the green panel.
        If JactiveThing = True Then
            '   jstar is flying
            blnJstarActive = True
            pnlJstarGreen.Visible = True
            pnlJstarRed.Visible = False
        Else
            '   no package on station
            blnJstarActive = False
            pnlJstarGreen.Visible = False
            pnlJstarRed.Visible = True
        End If
        ' Publishing happens after the panel update; the local array has exactly TankerCount
        ' entries, so tblJSTARTrack.Length equals JstarNR.
        tblJSTARTrack = tempTankerTrack
        JstarNR = TankerCount
    End Sub

#End Region

End Class
