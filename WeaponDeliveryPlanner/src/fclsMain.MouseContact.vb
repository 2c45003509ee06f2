' Finds the map item under the mouse and shows its details in a floating label. Items are tested
' in a fixed priority order: steerpoints, line waypoints, PPTs and threat sites, tanker tracks,
' JSTARS tracks, airports or airbase objectives, then navaids. The first item whose hit box holds
' the cursor wins: the routine fills lblInfo or lsbTanker, records the kind of item in MouseCont
' and its index in fields such as AirportMap, PptMap, SelIntelPPT or TcnMouseCont, and returns at
' once. Only when nothing is hit does it reach the bullseye readout, hide the label and clear any
' navaid highlight with a redraw.
Imports System.Math
Imports System.Windows
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports MILDial.Dial

Imports Database
Imports DorveTo

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region "    FEATURE: Mouse contact"

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads CurPos, CurFeet and MousePos as they stand,
    ''' plus the layer checkboxes, and reports only through form fields and controls. Callers
    ''' therefore read MouseCont, PptType and the index fields after the call to learn what was hit.
    ''' Most hit tests compare CurFeet against a fixed half-width, while the objective, navaid and
    ''' bullseye parts use CurPos rounded to integers.
    ''' </summary>
    Private Sub MouseContact()

        Dim strTcnName As String
        Dim intTol, lngMouseX, lngMouseY As Integer
        Dim objCoord As New clsCoordinates
        Dim strWpt As String
        ' CInt rounds CurPos to the nearest integer, with halves going to the even value. These
        ' rounded values are compared against the objective and navaid grid positions with the
        ' small tolerance intTol, and they also feed the bullseye calculation.
        Dim lngXPt As Integer = CInt(CurPos.X)
        Dim lngYPt As Integer = CInt(CurPos.Y)

        Dim planned As Integer

        Dim curPt As Integer

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim N As Integer
        Dim M As Integer

        Dim strMapInfo As String
        Dim strNorth As String
        Dim strEast As String
        Dim strTcn As String
        Dim strVhf As String
        Dim strUhf As String
        Dim strHeight As String
        ' Four slots, indices 0 to 3, one per runway entry of an airport. lngRwyHgd holds that
        ' runway's ILS frequency, where 0 means no ILS.
        Dim strRwy(3) As String
        Dim lngRwyHgd(3) As Integer
        Dim lngCountry As Integer
        Dim lngCountryRow As Integer
        Dim lngCampIndex As Integer
        Dim intStatIlsNr As Integer
        Dim strName As String
        Dim strTcnRange As String

        Dim intTheater As Integer
        Dim intTheaterRow As Integer

        Dim lngObjY As Integer
        Dim lngObjX As Integer
        Dim dblY As Double
        Dim dblX As Double

        Dim intVehicleTyp As Integer
        Dim intVehicleType As Integer
        Dim intVehicleSubType As Integer
        Dim intVehicleSpecType As Integer

        Dim lngIDAirP As Integer

        Dim strBE As String

        ' Start and end points for the bullseye bearing and range, filled only when the bullseye
        ' readout is enabled.
        Dim c1st As New PointF
        Dim c2nd As New PointF
        Dim sBrg As String
        Dim sRng As String

        ' Cleared first so a pass that hits nothing leaves both empty. Every hit branch sets
        ' MouseCont before it returns, and PPT hits also set PptType.
        MouseCont = ""
        PptType = ""

        ' Half-width of the objective and navaid hit boxes in CurPos units. It is one unit wider
        ' when blnLargeThr is set.
        If blnLargeThr Then
            intTol = 3
        Else
            intTol = 2
        End If

        ' The label is placed below and to the right of the pointer so it does not cover the item
        ' under it. For example, a mouse at (950, 480) gives (970, 505) before the edge checks
        ' below.
        lngMouseX = MousePos.X + 20
        lngMouseY = MousePos.Y + 25

        ' Pulls the label back by 100 when it would spill past the map's right or bottom edge.
        ' With a map width of 1000, an X of 970 becomes 870 because 970 + 100 exceeds 1000. The
        ' two axes are checked independently.
        If lngMouseX + 100 > cntMap.Width Then
            lngMouseX = lngMouseX - 100
        End If
        If lngMouseY + 100 > cntMap.Height Then
            lngMouseY = lngMouseY - 100
        End If

        ' Steerpoint scan. It walks index 0 upward and stops at the first steerpoint whose box
        ' contains the cursor, so when boxes overlap the lower index wins.
        If chbSTPT.Checked Then
            planned = 0
            Do
                'TIME mouse over
                Dim strTime As String = "unknown"
                Dim strSpeed As String = "unknown"
                ' Departure time is read from the selected flight only when a flight is selected
                ' and the index is below its numWaypoints. Otherwise the label shows "unknown".
                ' The index is bounds-checked against the flight, but not against tblCampSTPT or
                ' tblMissionSTPT.
                If SelFlightNr <> -1 AndAlso planned < CType(FlightTable(SelFlightNr), Unit).numWaypoints Then
                    strTime = L.GetTimeDay(CType(FlightTable(SelFlightNr), Unit).waypoints(planned).Depart)
                    strSpeed = CStr(CType(FlightTable(SelFlightNr), Unit).waypoints(planned).Speed)
                End If

                ' chbCallsign picks the table: checked reads tblCampSTPT, unchecked reads
                ' tblMissionSTPT. The line and PPT scans below follow the same rule with their own
                ' pairs of tables.
                If chbCallsign.Checked = True Then
                    ' The hit box is a square reaching 10000 either side of the steerpoint's
                    ' FalconX and FalconY, tested in the same units as CurFeet. Both bounds are
                    ' inclusive.
                    If (CurFeet.X >= tblCampSTPT(planned).FalconX - 10000 And CurFeet.X <= tblCampSTPT(planned).FalconX + 10000) Then
                        If (CurFeet.Y >= tblCampSTPT(planned).FalconY - 10000 And CurFeet.Y <= tblCampSTPT(planned).FalconY + 10000) Then

                            Me.Cursor = Windows.Forms.Cursors.Hand

                            ' Setting AirportMap to -1 keeps an airport index left by an earlier
                            ' pass from surviving while a steerpoint is under the cursor.
                            AirportMap = -1

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            ' The label shows the one-based steerpoint number, so index 0 reads
                            ' "STPT: 1". It also shows the action text, the absolute value of
                            ' FalconZ as altitude, the time and the stored North/East strings.
                            lblInfo.Text = "STPT: " & planned + 1 & ControlChars.CrLf & "Action: " & L.ActionString(tblCampSTPT(planned).Action) & ControlChars.CrLf & "ALT: " & Math.Abs(tblCampSTPT(planned).FalconZ) & ControlChars.CrLf & "Time: " & strTime & ControlChars.CrLf & "N" & tblCampSTPT(planned).North & " E" & tblCampSTPT(planned).East

                            MouseCont = "STPT"
                            ' While the selection list is open the label is hidden, but MouseCont
                            ' is still set. Code that reads MouseCont still sees the steerpoint
                            ' even though no tooltip is shown.
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If

                            Exit Sub
                        End If
                    End If
                Else
                    If (CurFeet.X >= tblMissionSTPT(planned).FalconX - 10000 And CurFeet.X <= tblMissionSTPT(planned).FalconX + 10000) Then
                        If (CurFeet.Y >= tblMissionSTPT(planned).FalconY - 10000 And CurFeet.Y <= tblMissionSTPT(planned).FalconY + 10000) Then

                            Me.Cursor = Windows.Forms.Cursors.Hand

                            AirportMap = -1

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = "STPT: " & planned + 1 & ControlChars.CrLf & "Action: " & L.ActionString(tblMissionSTPT(planned).Action) & ControlChars.CrLf & "ALT: " & Math.Abs(tblMissionSTPT(planned).FalconZ) & ControlChars.CrLf & "Time: " & strTime & ControlChars.CrLf & "N" & tblMissionSTPT(planned).North & " E" & tblMissionSTPT(planned).East

                            MouseCont = "STPT"
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If

                            Exit Sub

                        End If
                    End If
                End If

                ' The test after the increment stops once planned reaches 25, so indices 0 through
                ' 24 are scanned. Both steerpoint tables must hold at least 25 entries.
                planned += 1
            Loop Until planned = 24 + 1

        End If


        ' Line waypoint scan over indices 0 through 19, with the loop ending once curPt reaches
        ' 20. Each block of five indices belongs to one line. For example, curPt 7 falls in 5 to
        ' 9, giving "Line: 2 ".
        If chbLine.Checked Then
            curPt = 0
            Do
                strTcnName = "Line:"
                ' The displayed waypoint number is the index plus 31, so curPt 0 shows 31 and
                ' curPt 19 shows 50.
                strWpt = CStr(curPt + 31)
                If (curPt < 5) Then
                    strTcnName = "Line: 1 "
                ElseIf (curPt >= 5 And curPt < 10) Then
                    strTcnName = "Line: 2 "
                ElseIf (curPt >= 10 And curPt < 15) Then
                    strTcnName = "Line: 3 "
                ElseIf (curPt >= 15) Then
                    strTcnName = "Line: 4 "
                End If


                ' Same inclusive 10000 half-width box as the steerpoints. On a hit, MouseCont
                ' becomes "Line" and no other field besides AirportMap and the cursor is changed.
                If chbCallsign.Checked = True Then
                    If (CurFeet.X >= tblCampLine(curPt).FalconX - 10000 And CurFeet.X <= tblCampLine(curPt).FalconX + 10000) Then
                        If (CurFeet.Y >= tblCampLine(curPt).FalconY - 10000 And CurFeet.Y <= tblCampLine(curPt).FalconY + 10000) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            AirportMap = -1

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = strTcnName & ControlChars.CrLf & "Wpt nr: " & strWpt & ControlChars.CrLf & "N" & tblCampLine(curPt).North & " E" & tblCampLine(curPt).East
                            MouseCont = "Line"
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If
                            Exit Sub
                        End If
                    End If
                Else
                    If (CurFeet.X >= tblMissionLine(curPt).FalconX - 10000 And CurFeet.X <= tblMissionLine(curPt).FalconX + 10000) Then
                        If (CurFeet.Y >= tblMissionLine(curPt).FalconY - 10000 And CurFeet.Y <= tblMissionLine(curPt).FalconY + 10000) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            AirportMap = -1

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = strTcnName & ControlChars.CrLf & "Wpt nr: " & strWpt & ControlChars.CrLf & "N" & tblMissionLine(curPt).North & " E" & tblMissionLine(curPt).East
                            MouseCont = "Line"
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If
                            Exit Sub
                        End If
                    End If
                End If

                curPt += 1
            Loop Until curPt = 19 + 1

        End If

        ' The PPT checkbox gates five scans in order: the numbered PPT table, tblAF_PPT, then the
        ' three optional SAM and radar tables. Each keeps the 10000 half-width box, and the first
        ' hit ends the routine.
        If chbPPT.Checked Then
            curPt = 0
            ' Numbered PPT scan over indices 0 through 14, with the loop ending once curPt reaches
            ' 15. The label number is the index plus 56, so curPt 0 reads "PPT: 56".
            Do

                If chbCallsign.Checked = True Then
                    If (CurFeet.X >= tblCampPPT(curPt).FalconX - 10000 And CurFeet.X <= tblCampPPT(curPt).FalconX + 10000) Then
                        If (CurFeet.Y >= tblCampPPT(curPt).FalconY - 10000 And CurFeet.Y <= tblCampPPT(curPt).FalconY + 10000) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            AirportMap = -1
                            ' PptMap holds the index within whichever table matched. The same
                            ' value means a different row depending on whether MouseCont is "PPT",
                            ' "AfPPT", "NoRadPPT", "OwnPPT" or "EnemySearchPPT", so readers must
                            ' check MouseCont first.
                            PptMap = curPt
                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = "PPT: " & curPt + 56 & " " & tblCampPPT(curPt).Name & ControlChars.CrLf & "N" & tblCampPPT(curPt).North & " E" & tblCampPPT(curPt).East
                            MouseCont = "PPT"
                            ' PptType carries the matched entry's Name for callers. It stays empty
                            ' when nothing is hit because of the reset at the top.
                            PptType = tblCampPPT(curPt).Name
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If
                            Exit Sub
                        End If
                    End If
                Else
                    If (CurFeet.X >= tblMissionPPT(curPt).FalconX - 10000 And CurFeet.X <= tblMissionPPT(curPt).FalconX + 10000) Then
                        If (CurFeet.Y >= tblMissionPPT(curPt).FalconY - 10000 And CurFeet.Y <= tblMissionPPT(curPt).FalconY + 10000) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            AirportMap = -1
                            PptMap = curPt
                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = "PPT: " & curPt + 56 & " " & tblMissionPPT(curPt).Name & ControlChars.CrLf & "N" & tblMissionPPT(curPt).North & " E" & tblMissionPPT(curPt).East
                            MouseCont = "PPT"
                            PptType = tblMissionPPT(curPt).Name
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If
                            Exit Sub

                        End If
                    End If
                End If

                curPt += 1
            Loop Until curPt = 14 + 1

            ' tblAF_PPT is scanned whenever the PPT layer is on, with no extra checkbox. The label
            ' adds NameId with the suffix from L.GetNumExt in brackets.
            For N = 0 To tblAF_PPT.Length - 1
                If (CurFeet.X >= tblAF_PPT(N).FalconX - 10000 And CurFeet.X <= tblAF_PPT(N).FalconX + 10000) Then
                    If (CurFeet.Y >= tblAF_PPT(N).FalconY - 10000 And CurFeet.Y <= tblAF_PPT(N).FalconY + 10000) Then
                        Me.Cursor = Windows.Forms.Cursors.Hand
                        AirportMap = -1
                        PptMap = N

                        lblInfo.Location = New Point(lngMouseX, lngMouseY)
                        lblInfo.Text = tblAF_PPT(N).Name & " (" & tblAF_PPT(N).NameId & L.GetNumExt(tblAF_PPT(N).NameId) & ")" & ControlChars.CrLf & "N" & tblAF_PPT(N).North & " E" & tblAF_PPT(N).East

                        MouseCont = "AfPPT"
                        PptType = tblAF_PPT(N).Name
                        If lsbSelect.Visible = True Then
                            lblInfo.Visible = False
                        Else
                            lblInfo.Visible = True
                        End If

                        ' SelIntelPPT is set to the matched index on a hit. Every entry that
                        ' misses sets it back to -1, so after a full scan with no hit it ends at
                        ' -1. If the table is empty, it keeps whatever value it had.
                        SelIntelPPT = N
                        Exit Sub
                    Else
                        SelIntelPPT = -1
                    End If
                Else
                    SelIntelPPT = -1
                End If
            Next

            ' Entries in tblSamNoRadar are hit-tested only when chbShowSamNoRadar is checked. A
            ' hit is reported as "NoRadPPT", and SelIntelPPT and PptMap then index this table
            ' rather than tblAF_PPT.
            If chbShowSamNoRadar.Checked = True Then
                For M = 0 To tblSamNoRadar.Length - 1
                    If (CurFeet.X >= tblSamNoRadar(M).FalconX - 10000 And CurFeet.X <= tblSamNoRadar(M).FalconX + 10000) Then
                        If (CurFeet.Y >= tblSamNoRadar(M).FalconY - 10000 And CurFeet.Y <= tblSamNoRadar(M).FalconY + 10000) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            AirportMap = -1
                            PptMap = M

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = tblSamNoRadar(M).Name & ControlChars.CrLf & "N" & tblSamNoRadar(M).North & " E" & tblSamNoRadar(M).East

                            MouseCont = "NoRadPPT"
                            PptType = tblSamNoRadar(M).Name
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If

                            SelIntelPPT = M
                            Exit Sub
                        Else
                            SelIntelPPT = -1
                        End If
                    Else
                        SelIntelPPT = -1
                    End If
                Next
            End If

            ' Entries in tblSamOwnSide are tested only when chbShowSamOwnside is checked. The miss
            ' and hit handling of SelIntelPPT matches the scans above, and a hit is reported as
            ' "OwnPPT".
            If chbShowSamOwnside.Checked = True Then
                For M = 0 To tblSamOwnSide.Length - 1
                    If (CurFeet.X >= tblSamOwnSide(M).FalconX - 10000 And CurFeet.X <= tblSamOwnSide(M).FalconX + 10000) Then
                        If (CurFeet.Y >= tblSamOwnSide(M).FalconY - 10000 And CurFeet.Y <= tblSamOwnSide(M).FalconY + 10000) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            AirportMap = -1
                            PptMap = M

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = tblSamOwnSide(M).Name & ControlChars.CrLf & "N" & tblSamOwnSide(M).North & " E" & tblSamOwnSide(M).East

                            MouseCont = "OwnPPT"
                            PptType = tblSamOwnSide(M).Name
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If

                            SelIntelPPT = M
                            Exit Sub
                        Else
                            SelIntelPPT = -1
                        End If
                    Else
                        SelIntelPPT = -1
                    End If
                Next
            End If

            ' Entries in tblEnemySearchRadar are tested only when chbSearch is checked, and a hit
            ' is reported as "EnemySearchPPT". This is the last PPT-family scan, so a miss here
            ' leaves SelIntelPPT at -1.
            If chbSearch.Checked = True Then
                For M = 0 To tblEnemySearchRadar.Length - 1
                    If (CurFeet.X >= tblEnemySearchRadar(M).FalconX - 10000 And CurFeet.X <= tblEnemySearchRadar(M).FalconX + 10000) Then
                        If (CurFeet.Y >= tblEnemySearchRadar(M).FalconY - 10000 And CurFeet.Y <= tblEnemySearchRadar(M).FalconY + 10000) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            AirportMap = -1
                            PptMap = M

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            lblInfo.Text = tblEnemySearchRadar(M).Name & ControlChars.CrLf & "N" & tblEnemySearchRadar(M).North & " E" & tblEnemySearchRadar(M).East

                            MouseCont = "EnemySearchPPT"
                            PptType = tblEnemySearchRadar(M).Name
                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If

                            SelIntelPPT = M
                            Exit Sub
                        Else
                            SelIntelPPT = -1
                        End If
                    Else
                        SelIntelPPT = -1
                    End If
                Next
            End If

        End If


        ' Tanker tracks are skipped when tblTankerTrack is Nothing. Each track offers four corner
        ' points, each tested with a 5000 half-width. CurFeet.X is compared with the FalconY_
        ' fields and CurFeet.Y with the FalconX_ fields.
        If chbTankers.Checked = True Then
            If tblTankerTrack Is Nothing = False Then
                If chbTankers.Checked Then
                    ' An exception while scanning ends the tanker scan silently. Control then
                    ' moves on to the JSTARS check with MouseCont still empty.
                    Try
                        For N = 0 To tblTankerTrack.Length - 1
                            If (CurFeet.X >= tblTankerTrack(N).FalconY_1 - 5000 And CurFeet.X <= tblTankerTrack(N).FalconY_1 + 5000) Then
                                If (CurFeet.Y >= tblTankerTrack(N).FalconX_1 - 5000 And CurFeet.Y <= tblTankerTrack(N).FalconX_1 + 5000) Then
                                    ' Only tracks marked OnStation respond. A hit on an
                                    ' off-station track falls through to the next corner or track
                                    ' instead of returning.
                                    If tblTankerTrack(N).OnStation = True Then
                                        ' If the tanker menu is already open, it is left untouched
                                        ' and only the info label is hidden. This keeps its
                                        ' contents and position stable while the pointer stays
                                        ' over the same corner.
                                        If lsbTanker.Visible = True Then
                                            lblInfo.Visible = False
                                        Else
                                            ' The menu is rebuilt as five items: the track name
                                            ' followed by four "Add to line" entries. It is sized
                                            ' 100 by 100, which matches the 100 margin used when
                                            ' flipping the label position near the map edges.
                                            lsbTanker.Items.Clear()
                                            lsbTanker.Items.Add(tblTankerTrack(N).Name)
                                            lsbTanker.Items.Add("Add to line 1")
                                            lsbTanker.Items.Add("Add to line 2")
                                            lsbTanker.Items.Add("Add to line 3")
                                            lsbTanker.Items.Add("Add to line 4")
                                            lsbTanker.Width = 100
                                            lsbTanker.Height = 100
                                            lsbTanker.Location = New Point(lngMouseX, lngMouseY)
                                            lsbTanker.Visible = True
                                        End If
                                        MouseCont = "Tanker"
                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' Second corner, same test with the _2 fields. The third and fourth
                            ' corners below repeat it with the _3 and _4 fields. The first
                            ' matching corner of the first matching track wins.
                            If (CurFeet.X >= tblTankerTrack(N).FalconY_2 - 5000 And CurFeet.X <= tblTankerTrack(N).FalconY_2 + 5000) Then
                                If (CurFeet.Y >= tblTankerTrack(N).FalconX_2 - 5000 And CurFeet.Y <= tblTankerTrack(N).FalconX_2 + 5000) Then
                                    If tblTankerTrack(N).OnStation = True Then
                                        If lsbTanker.Visible = True Then
                                            lblInfo.Visible = False
                                        Else
                                            lsbTanker.Items.Clear()
                                            lsbTanker.Items.Add(tblTankerTrack(N).Name)
                                            lsbTanker.Items.Add("Add to line 1")
                                            lsbTanker.Items.Add("Add to line 2")
                                            lsbTanker.Items.Add("Add to line 3")
                                            lsbTanker.Items.Add("Add to line 4")
                                            lsbTanker.Width = 100
                                            lsbTanker.Height = 100
                                            lsbTanker.Location = New Point(lngMouseX, lngMouseY)
                                            lsbTanker.Visible = True
                                        End If
                                        MouseCont = "Tanker"
                                        Exit Sub
                                    End If
                                End If
                            End If
                            If (CurFeet.X >= tblTankerTrack(N).FalconY_3 - 5000 And CurFeet.X <= tblTankerTrack(N).FalconY_3 + 5000) Then
                                If (CurFeet.Y >= tblTankerTrack(N).FalconX_3 - 5000 And CurFeet.Y <= tblTankerTrack(N).FalconX_3 + 5000) Then
                                    If tblTankerTrack(N).OnStation = True Then
                                        If lsbTanker.Visible = True Then
                                            lblInfo.Visible = False
                                        Else
                                            lsbTanker.Items.Clear()
                                            lsbTanker.Items.Add(tblTankerTrack(N).Name)
                                            lsbTanker.Items.Add("Add to line 1")
                                            lsbTanker.Items.Add("Add to line 2")
                                            lsbTanker.Items.Add("Add to line 3")
                                            lsbTanker.Items.Add("Add to line 4")
                                            lsbTanker.Width = 100
                                            lsbTanker.Height = 100
                                            lsbTanker.Location = New Point(lngMouseX, lngMouseY)
                                            lsbTanker.Visible = True
                                        End If
                                        MouseCont = "Tanker"
                                        Exit Sub
                                    End If
                                End If
                            End If
                            If (CurFeet.X >= tblTankerTrack(N).FalconY_4 - 5000 And CurFeet.X <= tblTankerTrack(N).FalconY_4 + 5000) Then
                                If (CurFeet.Y >= tblTankerTrack(N).FalconX_4 - 5000 And CurFeet.Y <= tblTankerTrack(N).FalconX_4 + 5000) Then
                                    If tblTankerTrack(N).OnStation = True Then
                                        If lsbTanker.Visible = True Then
                                            lblInfo.Visible = False
                                        Else
                                            lsbTanker.Items.Clear()
                                            lsbTanker.Items.Add(tblTankerTrack(N).Name)
                                            lsbTanker.Items.Add("Add to line 1")
                                            lsbTanker.Items.Add("Add to line 2")
                                            lsbTanker.Items.Add("Add to line 3")
                                            lsbTanker.Items.Add("Add to line 4")
                                            lsbTanker.Width = 100
                                            lsbTanker.Height = 100
                                            lsbTanker.Location = New Point(lngMouseX, lngMouseY)
                                            lsbTanker.Visible = True
                                        End If
                                        MouseCont = "Tanker"
                                        Exit Sub
                                    End If
                                End If
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If

        ' JSTARS tracks are tested only at their centre point, with a 5000 half-width and the same
        ' swapped axes as the tankers. Only OnStation tracks respond.
        If chbJstars.Checked = True Then
            If tblJSTARTrack Is Nothing = False Then
                If chbJstars.Checked Then
                    Try
                        For i = 0 To tblJSTARTrack.Length - 1
                            If (CurFeet.X >= tblJSTARTrack(i).CenterY - 5000 And CurFeet.X <= tblJSTARTrack(i).CenterY + 5000) Then
                                If (CurFeet.Y >= tblJSTARTrack(i).CenterX - 5000 And CurFeet.Y <= tblJSTARTrack(i).CenterX + 5000) Then
                                    If tblJSTARTrack(i).OnStation = True Then
                                        ' This branch shows the label even while lsbSelect is
                                        ' open, and it leaves AirportMap and the cursor as they
                                        ' were. The text is just the track name.
                                        lblInfo.Location = New Point(lngMouseX, lngMouseY)
                                        lblInfo.Text = tblJSTARTrack(i).Name
                                        lblInfo.Visible = True
                                        MouseCont = "JSTAR"
                                        Exit Sub
                                    End If
                                End If
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If

        ' The airport part runs if either airports or airstrips are shown. strMapInfo and strBE
        ' are cleared here so the fallback text test further down sees fresh values.
        If chbApt.Checked = True Or chbAirstrips.Checked = True Then
            strMapInfo = ""
            strBE = ""

            ' Chooses the source table. With no objectives loaded, or when blnThrFound is False,
            ' airports come straight from AirportTable and are tested against CurFeet. Otherwise
            ' objectives are tested against the rounded CurPos with intTol.
            If ObjectiveTable.Length = 0 Or blnThrFound = False Then
                For i = 0 To AirportTable.Length - 1
                    ' Airports whose country belongs to a different theater than intTheaterID are
                    ' skipped before any hit test. The country's row comes from GetCountryRow.
                    lngCampIndex = GetCountryRow(AirportTable(i).countryId)

                    intTheater = CountryTable(lngCampIndex).theaterId

                    If intTheater = intTheaterID Then
                        If (CurFeet.X >= AirportTable(i).x - 5000 And CurFeet.X <= AirportTable(i).x + 5000) Then
                            If (CurFeet.Y >= AirportTable(i).y - 5000 And CurFeet.Y <= AirportTable(i).y + 5000) Then
                                Me.Cursor = Windows.Forms.Cursors.Hand
                                ' AirportMap records the AirportTable index of the hovered
                                ' airport. intStatIlsNr starts at -1 so the table's own radio data
                                ' is used unless an arrStatIls entry matches below.
                                AirportMap = i
                                intStatIlsNr = -1

                                ' Converts the airport's x and y with FeetToCoords, then builds
                                ' "N... - E..." from the degree parts that objCoord extracts.
                                strNorth = objCoord.FeetToCoords(CStr(AirportTable(i).x), CStr(AirportTable(i).y))
                                strEast = "N" & objCoord.GetNorthDeg(strNorth) & " - " & "E" & objCoord.GetEastDeg(strNorth)

                                lngCountry = AirportTable(i).countryId
                                lngCountryRow = GetCountryRow(lngCountry)

                                ' An arrStatIls entry with the same campId overrides the TCN, UHF
                                ' and VHF data. The loop does not stop at a match, so with
                                ' duplicate IDs the last matching entry wins.
                                For j = 0 To arrStatIls.Length - 1
                                    If AirportTable(i).campId = arrStatIls(j).ID Then
                                        intStatIlsNr = j
                                    End If
                                Next

                                strName = L.FixName(AirportTable(i).name)

                                ' The TCN is shown as "---" when the band is "Y" or the range is
                                ' 0. Otherwise it shows the channel and band together, so a
                                ' channel of 45 with band "X" gives "TCN: 45X". Without a station
                                ' entry the range text is fixed at "Rng: 0nm"; with one it uses
                                ' the station's Range.
                                If intStatIlsNr = -1 Then
                                    If (AirportTable(i).tcnBand) = "Y" Then
                                        strTcn = "TCN: ---"
                                    ElseIf AirportTable(i).tcnRange = 0 Then
                                        strTcn = "TCN: ---"
                                    Else
                                        strTcn = "TCN: " & CStr(AirportTable(i).tcnChnl) & (AirportTable(i).tcnBand)
                                    End If
                                    strTcnRange = " Rng: " & 0 & "nm"
                                Else
                                    If arrStatIls(intStatIlsNr).TcnBand = "Y" Then
                                        strTcn = "TCN: ---"
                                    ElseIf arrStatIls(intStatIlsNr).Range = 0 Then
                                        strTcn = "TCN: ---"
                                    Else
                                        strTcn = "TCN: " & CStr(arrStatIls(intStatIlsNr).TcnChl) & (arrStatIls(intStatIlsNr).TcnBand)
                                    End If
                                    strTcnRange = " Rng: " & arrStatIls(intStatIlsNr).Range & "nm"
                                End If

                                If intStatIlsNr = -1 Then
                                    If AirportTable(i).uhf = 0 Then
                                        strUhf = "UHF: ---"
                                    Else
                                        ' Frequencies are divided by 1000 and formatted to three
                                        ' decimals. For example, 251000 becomes "251.000", while 0
                                        ' is shown as "---" instead.
                                        strUhf = "UHF: " & Format(AirportTable(i).uhf / 1000, "#.000")
                                    End If
                                Else
                                    If arrStatIls(intStatIlsNr).Uhf = 0 Then
                                        strUhf = "UHF: ---"
                                    Else
                                        strUhf = "UHF: " & Format(arrStatIls(intStatIlsNr).Uhf / 1000, "#.000")
                                    End If
                                End If

                                If intStatIlsNr = -1 Then
                                    If AirportTable(i).vhf = 0 Then
                                        strVhf = "VHF: ---"
                                    Else
                                        strVhf = "VHF: " & Format(AirportTable(i).vhf / 1000, "#.000")
                                    End If
                                Else
                                    If arrStatIls(intStatIlsNr).Vhf = 0 Then
                                        strVhf = "VHF: ---"
                                    Else
                                        strVhf = "VHF: " & Format(arrStatIls(intStatIlsNr).Vhf / 1000, "#.000")
                                    End If
                                End If

                                ' Elevation is taken from the airport's z value unchanged and
                                ' suffixed with a foot mark.
                                strHeight = "Elv: " & CStr(AirportTable(i).z) & "'"

                                ' Each of the four runway slots shows its FixName'd number. An ILS
                                ' frequency is appended only when it is non-zero: 108100 becomes "
                                ' ILS 108.100".
                                lngRwyHgd(0) = AirportTable(i).runway(0).ilsFreq
                                If lngRwyHgd(0) = 0 Then
                                    strRwy(0) = "RWY: " & L.FixName(AirportTable(i).runway(0).nr)
                                Else
                                    strRwy(0) = "RWY: " & L.FixName(AirportTable(i).runway(0).nr) & " ILS " & Format(lngRwyHgd(0) / 1000, "#.000")
                                End If

                                lngRwyHgd(1) = AirportTable(i).runway(1).ilsFreq
                                If lngRwyHgd(1) = 0 Then
                                    strRwy(1) = "RWY: " & L.FixName(AirportTable(i).runway(1).nr)
                                Else
                                    strRwy(1) = "RWY: " & L.FixName(AirportTable(i).runway(1).nr) & " ILS " & Format(lngRwyHgd(1) / 1000, "#.000")
                                End If

                                lngRwyHgd(2) = AirportTable(i).runway(2).ilsFreq
                                If lngRwyHgd(2) = 0 Then
                                    strRwy(2) = "RWY: " & L.FixName(AirportTable(i).runway(2).nr)
                                Else
                                    strRwy(2) = "RWY: " & L.FixName(AirportTable(i).runway(2).nr) & " ILS " & Format(lngRwyHgd(2) / 1000, "#.000")
                                End If

                                lngRwyHgd(3) = AirportTable(i).runway(3).ilsFreq
                                If lngRwyHgd(3) = 0 Then
                                    strRwy(3) = "RWY: " & L.FixName(AirportTable(i).runway(3).nr)
                                Else
                                    strRwy(3) = "RWY: " & L.FixName(AirportTable(i).runway(3).nr) & " ILS " & Format(lngRwyHgd(3) / 1000, "#.000")
                                End If

                                ' When runway slot 3's fixed name is "0", the text lists only
                                ' runways 0 and 1. Otherwise all four are listed, with elevation
                                ' placed before the coordinates instead of after them.
                                If L.FixName(AirportTable(i).runway(3).nr) = "0" Then
                                    strMapInfo = strName & ControlChars.CrLf & strEast & ControlChars.CrLf & strHeight & ControlChars.CrLf & strUhf & ControlChars.CrLf & strVhf & ControlChars.CrLf & strTcn & strTcnRange & ControlChars.CrLf & strRwy(0) & ControlChars.CrLf & strRwy(1)
                                Else
                                    strMapInfo = strName & ControlChars.CrLf & strHeight & ControlChars.CrLf & strEast & ControlChars.CrLf & strUhf & ControlChars.CrLf & strVhf & ControlChars.CrLf & strTcn & strTcnRange & ControlChars.CrLf & strRwy(0) & ControlChars.CrLf & strRwy(1) & ControlChars.CrLf & strRwy(2) & ControlChars.CrLf & strRwy(3)
                                End If

                                lblInfo.Location = New Point(lngMouseX, lngMouseY)
                                ' strMapInfo is assigned in both arms of the runway test above, so
                                ' this branch always shows the full airport text.
                                If strMapInfo = "" Then
                                    lblInfo.Text = strBE & ControlChars.CrLf & strEast
                                Else
                                    lblInfo.Text = strMapInfo
                                End If

                                If lsbSelect.Visible = True Then
                                    lblInfo.Visible = False
                                Else
                                    lblInfo.Visible = True
                                End If

                                MouseCont = "APT"
                                Exit Sub
                            End If
                        End If

                    End If
                Next
            Else
                ' Objective scan. Unset entries are skipped. The hit test uses the rounded CurPos
                ' against the objective's x and y with the inclusive intTol half-width, giving a
                ' 5-unit-wide box when intTol is 2.
                For k = 0 To ObjectiveTable.Length - 1
                    If IsNothing(ObjectiveTable(k)) Then Continue For
                    If (lngXPt >= ObjectiveTable(k).x - intTol And lngXPt <= ObjectiveTable(k).x + intTol) Then
                        If (lngYPt >= ObjectiveTable(k).y - intTol And lngYPt <= ObjectiveTable(k).y + intTol) Then
                            ' entityType minus 100 indexes classTableEntries. The first three
                            ' classInfo_ bytes are read as type, subtype and specific type.
                            intVehicleTyp = ObjectiveTable(k).entityType - 100
                            intVehicleType = classTableEntries(intVehicleTyp).vuClassData.classInfo_(0)
                            intVehicleSubType = classTableEntries(intVehicleTyp).vuClassData.classInfo_(1)
                            intVehicleSpecType = classTableEntries(intVehicleTyp).vuClassData.classInfo_(2)
                            ' Only objectives with type 3, subtype 4 and specific type 1 or 2 are
                            ' reported here. Any other objective under the cursor is passed over
                            ' and scanning continues.
                            If intVehicleType = 3 AndAlso intVehicleSubType = 4 AndAlso (intVehicleSpecType = 1 Or intVehicleSpecType = 2) Then
                                Me.Cursor = Windows.Forms.Cursors.Hand
                                ' An objective with nameId 0 borrows its name and position from
                                ' its parent objective, found through GetObjNr. The label still
                                ' appends the objective's own campId.
                                If ObjectiveTable(k).nameId = 0 Then

                                    lngIDAirP = GetObjNr(ObjectiveTable(k).parent)

                                    strBE = ObjectsText(ObjectiveTable(lngIDAirP).nameId) & " " & ObjectiveTable(k).campId

                                    lngObjY = ObjectiveTable(lngIDAirP).y
                                    lngObjX = ObjectiveTable(lngIDAirP).x

                                Else

                                    strBE = ObjectsText(ObjectiveTable(k).nameId) & " " & ObjectiveTable(k).campId

                                    lngObjY = ObjectiveTable(k).y
                                    lngObjX = ObjectiveTable(k).x

                                End If

                                ' The objective's grid values are multiplied by P.KM_TO_FT before
                                ' FeetToCoords. The bullseye code below applies the same factor to
                                ' its grid values.
                                dblY = lngObjY * P.KM_TO_FT
                                dblX = lngObjX * P.KM_TO_FT

                                strNorth = objCoord.FeetToCoords(CStr(dblY), CStr(dblX))

                                strEast = "N" & objCoord.GetNorthDeg(strNorth) & " - " & "E" & objCoord.GetEastDeg(strNorth)

                                ' Looks for the AirportTable row with the same campId whose
                                ' country's theater has the base intTheaterBase. The first such
                                ' row supplies all the radio and runway text.
                                For i = 0 To AirportTable.Length - 1
                                    If ObjectiveTable(k).campId = AirportTable(i).campId Then
                                        lngCountry = AirportTable(i).countryId
                                        lngCountryRow = GetCountryRow(lngCountry)

                                        intTheaterRow = GetTheaterRow(CountryTable(lngCountryRow).theaterId)

                                        If intTheaterBase = TheaterTable(intTheaterRow).base Then

                                            AirportMap = i

                                            strName = L.FixName(AirportTable(i).name)
                                            ' Unlike the first path, here a band "Y" shows "Rng:
                                            ' 0nm". Any other band shows the airport's tcnRange as
                                            ' the range, even when the channel itself is hidden
                                            ' because the range is 0.
                                            If AirportTable(i).tcnBand = "Y" Then
                                                strTcn = "TCN: ---"
                                                strTcnRange = " Rng: " & 0 & "nm"
                                            Else
                                                If AirportTable(i).tcnRange = 0 Then
                                                    strTcn = "TCN: ---"
                                                Else
                                                    strTcn = "TCN: " & CStr(AirportTable(i).tcnChnl) & (AirportTable(i).tcnBand)
                                                End If
                                                strTcnRange = " Rng: " & CStr(AirportTable(i).tcnRange) & "nm"
                                            End If

                                            If AirportTable(i).uhf = 0 Then
                                                strUhf = "UHF: ---"
                                            Else
                                                strUhf = "UHF: " & Format(AirportTable(i).uhf / 1000, "#.000")
                                            End If

                                            If AirportTable(i).vhf = 0 Then
                                                strVhf = "VHF: ---"
                                            Else
                                                strVhf = "VHF: " & Format(AirportTable(i).vhf / 1000, "#.000")
                                            End If

                                            strHeight = "Elv: " & CStr(AirportTable(i).z) & "'"

                                            lngRwyHgd(0) = AirportTable(i).runway(0).ilsFreq
                                            If lngRwyHgd(0) = 0 Then
                                                strRwy(0) = "RWY: " & L.FixName(AirportTable(i).runway(0).nr)
                                            Else
                                                strRwy(0) = "RWY: " & L.FixName(AirportTable(i).runway(0).nr) & " ILS " & Format(lngRwyHgd(0) / 1000, "#.000")
                                            End If

                                            lngRwyHgd(1) = AirportTable(i).runway(1).ilsFreq
                                            If lngRwyHgd(1) = 0 Then
                                                strRwy(1) = "RWY: " & L.FixName(AirportTable(i).runway(1).nr)
                                            Else
                                                strRwy(1) = "RWY: " & L.FixName(AirportTable(i).runway(1).nr) & " ILS " & Format(lngRwyHgd(1) / 1000, "#.000")
                                            End If

                                            lngRwyHgd(2) = AirportTable(i).runway(2).ilsFreq
                                            If lngRwyHgd(2) = 0 Then
                                                strRwy(2) = "RWY: " & L.FixName(AirportTable(i).runway(2).nr)
                                            Else
                                                strRwy(2) = "RWY: " & L.FixName(AirportTable(i).runway(2).nr) & " ILS " & Format(lngRwyHgd(2) / 1000, "#.000")
                                            End If

                                            lngRwyHgd(3) = AirportTable(i).runway(3).ilsFreq
                                            If lngRwyHgd(3) = 0 Then
                                                strRwy(3) = "RWY: " & L.FixName(AirportTable(i).runway(3).nr)
                                            Else
                                                strRwy(3) = "RWY: " & L.FixName(AirportTable(i).runway(3).nr) & " ILS " & Format(lngRwyHgd(3) / 1000, "#.000")
                                            End If

                                            ' In this path, two-runway airports get a trailing
                                            ' line break after runway 1, and elevation is listed
                                            ' before the coordinates in both layouts.
                                            If L.FixName(AirportTable(i).runway(3).nr) = "0" Then
                                                strMapInfo = strName & ControlChars.CrLf & strHeight & ControlChars.CrLf & strEast & ControlChars.CrLf & strUhf & ControlChars.CrLf & strVhf & ControlChars.CrLf & strTcn & strTcnRange & ControlChars.CrLf & strRwy(0) & ControlChars.CrLf & strRwy(1) & ControlChars.CrLf
                                            Else
                                                strMapInfo = strName & ControlChars.CrLf & strHeight & ControlChars.CrLf & strEast & ControlChars.CrLf & strUhf & ControlChars.CrLf & strVhf & ControlChars.CrLf & strTcn & strTcnRange & ControlChars.CrLf & strRwy(0) & ControlChars.CrLf & strRwy(1) & ControlChars.CrLf & strRwy(2) & ControlChars.CrLf & strRwy(3)
                                            End If
                                            ' Stops at the first airport in the matching theater,
                                            ' so later rows with the same campId are ignored.
                                            Exit For
                                        End If
                                    End If
                                Next
                                lblInfo.Location = New Point(lngMouseX, lngMouseY)
                                ' When no airport row matched, strMapInfo is still empty. The
                                ' label then falls back to the objective name with its campId,
                                ' plus the coordinates.
                                If strMapInfo = "" Then
                                    lblInfo.Text = strBE & ControlChars.CrLf & strEast
                                Else
                                    lblInfo.Text = strMapInfo
                                End If

                                If lsbSelect.Visible = True Then
                                    lblInfo.Visible = False
                                Else
                                    lblInfo.Visible = True
                                End If

                                MouseCont = "APT"
                                Exit Sub
                            End If
                        End If
                    End If
                Next
            End If
        End If

        ' Navaid scan, run only when VORTACs are shown. strTcn is cleared first, so the label is
        ' built from the navaid fields below.
        If chbShowVortac.Checked = True Then
            strTcn = ""
            If tblNavaids.Length = 0 Then
            Else
                For i = 0 To tblNavaids.Length - 1
                    If IsNothing(tblNavaids(i)) Then Continue For
                    ' The navaid box is uneven: it reaches intTol below the grid point but twice
                    ' intTol above it. With intTol 2 and TcnGridX 100, X values 98 through 104
                    ' hit.
                    If (lngXPt >= tblNavaids(i).TcnGridX - intTol And lngXPt <= tblNavaids(i).TcnGridX + intTol * 2) Then
                        If (lngYPt >= tblNavaids(i).TcnGridY - intTol And lngYPt <= tblNavaids(i).TcnGridY + intTol * 2) Then
                            Me.Cursor = Windows.Forms.Cursors.Hand
                            strName = Trim(tblNavaids(i).TcnName)
                            ' TcnY is passed as the first argument and TcnX as the second, the
                            ' opposite order to the airport call. The coordinate text here uses
                            ' "/" instead of " - " as its separator.
                            strNorth = objCoord.FeetToCoords(CStr(tblNavaids(i).TcnY), CStr(tblNavaids(i).TcnX))
                            strEast = "N" & objCoord.GetNorthDeg(strNorth) & "/" & "E" & objCoord.GetEastDeg(strNorth)

                            lblInfo.Location = New Point(lngMouseX, lngMouseY)
                            If strTcn = "" Then
                                ' The label shows the name, channel and band, the maximum range in
                                ' nautical miles, and the coordinates.
                                lblInfo.Text = strName & " VORTAC " & tblNavaids(i).TcnChnl & tblNavaids(i).TcnBand & ControlChars.CrLf & "Max range " & CStr(tblNavaids(i).TcnRange) & "nm" & ControlChars.CrLf & strEast
                            Else
                                lblInfo.Text = strTcn
                            End If

                            If lsbSelect.Visible = True Then
                                lblInfo.Visible = False
                            Else
                                lblInfo.Visible = True
                            End If

                            ' Repaints the form before DrawSelTcn draws the highlight. DrawSelTcn
                            ' runs only when no navaid was marked, so TcnMouseCont keeps the first
                            ' navaid hit until a pass finds nothing.
                            Me.Refresh()
                            If TcnMouseCont = -1 Then
                                TcnMouseCont = i
                                DrawSelTcn()
                            End If
                            MouseCont = "TCN"
                            Exit Sub
                        End If
                    End If
                Next i
            End If
        End If

        ' Reached only when no item was hit. The bearing/range label is shown only when both the
        ' bullseye layer and the bullseye cursor option are checked; otherwise it is hidden.
        If chbBullsEye.Checked = True And chbShowBullsEyeCursor.Checked = True Then
            lblBullseye.Visible = True
            lblBullseye.Location = New Point(lngMouseX, lngMouseY)
            ' Each point takes its X from the Y source and its Y from the X source, and both the
            ' bullseye and the rounded cursor are scaled by the same P.KM_TO_FT factor. Because of
            ' this, the two points stay consistent with each other for P.Track and P.Distance.
            c1st.X = CampaignTable(0).BullseyeY * P.KM_TO_FT
            c1st.Y = CampaignTable(0).BullseyeX * P.KM_TO_FT
            c2nd.X = lngYPt * P.KM_TO_FT
            c2nd.Y = lngXPt * P.KM_TO_FT
            ' The bearing is padded to three digits with a degree sign, so 7 shows as "007º". The
            ' range is the distance divided by P.NM_TO_FT and rounded to a whole number, giving
            ' labels such as "045º/23".
            sBrg = Format(P.Track(c1st, c2nd), "#000") & "º"
            sRng = Format(Convert.ToSingle(P.Distance(c1st, c2nd)) / P.NM_TO_FT, "#0")
            lblBullseye.Text = sBrg & "/" & sRng
        Else
            lblBullseye.Visible = False
        End If

        ' The info label is hidden because nothing was hit, though the bullseye label may stay
        ' visible. A navaid highlight left from an earlier pass is cleared, and Draw(True) then
        ' repaints the map without it.
        lblInfo.Visible = False
        If TcnMouseCont <> -1 Then
            TcnMouseCont = -1
            Draw(True)
        End If

    End Sub

#End Region


End Class
