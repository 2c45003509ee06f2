Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills rows 1 to 24 of the data card from FlightPlan and from the selected unit's waypoints.
    ''' Row n is written only when the unit has more than n - 1 waypoints. Rows beyond that count
    ''' are not touched here and keep whatever text they had. FlightPlan and the waypoints array
    ''' must each have an entry at every index read, up to 23. Waypoints past the 24th are never
    ''' shown.
    ''' </summary>
    Public Sub FillFlightplan()

        ' When no flight table is loaded or no flight is selected (SelFlightNr = -1), nothing is
        ' written. EnableSpeed and EnableFuel are not called either.
        If fclsMain.FlightTable Is Nothing Then Exit Sub
        ' Only the value -1 ends the method here. Any other value is used directly as the
        ' FlightTable index for every row below, so it must point at an existing entry.
        If fclsMain.SelFlightNr = -1 Then Exit Sub

        ' strArrive and strDepart are filled only in the range branch of each row. There both
        ' times are read, and the departure text is cut down before the two are joined.
        Dim strArrive As String
        ' The X and Y fields are set without New, so ActualWaypoint is a value whose fields are
        ' assigned directly. It keeps waypoint 0's grid position for the whole call.
        Dim ActualWaypoint As Point
        ' strDepart first takes the full departure text. It is then replaced by its cut-down tail
        ' in the same branch, before it is joined to strArrive.
        Dim strDepart As String
        ' NextWaypoint is overwritten with the row's own waypoint just before each swing-mode
        ' Heading and Distance call, so whatever it held from the previous row is never measured.
        Dim NextWaypoint As Point
        ' In a swing-mode row, offset first holds the bearing from the start point. It is then
        ' overwritten with the leg heading, so the two values never mix.
        Dim offset As Integer
        ' flt and the two strings below are reassigned before each use, so no value carries from
        ' one row into the next.
        Dim flt As Single
        ' strHeading holds the padded bearing text with a trailing degree sign. It is rebuilt from
        ' offset right after each Heading call, so 90 becomes "090º".
        Dim strHeading As String
        ' strDistance holds the rounded swing distance as text. Format with "#0" always prints at
        ' least one digit: 14 prints as "14". A value that would print "0" is kept off the card by
        ' the placeholder test.
        Dim strDistance As String

        ' The row tests below all compare against this count. It therefore also bounds which
        ' FlightPlan and waypoints indices are read.
        Dim NrWaypoints As Byte = fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints

        ' With zero waypoints no row is written, but EnableSpeed and EnableFuel at the end still
        ' run.
        If NrWaypoints > 0 Then
            ' Waypoint 0's grid position is the fixed reference for every swing-mode bearing and
            ' distance. ActualWaypoint is never reassigned, so each row measures from the start
            ' point, not from the row before it.
            ActualWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX
            ' The leg heading and distance cells of each row come from FlightPlan, not from these
            ' grid positions. Only the swing-mode formation cells use them.
            ActualWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY
            ' Row 1's action comes from FlightPlan(0), the same entry that supplies this row's
            ' departure time and fuel. Its code also gates row 2: a 7 here puts "---" in row 2's
            ' timing fields.
            lblAction1.Text = L.ActionString(FlightPlan(0).Action)
            ' Two leading spaces line a single time up with the "arrive-depart" ranges used in
            ' later rows.
            lblTOS1.Text = "  " & L.GetTime(FlightPlan(0).Depart)
            ' Row 1 has no incoming leg, so heading, speed and distance show placeholders. Its
            ' altitude takes the departure elevation text.
            lblHdg1.Text = "---"
            ' lblDepElv must already hold the departure elevation before FillFlightplan runs,
            ' because its current text is copied as it stands.
            lblAlt1.Text = lblDepElv.Text
            ' The five spaces before "---" match the placeholder written to every speed and
            ' formation box on the card.
            txtKias1.Text = "     ---"
            ' Row 1's distance label gets the bare placeholder, without the spaces that the speed
            ' box above carries.
            lblDist1.Text = "---"
            ' Fuel is passed through fclsMain.RoundUp with 100 as the second argument, the same
            ' call every row uses.
            txtFuel1.Text = fclsMain.RoundUp(FlightPlan(0).Fuel, 100)
            ' blnSwingFlpn is read again at each row rather than copied into a local, so its value
            ' when this method runs decides every formation cell of this fill.
            If blnSwingFlpn Then
                ' Row 1 compares waypoint 0 with itself. Its swing formation cell shows the
                ' placeholder whenever the rounded distance comes out as 0.
                NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX
                ' NextWaypoint is set to waypoint 0 itself, the same point that ActualWaypoint
                ' holds.
                NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY
                ' Heading is called with two identical points here. The cell shows a bearing only
                ' if Distance for those same points rounds to 1 or more after the division below.
                offset = Heading(ActualWaypoint, NextWaypoint)
                ' "#000" pads to at least three digits: a bearing of 5 becomes "005º", 45 becomes
                ' "045º" and 270 stays "270º".
                strHeading = Format(offset, "#000") & "º"
                ' The distance is divided by P.NM_TO_FT and rounded to a whole number. Math.Round
                ' defaults to rounding half to even, so a ratio of 2.5 gives 2, 3.5 gives 4, and
                ' anything up to 0.5 gives 0, which selects the placeholder below.
                flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                ' Examples: a ratio of 0.51 rounds to 1 and prints "1", 1.5 rounds to 2, and 24.6
                ' rounds to 25 and prints "25".
                strDistance = Format(flt, "#0")
                ' A rounded distance of zero shows the placeholder instead of a bearing followed
                ' by "/0".
                If flt = 0.0! Then
                    ' The dashes are preceded by five spaces, the same text that the timing
                    ' placeholders write into this box in later rows.
                    txtFormation1.Text = "     ---"
                Else
                    ' With a bearing of 45 and a rounded distance of 3, the cell reads "045º/3".
                    ' The distance part has no padding, so the width of the text changes with the
                    ' number of digits.
                    txtFormation1.Text = strHeading & "/" & strDistance
                End If
            Else
                ' Outside swing mode the cell shows the waypoint's formation text instead of a
                ' bearing and distance.
                txtFormation1.Text = L.FormationString(FlightPlan(0).Formation)
            End If
        End If

        ' Row 2 shows FlightPlan(1) and waypoint 1, and needs at least two waypoints.
        If NrWaypoints > 1 Then
            ' If the previous row's action is 7, this row's time, speed, altitude and formation
            ' show "---". Its action, leg heading, leg distance and fuel are still filled further
            ' down. Every later row applies the same test to the row just before it.
            If FlightPlan(0).Action = 7 Then
                ' Row 2's time label is set to "---" without the two leading spaces that single
                ' times get.
                lblTOS2.Text = "---"
                txtKias2.Text = "     ---"
                lblAlt2.Text = "---"
                ' In this branch the formation cell shows the placeholder whether or not swing
                ' mode is on, because the swing calculation sits only in the Else branch.
                txtFormation2.Text = "     ---"
            Else
                ' When arrival and departure times differ, the cell shows a range. Otherwise it
                ' shows a single time with two leading spaces, so it lines up with the ranges.
                If FlightPlan(1).Arrive <> FlightPlan(1).Depart Then
                    ' Both strings come from L.GetTime, and the cut below uses strArrive's length
                    ' as the most characters it keeps from the departure text.
                    strArrive = L.GetTime(FlightPlan(1).Arrive)
                    strDepart = L.GetTime(FlightPlan(1).Depart)
                    ' Mid is 1-based, so this keeps the departure time from its fourth character
                    ' on, cut to the length of the arrival string. For example, if L.GetTime
                    ' returned "12:34:56" and "12:40:00", the cell would read "12:34:56-40:00":
                    ' the first three characters of the second time are dropped.
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    ' If L.GetTime returned "23:50:00" and "00:05:00", the cell would read
                    ' "23:50:00-05:00". A range that crosses midnight shows only the minutes and
                    ' seconds of its end.
                    lblTOS2.Text = strArrive & "-" & strDepart
                Else
                    ' Equal arrival and departure values take this branch, which reads only
                    ' Depart, so Arrive is not formatted at all.
                    lblTOS2.Text = "  " & L.GetTime(FlightPlan(1).Depart)
                End If
                ' RoundMach's result is placed directly in front of the speed with no separator.
                ' Speed becomes text through the concatenation.
                Dim s1 As String = CStr(RoundMach(FlightPlan(1).Speed, FlightPlan(1).Alt))
                ' Whatever text CStr gives for RoundMach's result is followed directly by the
                ' speed. A result text of "A" and a speed of 350 would give "A350".
                txtKias2.Text = s1 & FlightPlan(1).Speed
                ' A row whose own action is 7 shows the arrival elevation text instead of its
                ' planned altitude.
                If FlightPlan(1).Action = 7 Then
                    ' When row 2's own action is 7, the label shows lblArrElv's current text, so
                    ' lblArrElv must be filled before this method runs.
                    lblAlt2.Text = lblArrElv.Text
                Else
                    ' CStr writes the planned altitude with no padding or grouping: 25000 shows as
                    ' "25000".
                    lblAlt2.Text = CStr(FlightPlan(1).Alt)
                End If
                ' Only row 2 feeds the performance page. Its displayed altitude becomes the cruise
                ' altitude, and that is the arrival elevation text when row 2's own action is 7.
                ' This line must come after lblAlt2 is set above. The whole hand-off is skipped
                ' when row 1's action is 7.
                fclsMain.cntPerformance.txtCruiseAlt.Text = lblAlt2.Text
                ' ProgramFlow runs on every fill of the card, right after the cruise altitude is
                ' set. It runs before rows 3 to 24 are written.
                fclsMain.cntPerformance.ProgramFlow()
                ' Like the other timing cells, this swing block is skipped entirely when row 1's
                ' action is 7.
                If blnSwingFlpn Then
                    ' In swing mode, bearing and distance run from waypoint 0 to waypoint 1.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(1).GridX
                    ' Waypoint 1's grid position is the far end of the measurement. The near end
                    ' is still waypoint 0.
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(1).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    ' A bearing of 7 gives "007º" and 123 gives "123º".
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 12.5 gives 12, since the tie goes to the even number, while 13.5
                    ' gives 14.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    ' The test compares the rounded Single with zero, so any ratio that rounds to
                    ' 0 shows the placeholder instead of a bearing.
                    If flt = 0.0! Then
                        txtFormation2.Text = "     ---"
                    Else
                        ' A bearing of 123 and a rounded distance of 14 give "123º/14".
                        txtFormation2.Text = strHeading & "/" & strDistance
                    End If
                Else
                    ' Outside swing mode, row 2's formation cell comes from FlightPlan(1), the
                    ' same index that supplies its time, speed and altitude.
                    txtFormation2.Text = L.FormationString(FlightPlan(1).Formation)
                End If
            End If

            ' The action, heading, distance and fuel cells are filled even when the timing fields
            ' above were set to "---".
            lblAction2.Text = L.ActionString(FlightPlan(1).Action)
            ' CInt rounds to the nearest integer, with ties to even: a heading of 44.5 gives 44
            ' and 45.5 gives 46. The branches below pad the result to three digits: 7 becomes
            ' "007", 42 becomes "042" and 180 stays "180".
            offset = CInt(FlightPlan(1).Heading)
            ' A heading of 359.6 rounds to 360 and shows "360". A heading of 0.4 rounds to 0 and
            ' shows "000".
            If offset < 10 Then
                ' Only values below 10 reach this branch, so two zeros bring the text to three
                ' characters: 3 becomes "003".
                lblHdg2.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                ' Values from 10 to 99 get one zero: 10 becomes "010" and 99 becomes "099".
                lblHdg2.Text = "0" & CStr(offset)
            Else
                ' Headings of 100 and up need no padding: 100 stays "100" and 360 stays "360".
                lblHdg2.Text = CStr(offset)
            End If
            ' Leading spaces right-align distances in the label: 7.3 gives "  7.3", 42 gives "
            ' 42.0" and 150 gives "150.0". The "#" in "#.0" drops a leading zero, so 0.4 prints as
            ' "  .4".
            If FlightPlan(1).Distance < 10.0! Then
                ' The width test uses the distance before rounding. A distance of 9.96 therefore
                ' takes this branch and prints "  10.0", and a distance of 0 prints "  .0".
                lblDist2.Text = "  " & Format(FlightPlan(1).Distance, "#.0")
            ElseIf FlightPlan(1).Distance >= 10.0! And FlightPlan(1).Distance < 100.0! Then
                ' Distances from 10 up to just under 100 get one space. 47.86 prints " 47.9", and
                ' 99.97 prints " 100.0" because the test ran before rounding.
                lblDist2.Text = " " & Format(FlightPlan(1).Distance, "#.0")
            Else
                ' From 100 on there is no padding: 123.44 prints "123.4", and 1234.56 prints
                ' "1234.6", one character wider than a three-digit distance.
                lblDist2.Text = Format(FlightPlan(1).Distance, "#.0")
            End If

            ' Row 2's fuel comes from FlightPlan(1), the same entry as its action, heading and
            ' distance. It is written even when the gate above put "---" in the timing fields.
            txtFuel2.Text = fclsMain.RoundUp(FlightPlan(1).Fuel, 100)
        End If

        ' Row 3 shows FlightPlan(2), and row 2's action decides whether its timing fields show
        ' "---". In swing mode it measures from waypoint 0 to waypoint 2.
        If NrWaypoints > 2 Then
            ' FlightPlan(1) is row 2's entry, so a 7 there puts "---" in row 3's time, speed,
            ' altitude and formation. Row 2 itself still shows its values, with the arrival
            ' elevation as its altitude.
            If FlightPlan(1).Action = 7 Then
                lblTOS3.Text = "---"
                txtKias3.Text = "     ---"
                lblAlt3.Text = "---"
                txtFormation3.Text = "     ---"
            Else
                If FlightPlan(2).Arrive <> FlightPlan(2).Depart Then
                    strArrive = L.GetTime(FlightPlan(2).Arrive)
                    strDepart = L.GetTime(FlightPlan(2).Depart)
                    ' If L.GetTime returned "09:00:00" and "09:12:30", Mid would keep "12:30" and
                    ' the cell would read "09:00:00-12:30".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS3.Text = strArrive & "-" & strDepart
                Else
                    lblTOS3.Text = "  " & L.GetTime(FlightPlan(2).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(2).Speed, FlightPlan(2).Alt))
                ' Rows 2 to 24 each declare their own s1 inside their Else branch, so row 2's
                ' RoundMach text cannot reach this box.
                txtKias3.Text = s1 & FlightPlan(2).Speed
                If FlightPlan(2).Action = 7 Then
                    ' Row 3 at action 7 shows the arrival elevation here, and row 4's timing
                    ' fields then show "---".
                    lblAlt3.Text = lblArrElv.Text
                Else
                    lblAlt3.Text = CStr(FlightPlan(2).Alt)
                End If

                ' The swing reference here is still waypoint 0, not waypoint 1.
                If blnSwingFlpn Then
                    ' Row 3 measures to waypoint 2, so its swing cell and its leg cells can
                    ' differ. The swing cell spans waypoint 0 to waypoint 2, while lblHdg3 and
                    ' lblDist3 give only the leg read from FlightPlan(2).
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(2).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(2).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation3.Text = "     ---"
                    Else
                        ' With a rounded distance of 7 from a ratio of 7.4, and a bearing of 90,
                        ' the cell reads "090º/7".
                        txtFormation3.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation3.Text = L.FormationString(FlightPlan(2).Formation)
                End If
            End If
            lblAction3.Text = L.ActionString(FlightPlan(2).Action)
            ' A heading of 8.5 rounds down to the even 8 and shows "008". A heading of 9.5 rounds
            ' up to 10 and shows "010".
            offset = CInt(FlightPlan(2).Heading)
            If offset < 10 Then
                lblHdg3.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg3.Text = "0" & CStr(offset)
            Else
                lblHdg3.Text = CStr(offset)
            End If
            If FlightPlan(2).Distance < 10.0! Then
                ' A distance of 2.04 prints "  2.0". A distance of 0.96 rounds to "1.0" and prints
                ' "  1.0".
                lblDist3.Text = "  " & Format(FlightPlan(2).Distance, "#.0")
            ElseIf FlightPlan(2).Distance >= 10.0! And FlightPlan(2).Distance < 100.0! Then
                lblDist3.Text = " " & Format(FlightPlan(2).Distance, "#.0")
            Else
                lblDist3.Text = Format(FlightPlan(2).Distance, "#.0")
            End If
            ' Row 3's fuel comes from FlightPlan(2), one index below the row number, like every
            ' other cell in this row.
            txtFuel3.Text = fclsMain.RoundUp(FlightPlan(2).Fuel, 100)
        End If

        ' Row 4 shows FlightPlan(3) once there are four waypoints. Row 3's action decides whether
        ' its timing fields show "---".
        If NrWaypoints > 3 Then
            ' Trace: if FlightPlan(2).Action is 7 and FlightPlan(3).Action is not, row 3 shows the
            ' arrival elevation, row 4 shows "---" in its timing fields, and row 5 is filled
            ' normally.
            If FlightPlan(2).Action = 7 Then
                lblTOS4.Text = "---"
                txtKias4.Text = "     ---"
                lblAlt4.Text = "---"
                txtFormation4.Text = "     ---"
            Else
                If FlightPlan(3).Arrive <> FlightPlan(3).Depart Then
                    strArrive = L.GetTime(FlightPlan(3).Arrive)
                    strDepart = L.GetTime(FlightPlan(3).Depart)
                    ' If L.GetTime returned "14:59:50" and "15:00:10", the cell would read
                    ' "14:59:50-00:10". The change of hour in the departure time is not shown.
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS4.Text = strArrive & "-" & strDepart
                Else
                    lblTOS4.Text = "  " & L.GetTime(FlightPlan(3).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(3).Speed, FlightPlan(3).Alt))
                ' The speed appended here is the same FlightPlan(3).Speed that is passed to
                ' RoundMach together with the altitude on the line above.
                txtKias4.Text = s1 & FlightPlan(3).Speed
                If FlightPlan(3).Action = 7 Then
                    ' Because this row's own action is 7, the altitude label copies lblArrElv, and
                    ' row 5's timing fields will be set to "---".
                    lblAlt4.Text = lblArrElv.Text
                Else
                    lblAlt4.Text = CStr(FlightPlan(3).Alt)
                End If
                ' This is the offset of waypoint 3 from the start point, not the length of the leg
                ' from waypoint 2. The leg figures are in lblHdg4 and lblDist4.
                If blnSwingFlpn Then
                    ' Row 4 reads waypoint 3's grid position, one index below the row number, as
                    ' every row does.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(3).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(3).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    ' A ratio of 0.3 rounds to 0, so the cell gets the placeholder even though
                    ' waypoint 3 lies away from waypoint 0.
                    If flt = 0.0! Then
                        txtFormation4.Text = "     ---"
                    Else
                        txtFormation4.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation4.Text = L.FormationString(FlightPlan(3).Formation)
                End If
            End If
            lblAction4.Text = L.ActionString(FlightPlan(3).Action)
            ' CInt raises an overflow error for values outside the Integer range. Headings of 0 to
            ' 360 stay well within it.
            offset = CInt(FlightPlan(3).Heading)
            If offset < 10 Then
                lblHdg4.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg4.Text = "0" & CStr(offset)
            Else
                lblHdg4.Text = CStr(offset)
            End If
            If FlightPlan(3).Distance < 10.0! Then
                ' Distances below 10 get two spaces, so 3.14 prints "  3.1".
                lblDist4.Text = "  " & Format(FlightPlan(3).Distance, "#.0")
            ElseIf FlightPlan(3).Distance >= 10.0! And FlightPlan(3).Distance < 100.0! Then
                ' A leg of exactly 10 prints " 10.0", and 65.32 prints " 65.3".
                lblDist4.Text = " " & Format(FlightPlan(3).Distance, "#.0")
            Else
                ' A leg of exactly 100 prints "100.0" with no leading space.
                lblDist4.Text = Format(FlightPlan(3).Distance, "#.0")
            End If
            ' Row 4's fuel comes from FlightPlan(3), and the row's timing gate does not affect it.
            txtFuel4.Text = fclsMain.RoundUp(FlightPlan(3).Fuel, 100)
        End If

        ' Row 5 reads index 4 of FlightPlan and waypoints. A 7 at index 3 sets its timing fields
        ' to "---".
        If NrWaypoints > 4 Then
            ' Only the entry just before is tested. A 7 at index 2 does not put "---" in row 5
            ' unless index 3 is also 7.
            If FlightPlan(3).Action = 7 Then
                lblTOS5.Text = "---"
                txtKias5.Text = "     ---"
                lblAlt5.Text = "---"
                txtFormation5.Text = "     ---"
            Else
                ' The test compares the raw Arrive and Depart values before any formatting. Two
                ' values that differ still take the range branch, even if L.GetTime shows them
                ' alike.
                If FlightPlan(4).Arrive <> FlightPlan(4).Depart Then
                    strArrive = L.GetTime(FlightPlan(4).Arrive)
                    strDepart = L.GetTime(FlightPlan(4).Depart)
                    ' The departure text is cut after both GetTime calls return, so strArrive's
                    ' length is known when Mid runs.
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS5.Text = strArrive & "-" & strDepart
                Else
                    lblTOS5.Text = "  " & L.GetTime(FlightPlan(4).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(4).Speed, FlightPlan(4).Alt))
                ' Row 5's speed box gets the RoundMach text for index 4 followed by index 4's
                ' speed.
                txtKias5.Text = s1 & FlightPlan(4).Speed
                If FlightPlan(4).Action = 7 Then
                    ' Row 5 at action 7 shows lblArrElv's text, the same source as rows 2 to 24
                    ' use when their own action is 7.
                    lblAlt5.Text = lblArrElv.Text
                Else
                    lblAlt5.Text = CStr(FlightPlan(4).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 5's swing measurement ends at waypoint 4.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(4).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(4).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 6.5 rounds to 6 and 7.5 rounds to 8, because halves go to the
                    ' even number.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation5.Text = "     ---"
                    Else
                        txtFormation5.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation5.Text = L.FormationString(FlightPlan(4).Formation)
                End If
            End If
            lblAction5.Text = L.ActionString(FlightPlan(4).Action)
            ' A heading of 180.4 rounds to 180 and shows "180". A heading of 1.5 rounds to 2 and
            ' shows "002".
            offset = CInt(FlightPlan(4).Heading)
            If offset < 10 Then
                lblHdg5.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg5.Text = "0" & CStr(offset)
            Else
                lblHdg5.Text = CStr(offset)
            End If
            If FlightPlan(4).Distance < 10.0! Then
                ' A leg of 9.94 prints "  9.9" and stays in this branch.
                lblDist5.Text = "  " & Format(FlightPlan(4).Distance, "#.0")
            ElseIf FlightPlan(4).Distance >= 10.0! And FlightPlan(4).Distance < 100.0! Then
                ' A leg of 10.04 prints " 10.0".
                lblDist5.Text = " " & Format(FlightPlan(4).Distance, "#.0")
            Else
                ' A leg of 199.99 prints "200.0".
                lblDist5.Text = Format(FlightPlan(4).Distance, "#.0")
            End If
            ' Row 5's fuel comes from FlightPlan(4).
            txtFuel5.Text = fclsMain.RoundUp(FlightPlan(4).Fuel, 100)
        End If

        ' Row 6 reads index 5 and is gated by the action at index 4.
        If NrWaypoints > 5 Then
            ' A 7 at index 4 affects row 6's timing fields here. Row 5, whose own entry it is,
            ' shows the arrival elevation instead.
            If FlightPlan(4).Action = 7 Then
                lblTOS6.Text = "---"
                txtKias6.Text = "     ---"
                lblAlt6.Text = "---"
                txtFormation6.Text = "     ---"
            Else
                If FlightPlan(5).Arrive <> FlightPlan(5).Depart Then
                    strArrive = L.GetTime(FlightPlan(5).Arrive)
                    strDepart = L.GetTime(FlightPlan(5).Depart)
                    ' Mid returns an empty string when its start position lies beyond the end of
                    ' the text. A departure text of three characters or fewer would leave the cell
                    ' ending in "-".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS6.Text = strArrive & "-" & strDepart
                Else
                    ' The two spaces line this single time up with the first character of range
                    ' texts in neighbouring rows.
                    lblTOS6.Text = "  " & L.GetTime(FlightPlan(5).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(5).Speed, FlightPlan(5).Alt))
                ' Row 6's speed box joins the RoundMach text for index 5 with index 5's speed.
                txtKias6.Text = s1 & FlightPlan(5).Speed
                If FlightPlan(5).Action = 7 Then
                    ' Row 6's own action 7 makes this label copy lblArrElv and puts "---" in row
                    ' 7's timing fields.
                    lblAlt6.Text = lblArrElv.Text
                Else
                    lblAlt6.Text = CStr(FlightPlan(5).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 6 measures from waypoint 0 to waypoint 5.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(5).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(5).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 19.7 rounds to 20 and prints "20".
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation6.Text = "     ---"
                    Else
                        txtFormation6.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation6.Text = L.FormationString(FlightPlan(5).Formation)
                End If
            End If
            lblAction6.Text = L.ActionString(FlightPlan(5).Action)
            ' A heading of 99.4 rounds to 99 and shows "099". A heading of 99.5 rounds to the even
            ' 100 and shows "100".
            offset = CInt(FlightPlan(5).Heading)
            If offset < 10 Then
                lblHdg6.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg6.Text = "0" & CStr(offset)
            Else
                lblHdg6.Text = CStr(offset)
            End If
            If FlightPlan(5).Distance < 10.0! Then
                ' The Distance field is compared with Single literals, so 9.999 is still below 10
                ' and takes the two-space branch.
                lblDist6.Text = "  " & Format(FlightPlan(5).Distance, "#.0")
            ElseIf FlightPlan(5).Distance >= 10.0! And FlightPlan(5).Distance < 100.0! Then
                lblDist6.Text = " " & Format(FlightPlan(5).Distance, "#.0")
            Else
                lblDist6.Text = Format(FlightPlan(5).Distance, "#.0")
            End If
            ' Row 6's fuel comes from FlightPlan(5).
            txtFuel6.Text = fclsMain.RoundUp(FlightPlan(5).Fuel, 100)
        End If

        ' Row 7 reads index 6 and is gated by the action at index 5.
        If NrWaypoints > 6 Then
            ' Row 7's timing fields depend on FlightPlan(5), row 6's entry.
            If FlightPlan(5).Action = 7 Then
                lblTOS7.Text = "---"
                txtKias7.Text = "     ---"
                lblAlt7.Text = "---"
                txtFormation7.Text = "     ---"
            Else
                If FlightPlan(6).Arrive <> FlightPlan(6).Depart Then
                    strArrive = L.GetTime(FlightPlan(6).Arrive)
                    strDepart = L.GetTime(FlightPlan(6).Depart)
                    ' If L.GetTime returned "06:00:00" and "06:45:00", the cell would read
                    ' "06:00:00-45:00".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS7.Text = strArrive & "-" & strDepart
                Else
                    lblTOS7.Text = "  " & L.GetTime(FlightPlan(6).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(6).Speed, FlightPlan(6).Alt))
                ' Here the outer CStr receives a text that is already a string and returns it
                ' unchanged. The box ends up with the same text as in rows that assign the
                ' concatenation directly.
                txtKias7.Text = CStr(s1 & FlightPlan(6).Speed)
                If FlightPlan(6).Action = 7 Then
                    ' Row 7's own action 7 shows the arrival elevation and sets up "---" timing
                    ' fields for row 8.
                    lblAlt7.Text = lblArrElv.Text
                Else
                    lblAlt7.Text = CStr(FlightPlan(6).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 7 measures to waypoint 6.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(6).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(6).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 0.7 rounds to 1, so a waypoint just under a nautical mile's ratio
                    ' away still shows a distance of "1".
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation7.Text = "     ---"
                    Else
                        txtFormation7.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation7.Text = L.FormationString(FlightPlan(6).Formation)
                End If
            End If
            lblAction7.Text = L.ActionString(FlightPlan(6).Action)
            ' A heading of 270.5 rounds to the even 270 and shows "270". A heading of 271.5 rounds
            ' to 272.
            offset = CInt(FlightPlan(6).Heading)
            If offset < 10 Then
                lblHdg7.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg7.Text = "0" & CStr(offset)
            Else
                lblHdg7.Text = CStr(offset)
            End If
            If FlightPlan(6).Distance < 10.0! Then
                ' A leg of 4.56 prints "  4.6".
                lblDist7.Text = "  " & Format(FlightPlan(6).Distance, "#.0")
            ElseIf FlightPlan(6).Distance >= 10.0! And FlightPlan(6).Distance < 100.0! Then
                lblDist7.Text = " " & Format(FlightPlan(6).Distance, "#.0")
            Else
                lblDist7.Text = Format(FlightPlan(6).Distance, "#.0")
            End If
            ' Row 7's fuel comes from FlightPlan(6).
            txtFuel7.Text = fclsMain.RoundUp(FlightPlan(6).Fuel, 100)
        End If

        ' Row 8 reads index 7 and is gated by the action at index 6.
        If NrWaypoints > 7 Then
            ' Row 8's timing fields depend on FlightPlan(6), row 7's entry.
            If FlightPlan(6).Action = 7 Then
                lblTOS8.Text = "---"
                txtKias8.Text = "     ---"
                lblAlt8.Text = "---"
                txtFormation8.Text = "     ---"
            Else
                If FlightPlan(7).Arrive <> FlightPlan(7).Depart Then
                    strArrive = L.GetTime(FlightPlan(7).Arrive)
                    strDepart = L.GetTime(FlightPlan(7).Depart)
                    ' If L.GetTime returned "10:10:10" and "10:10:40", the cell would read
                    ' "10:10:10-10:40". The first "10:" is dropped from the departure text, not
                    ' from the arrival text.
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS8.Text = strArrive & "-" & strDepart
                Else
                    lblTOS8.Text = "  " & L.GetTime(FlightPlan(7).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(7).Speed, FlightPlan(7).Alt))
                ' As in row 7, CStr wraps text that is already a string, so the box gets the
                ' RoundMach text followed by the speed.
                txtKias8.Text = CStr(s1 & FlightPlan(7).Speed)
                If FlightPlan(7).Action = 7 Then
                    ' Row 8's own action 7 leads to the special row 9 case below, where row 9's
                    ' altitude takes lblAltnElv.
                    lblAlt8.Text = lblArrElv.Text
                Else
                    lblAlt8.Text = CStr(FlightPlan(7).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 8 measures to waypoint 7.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(7).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(7).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 3.49 rounds to 3.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation8.Text = "     ---"
                    Else
                        txtFormation8.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation8.Text = L.FormationString(FlightPlan(7).Formation)
                End If
            End If
            lblAction8.Text = L.ActionString(FlightPlan(7).Action)
            ' A heading of 0.5 rounds to the even 0 and shows "000".
            offset = CInt(FlightPlan(7).Heading)
            If offset < 10 Then
                lblHdg8.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg8.Text = "0" & CStr(offset)
            Else
                lblHdg8.Text = CStr(offset)
            End If
            If FlightPlan(7).Distance < 10.0! Then
                ' A leg of 8.02 prints "  8.0".
                lblDist8.Text = "  " & Format(FlightPlan(7).Distance, "#.0")
            ElseIf FlightPlan(7).Distance >= 10.0! And FlightPlan(7).Distance < 100.0! Then
                lblDist8.Text = " " & Format(FlightPlan(7).Distance, "#.0")
            Else
                lblDist8.Text = Format(FlightPlan(7).Distance, "#.0")
            End If
            ' Row 8's fuel comes from FlightPlan(7).
            txtFuel8.Text = fclsMain.RoundUp(FlightPlan(7).Fuel, 100)
        End If

        ' Row 9 reads index 8 and is gated by the action at index 7. Its "---" branch differs from
        ' every other row in the altitude cell.
        If NrWaypoints > 8 Then
            ' Row 9's timing fields depend on FlightPlan(7). Only in this row's gated branch is
            ' the altitude not set to "---".
            If FlightPlan(7).Action = 7 Then
                lblTOS9.Text = "---"
                txtKias9.Text = "     ---"
                ' Only row 9 differs here. When row 8's action is 7, row 9's altitude shows the
                ' lblAltnElv text instead of "---".
                lblAlt9.Text = lblAltnElv.Text
                ' The formation cell still gets the usual placeholder. Only the altitude differs
                ' in this branch, so lblAltnElv must be filled before this method runs if row 9
                ' can be gated.
                txtFormation9.Text = "     ---"
            Else
                If FlightPlan(8).Arrive <> FlightPlan(8).Depart Then
                    strArrive = L.GetTime(FlightPlan(8).Arrive)
                    strDepart = L.GetTime(FlightPlan(8).Depart)
                    ' If L.GetTime returned "17:30:00" and "17:35:15", the cell would read
                    ' "17:30:00-35:15".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS9.Text = strArrive & "-" & strDepart
                Else
                    lblTOS9.Text = "  " & L.GetTime(FlightPlan(8).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(8).Speed, FlightPlan(8).Alt))
                ' Rows 7, 8 and 9 wrap the speed text in CStr, and the result is the same string
                ' that a plain join gives.
                txtKias9.Text = CStr(s1 & FlightPlan(8).Speed)
                If FlightPlan(8).Action = 7 Then
                    ' Row 9's own action 7 still uses lblArrElv, not lblAltnElv. The alternate
                    ' elevation appears only through the gated branch above.
                    lblAlt9.Text = lblArrElv.Text
                Else
                    lblAlt9.Text = CStr(FlightPlan(8).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 9 measures to waypoint 8.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(8).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(8).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 2.51 rounds to 3.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation9.Text = "     ---"
                    Else
                        txtFormation9.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation9.Text = L.FormationString(FlightPlan(8).Formation)
                End If
            End If
            lblAction9.Text = L.ActionString(FlightPlan(8).Action)
            ' A heading of 45.5 rounds to the even 46 and shows "046".
            offset = CInt(FlightPlan(8).Heading)
            If offset < 10 Then
                lblHdg9.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg9.Text = "0" & CStr(offset)
            Else
                lblHdg9.Text = CStr(offset)
            End If
            If FlightPlan(8).Distance < 10.0! Then
                ' A leg of 0 prints "  .0", because "#" prints no digit for a zero integer part.
                lblDist9.Text = "  " & Format(FlightPlan(8).Distance, "#.0")
            ElseIf FlightPlan(8).Distance >= 10.0! And FlightPlan(8).Distance < 100.0! Then
                lblDist9.Text = " " & Format(FlightPlan(8).Distance, "#.0")
            Else
                lblDist9.Text = Format(FlightPlan(8).Distance, "#.0")
            End If
            ' Row 9's fuel comes from FlightPlan(8).
            txtFuel9.Text = fclsMain.RoundUp(FlightPlan(8).Fuel, 100)
        End If

        ' Row 10 reads index 9 and is gated by the action at index 8.
        If NrWaypoints > 9 Then
            ' Row 10's timing fields depend on FlightPlan(8), row 9's entry. Its altitude goes
            ' back to "---" in the gated case.
            If FlightPlan(8).Action = 7 Then
                lblTOS10.Text = "---"
                txtKias10.Text = "     ---"
                lblAlt10.Text = "---"
                txtFormation10.Text = "     ---"
            Else
                If FlightPlan(9).Arrive <> FlightPlan(9).Depart Then
                    strArrive = L.GetTime(FlightPlan(9).Arrive)
                    strDepart = L.GetTime(FlightPlan(9).Depart)
                    ' If L.GetTime returned "20:05:00" and "20:25:00", the cell would read
                    ' "20:05:00-25:00".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS10.Text = strArrive & "-" & strDepart
                Else
                    lblTOS10.Text = "  " & L.GetTime(FlightPlan(9).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(9).Speed, FlightPlan(9).Alt))
                ' From row 10 on, the speed text is assigned without the outer CStr used in rows 7
                ' to 9. The box gets the same string either way.
                txtKias10.Text = s1 & FlightPlan(9).Speed
                If FlightPlan(9).Action = 7 Then
                    ' Row 10's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 11.
                    lblAlt10.Text = lblArrElv.Text
                Else
                    lblAlt10.Text = CStr(FlightPlan(9).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 10 measures to waypoint 9.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(9).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(9).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 9.5 rounds to 10, since 10 is the even neighbour.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation10.Text = "     ---"
                    Else
                        txtFormation10.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation10.Text = L.FormationString(FlightPlan(9).Formation)
                End If
            End If
            lblAction10.Text = L.ActionString(FlightPlan(9).Action)
            ' A heading of 9.49 rounds to 9 and shows "009".
            offset = CInt(FlightPlan(9).Heading)
            If offset < 10 Then
                lblHdg10.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg10.Text = "0" & CStr(offset)
            Else
                lblHdg10.Text = CStr(offset)
            End If
            If FlightPlan(9).Distance < 10.0! Then
                ' A leg of 5.71 prints "  5.7".
                lblDist10.Text = "  " & Format(FlightPlan(9).Distance, "#.0")
            ElseIf FlightPlan(9).Distance >= 10.0! And FlightPlan(9).Distance < 100.0! Then
                lblDist10.Text = " " & Format(FlightPlan(9).Distance, "#.0")
            Else
                lblDist10.Text = Format(FlightPlan(9).Distance, "#.0")
            End If
            ' Row 10's fuel comes from FlightPlan(9).
            txtFuel10.Text = fclsMain.RoundUp(FlightPlan(9).Fuel, 100)
        End If

        ' Row 11 reads index 10 and is gated by the action at index 9.
        If NrWaypoints > 10 Then
            ' Row 11's timing fields depend on FlightPlan(9).
            If FlightPlan(9).Action = 7 Then
                lblTOS11.Text = "---"
                txtKias11.Text = "     ---"
                lblAlt11.Text = "---"
                txtFormation11.Text = "     ---"
            Else
                If FlightPlan(10).Arrive <> FlightPlan(10).Depart Then
                    strArrive = L.GetTime(FlightPlan(10).Arrive)
                    strDepart = L.GetTime(FlightPlan(10).Depart)
                    ' If L.GetTime returned "11:11:00" and "11:59:59", the cell would read
                    ' "11:11:00-59:59".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS11.Text = strArrive & "-" & strDepart
                Else
                    lblTOS11.Text = "  " & L.GetTime(FlightPlan(10).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(10).Speed, FlightPlan(10).Alt))
                ' Row 11's speed box joins the RoundMach text for index 10 with index 10's speed.
                txtKias11.Text = s1 & FlightPlan(10).Speed
                If FlightPlan(10).Action = 7 Then
                    ' Row 11's own action 7 copies lblArrElv, and row 12's gate then applies.
                    lblAlt11.Text = lblArrElv.Text
                Else
                    lblAlt11.Text = CStr(FlightPlan(10).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 11 measures to waypoint 10.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(10).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(10).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 15.2 rounds to 15.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation11.Text = "     ---"
                    Else
                        txtFormation11.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation11.Text = L.FormationString(FlightPlan(10).Formation)
                End If
            End If
            lblAction11.Text = L.ActionString(FlightPlan(10).Action)
            ' A heading of 300.6 rounds to 301 and shows "301".
            offset = CInt(FlightPlan(10).Heading)
            If offset < 10 Then
                lblHdg11.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg11.Text = "0" & CStr(offset)
            Else
                lblHdg11.Text = CStr(offset)
            End If
            If FlightPlan(10).Distance < 10.0! Then
                ' A leg of 7.77 prints "  7.8".
                lblDist11.Text = "  " & Format(FlightPlan(10).Distance, "#.0")
            ElseIf FlightPlan(10).Distance >= 10.0! And FlightPlan(10).Distance < 100.0! Then
                lblDist11.Text = " " & Format(FlightPlan(10).Distance, "#.0")
            Else
                lblDist11.Text = Format(FlightPlan(10).Distance, "#.0")
            End If
            ' Row 11's fuel comes from FlightPlan(10).
            txtFuel11.Text = fclsMain.RoundUp(FlightPlan(10).Fuel, 100)
        End If

        ' Row 12 reads index 11 and is gated by the action at index 10. Its "---" assignments come
        ' in a different order, but the cells end up the same.
        If NrWaypoints > 11 Then
            ' Row 12's timing fields depend on FlightPlan(10), row 11's entry.
            If FlightPlan(10).Action = 7 Then
                lblTOS12.Text = "---"
                lblAlt12.Text = "---"
                txtKias12.Text = "     ---"
                txtFormation12.Text = "     ---"
            Else
                If FlightPlan(11).Arrive <> FlightPlan(11).Depart Then
                    strArrive = L.GetTime(FlightPlan(11).Arrive)
                    strDepart = L.GetTime(FlightPlan(11).Depart)
                    ' If L.GetTime returned "04:20:00" and "04:22:30", the cell would read
                    ' "04:20:00-22:30".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS12.Text = strArrive & "-" & strDepart
                Else
                    lblTOS12.Text = "  " & L.GetTime(FlightPlan(11).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(11).Speed, FlightPlan(11).Alt))
                ' Row 12's speed box joins the RoundMach text for index 11 with index 11's speed.
                txtKias12.Text = s1 & FlightPlan(11).Speed
                If FlightPlan(11).Action = 7 Then
                    ' Row 12's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 13.
                    lblAlt12.Text = lblArrElv.Text
                Else
                    lblAlt12.Text = CStr(FlightPlan(11).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 12 measures to waypoint 11.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(11).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(11).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 4.5 rounds to the even 4.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation12.Text = "     ---"
                    Else
                        txtFormation12.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation12.Text = L.FormationString(FlightPlan(11).Formation)
                End If
            End If
            lblAction12.Text = L.ActionString(FlightPlan(11).Action)
            ' A heading of 12.5 rounds to the even 12 and shows "012".
            offset = CInt(FlightPlan(11).Heading)
            If offset < 10 Then
                lblHdg12.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg12.Text = "0" & CStr(offset)
            Else
                lblHdg12.Text = CStr(offset)
            End If
            If FlightPlan(11).Distance < 10.0! Then
                ' A leg of 6.66 prints "  6.7".
                lblDist12.Text = "  " & Format(FlightPlan(11).Distance, "#.0")
            ElseIf FlightPlan(11).Distance >= 10.0! And FlightPlan(11).Distance < 100.0! Then
                lblDist12.Text = " " & Format(FlightPlan(11).Distance, "#.0")
            Else
                lblDist12.Text = Format(FlightPlan(11).Distance, "#.0")
            End If
            ' Row 12's fuel comes from FlightPlan(11).
            txtFuel12.Text = fclsMain.RoundUp(FlightPlan(11).Fuel, 100)
        End If

        ' Row 13 reads index 12 and is gated by the action at index 11.
        If NrWaypoints > 12 Then
            ' Row 13's timing fields depend on FlightPlan(11).
            If FlightPlan(11).Action = 7 Then
                lblTOS13.Text = "---"
                txtKias13.Text = "     ---"
                lblAlt13.Text = "---"
                txtFormation13.Text = "     ---"
            Else
                If FlightPlan(12).Arrive <> FlightPlan(12).Depart Then
                    strArrive = L.GetTime(FlightPlan(12).Arrive)
                    strDepart = L.GetTime(FlightPlan(12).Depart)
                    ' If L.GetTime returned "13:00:00" and "13:05:05", the cell would read
                    ' "13:00:00-05:05".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS13.Text = strArrive & "-" & strDepart
                Else
                    lblTOS13.Text = "  " & L.GetTime(FlightPlan(12).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(12).Speed, FlightPlan(12).Alt))
                ' Row 13's speed box joins the RoundMach text for index 12 with index 12's speed.
                txtKias13.Text = s1 & FlightPlan(12).Speed
                If FlightPlan(12).Action = 7 Then
                    ' Row 13's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 14.
                    lblAlt13.Text = lblArrElv.Text
                Else
                    lblAlt13.Text = CStr(FlightPlan(12).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 13 measures to waypoint 12.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(12).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(12).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 30.49 rounds to 30.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation13.Text = "     ---"
                    Else
                        txtFormation13.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation13.Text = L.FormationString(FlightPlan(12).Formation)
                End If
            End If
            lblAction13.Text = L.ActionString(FlightPlan(12).Action)
            ' A heading of 89.6 rounds to 90 and shows "090".
            offset = CInt(FlightPlan(12).Heading)
            If offset < 10 Then
                lblHdg13.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg13.Text = "0" & CStr(offset)
            Else
                lblHdg13.Text = CStr(offset)
            End If
            If FlightPlan(12).Distance < 10.0! Then
                ' A leg of 1.23 prints "  1.2".
                lblDist13.Text = "  " & Format(FlightPlan(12).Distance, "#.0")
            ElseIf FlightPlan(12).Distance >= 10.0! And FlightPlan(12).Distance < 100.0! Then
                lblDist13.Text = " " & Format(FlightPlan(12).Distance, "#.0")
            Else
                lblDist13.Text = Format(FlightPlan(12).Distance, "#.0")
            End If
            ' Row 13's fuel comes from FlightPlan(12).
            txtFuel13.Text = fclsMain.RoundUp(FlightPlan(12).Fuel, 100)
        End If

        ' Row 14 reads index 13 and is gated by the action at index 12.
        If NrWaypoints > 13 Then
            ' Row 14's timing fields depend on FlightPlan(12).
            If FlightPlan(12).Action = 7 Then
                lblTOS14.Text = "---"
                txtKias14.Text = "     ---"
                lblAlt14.Text = "---"
                txtFormation14.Text = "     ---"
            Else
                If FlightPlan(13).Arrive <> FlightPlan(13).Depart Then
                    strArrive = L.GetTime(FlightPlan(13).Arrive)
                    strDepart = L.GetTime(FlightPlan(13).Depart)
                    ' If L.GetTime returned "16:40:00" and "16:41:00", the cell would read
                    ' "16:40:00-41:00".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS14.Text = strArrive & "-" & strDepart
                Else
                    lblTOS14.Text = "  " & L.GetTime(FlightPlan(13).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(13).Speed, FlightPlan(13).Alt))
                ' Row 14's speed box joins the RoundMach text for index 13 with index 13's speed.
                txtKias14.Text = s1 & FlightPlan(13).Speed
                If FlightPlan(13).Action = 7 Then
                    ' Row 14's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 15.
                    lblAlt14.Text = lblArrElv.Text
                Else
                    lblAlt14.Text = CStr(FlightPlan(13).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 14 measures to waypoint 13.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(13).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(13).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 5.5 rounds to the even 6.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation14.Text = "     ---"
                    Else
                        txtFormation14.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation14.Text = L.FormationString(FlightPlan(13).Formation)
                End If
            End If
            lblAction14.Text = L.ActionString(FlightPlan(13).Action)
            ' A heading of 215.5 rounds to the even 216 and shows "216".
            offset = CInt(FlightPlan(13).Heading)
            If offset < 10 Then
                lblHdg14.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg14.Text = "0" & CStr(offset)
            Else
                lblHdg14.Text = CStr(offset)
            End If
            If FlightPlan(13).Distance < 10.0! Then
                ' A leg of 9.04 prints "  9.0".
                lblDist14.Text = "  " & Format(FlightPlan(13).Distance, "#.0")
            ElseIf FlightPlan(13).Distance >= 10.0! And FlightPlan(13).Distance < 100.0! Then
                lblDist14.Text = " " & Format(FlightPlan(13).Distance, "#.0")
            Else
                lblDist14.Text = Format(FlightPlan(13).Distance, "#.0")
            End If
            ' Row 14's fuel comes from FlightPlan(13).
            txtFuel14.Text = fclsMain.RoundUp(FlightPlan(13).Fuel, 100)
        End If

        ' Row 15 reads index 14 and is gated by the action at index 13.
        If NrWaypoints > 14 Then
            ' Row 15's timing fields depend on FlightPlan(13).
            If FlightPlan(13).Action = 7 Then
                lblTOS15.Text = "---"
                txtKias15.Text = "     ---"
                lblAlt15.Text = "---"
                txtFormation15.Text = "     ---"
            Else
                If FlightPlan(14).Arrive <> FlightPlan(14).Depart Then
                    strArrive = L.GetTime(FlightPlan(14).Arrive)
                    strDepart = L.GetTime(FlightPlan(14).Depart)
                    ' If L.GetTime returned "02:00:00" and "02:30:00", the cell would read
                    ' "02:00:00-30:00".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS15.Text = strArrive & "-" & strDepart
                Else
                    lblTOS15.Text = "  " & L.GetTime(FlightPlan(14).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(14).Speed, FlightPlan(14).Alt))
                ' Row 15's speed box joins the RoundMach text for index 14 with index 14's speed.
                txtKias15.Text = s1 & FlightPlan(14).Speed
                If FlightPlan(14).Action = 7 Then
                    ' Row 15's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 16.
                    lblAlt15.Text = lblArrElv.Text
                Else
                    lblAlt15.Text = CStr(FlightPlan(14).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 15 measures to waypoint 14.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(14).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(14).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 41.8 rounds to 42.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation15.Text = "     ---"
                    Else
                        txtFormation15.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation15.Text = L.FormationString(FlightPlan(14).Formation)
                End If
            End If
            lblAction15.Text = L.ActionString(FlightPlan(14).Action)
            ' A heading of 2.5 rounds to the even 2 and shows "002".
            offset = CInt(FlightPlan(14).Heading)
            If offset < 10 Then
                lblHdg15.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg15.Text = "0" & CStr(offset)
            Else
                lblHdg15.Text = CStr(offset)
            End If
            If FlightPlan(14).Distance < 10.0! Then
                ' A leg of 3.33 prints "  3.3".
                lblDist15.Text = "  " & Format(FlightPlan(14).Distance, "#.0")
            ElseIf FlightPlan(14).Distance >= 10.0! And FlightPlan(14).Distance < 100.0! Then
                lblDist15.Text = " " & Format(FlightPlan(14).Distance, "#.0")
            Else
                lblDist15.Text = Format(FlightPlan(14).Distance, "#.0")
            End If
            ' Row 15's fuel comes from FlightPlan(14).
            txtFuel15.Text = fclsMain.RoundUp(FlightPlan(14).Fuel, 100)
        End If

        ' Row 16 reads index 15 and is gated by the action at index 14.
        If NrWaypoints > 15 Then
            ' Row 16's timing fields depend on FlightPlan(14).
            If FlightPlan(14).Action = 7 Then
                lblTOS16.Text = "---"
                txtKias16.Text = "     ---"
                lblAlt16.Text = "---"
                txtFormation16.Text = "     ---"
            Else
                If FlightPlan(15).Arrive <> FlightPlan(15).Depart Then
                    strArrive = L.GetTime(FlightPlan(15).Arrive)
                    strDepart = L.GetTime(FlightPlan(15).Depart)
                    ' If L.GetTime returned "07:07:07" and "07:17:17", the cell would read
                    ' "07:07:07-17:17".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS16.Text = strArrive & "-" & strDepart
                Else
                    lblTOS16.Text = "  " & L.GetTime(FlightPlan(15).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(15).Speed, FlightPlan(15).Alt))
                ' Row 16's speed box joins the RoundMach text for index 15 with index 15's speed.
                txtKias16.Text = s1 & FlightPlan(15).Speed
                If FlightPlan(15).Action = 7 Then
                    ' Row 16's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 17.
                    lblAlt16.Text = lblArrElv.Text
                Else
                    lblAlt16.Text = CStr(FlightPlan(15).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 16 measures to waypoint 15.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(15).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(15).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 8.5 rounds to the even 8.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation16.Text = "     ---"
                    Else
                        txtFormation16.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation16.Text = L.FormationString(FlightPlan(15).Formation)
                End If
            End If
            lblAction16.Text = L.ActionString(FlightPlan(15).Action)
            ' A heading of 150.2 rounds to 150 and shows "150".
            offset = CInt(FlightPlan(15).Heading)
            If offset < 10 Then
                lblHdg16.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg16.Text = "0" & CStr(offset)
            Else
                lblHdg16.Text = CStr(offset)
            End If
            If FlightPlan(15).Distance < 10.0! Then
                ' A leg of 2.89 prints "  2.9".
                lblDist16.Text = "  " & Format(FlightPlan(15).Distance, "#.0")
            ElseIf FlightPlan(15).Distance >= 10.0! And FlightPlan(15).Distance < 100.0! Then
                lblDist16.Text = " " & Format(FlightPlan(15).Distance, "#.0")
            Else
                lblDist16.Text = Format(FlightPlan(15).Distance, "#.0")
            End If
            ' Row 16's fuel comes from FlightPlan(15).
            txtFuel16.Text = fclsMain.RoundUp(FlightPlan(15).Fuel, 100)
        End If

        ' Row 17 reads index 16 and is gated by the action at index 15.
        If NrWaypoints > 16 Then
            ' Row 17's timing fields depend on FlightPlan(15).
            If FlightPlan(15).Action = 7 Then
                lblTOS17.Text = "---"
                txtKias17.Text = "     ---"
                lblAlt17.Text = "---"
                txtFormation17.Text = "     ---"
            Else
                If FlightPlan(16).Arrive <> FlightPlan(16).Depart Then
                    strArrive = L.GetTime(FlightPlan(16).Arrive)
                    strDepart = L.GetTime(FlightPlan(16).Depart)
                    ' If L.GetTime returned "19:45:00" and "19:50:00", the cell would read
                    ' "19:45:00-50:00".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS17.Text = strArrive & "-" & strDepart
                Else
                    lblTOS17.Text = "  " & L.GetTime(FlightPlan(16).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(16).Speed, FlightPlan(16).Alt))
                ' Row 17's speed box joins the RoundMach text for index 16 with index 16's speed.
                txtKias17.Text = s1 & FlightPlan(16).Speed
                If FlightPlan(16).Action = 7 Then
                    ' Row 17's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 18.
                    lblAlt17.Text = lblArrElv.Text
                Else
                    lblAlt17.Text = CStr(FlightPlan(16).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 17 measures to waypoint 16.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(16).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(16).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 11.1 rounds to 11.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation17.Text = "     ---"
                    Else
                        txtFormation17.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation17.Text = L.FormationString(FlightPlan(16).Formation)
                End If
            End If
            lblAction17.Text = L.ActionString(FlightPlan(16).Action)
            ' A heading of 64.5 rounds to the even 64 and shows "064".
            offset = CInt(FlightPlan(16).Heading)
            If offset < 10 Then
                lblHdg17.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg17.Text = "0" & CStr(offset)
            Else
                lblHdg17.Text = CStr(offset)
            End If
            If FlightPlan(16).Distance < 10.0! Then
                ' A leg of 6.01 prints "  6.0".
                lblDist17.Text = "  " & Format(FlightPlan(16).Distance, "#.0")
            ElseIf FlightPlan(16).Distance >= 10.0! And FlightPlan(16).Distance < 100.0! Then
                lblDist17.Text = " " & Format(FlightPlan(16).Distance, "#.0")
            Else
                lblDist17.Text = Format(FlightPlan(16).Distance, "#.0")
            End If
            ' Row 17's fuel comes from FlightPlan(16).
            txtFuel17.Text = fclsMain.RoundUp(FlightPlan(16).Fuel, 100)
        End If

        ' Row 18 reads index 17 and is gated by the action at index 16.
        If NrWaypoints > 17 Then
            ' Row 18's timing fields depend on FlightPlan(16).
            If FlightPlan(16).Action = 7 Then
                lblTOS18.Text = "---"
                txtKias18.Text = "     ---"
                lblAlt18.Text = "---"
                txtFormation18.Text = "     ---"
            Else
                If FlightPlan(17).Arrive <> FlightPlan(17).Depart Then
                    strArrive = L.GetTime(FlightPlan(17).Arrive)
                    strDepart = L.GetTime(FlightPlan(17).Depart)
                    ' If L.GetTime returned "05:55:00" and "05:58:20", the cell would read
                    ' "05:55:00-58:20".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS18.Text = strArrive & "-" & strDepart
                Else
                    lblTOS18.Text = "  " & L.GetTime(FlightPlan(17).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(17).Speed, FlightPlan(17).Alt))
                ' Row 18's speed box joins the RoundMach text for index 17 with index 17's speed.
                txtKias18.Text = s1 & FlightPlan(17).Speed
                If FlightPlan(17).Action = 7 Then
                    ' Row 18's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 19.
                    lblAlt18.Text = lblArrElv.Text
                Else
                    lblAlt18.Text = CStr(FlightPlan(17).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 18 measures to waypoint 17.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(17).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(17).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 0.5 sits exactly on the tie, rounds to the even 0, and gives the
                    ' placeholder.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation18.Text = "     ---"
                    Else
                        txtFormation18.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation18.Text = L.FormationString(FlightPlan(17).Formation)
                End If
            End If
            lblAction18.Text = L.ActionString(FlightPlan(17).Action)
            ' A heading of 330.7 rounds to 331 and shows "331".
            offset = CInt(FlightPlan(17).Heading)
            If offset < 10 Then
                lblHdg18.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg18.Text = "0" & CStr(offset)
            Else
                lblHdg18.Text = CStr(offset)
            End If
            If FlightPlan(17).Distance < 10.0! Then
                ' A leg of 4.44 prints "  4.4".
                lblDist18.Text = "  " & Format(FlightPlan(17).Distance, "#.0")
            ElseIf FlightPlan(17).Distance >= 10.0! And FlightPlan(17).Distance < 100.0! Then
                lblDist18.Text = " " & Format(FlightPlan(17).Distance, "#.0")
            Else
                lblDist18.Text = Format(FlightPlan(17).Distance, "#.0")
            End If
            ' Row 18's fuel comes from FlightPlan(17).
            txtFuel18.Text = fclsMain.RoundUp(FlightPlan(17).Fuel, 100)
        End If

        ' Row 19 reads index 18 and is gated by the action at index 17.
        If NrWaypoints > 18 Then
            ' Row 19's timing fields depend on FlightPlan(17).
            If FlightPlan(17).Action = 7 Then
                lblTOS19.Text = "---"
                txtKias19.Text = "     ---"
                lblAlt19.Text = "---"
                txtFormation19.Text = "     ---"
            Else
                If FlightPlan(18).Arrive <> FlightPlan(18).Depart Then
                    strArrive = L.GetTime(FlightPlan(18).Arrive)
                    strDepart = L.GetTime(FlightPlan(18).Depart)
                    ' If L.GetTime returned "21:00:00" and "21:15:45", the cell would read
                    ' "21:00:00-15:45".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS19.Text = strArrive & "-" & strDepart
                Else
                    lblTOS19.Text = "  " & L.GetTime(FlightPlan(18).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(18).Speed, FlightPlan(18).Alt))
                ' Row 19's speed box joins the RoundMach text for index 18 with index 18's speed.
                txtKias19.Text = s1 & FlightPlan(18).Speed
                If FlightPlan(18).Action = 7 Then
                    ' Row 19's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 20.
                    lblAlt19.Text = lblArrElv.Text
                Else
                    lblAlt19.Text = CStr(FlightPlan(18).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 19 measures to waypoint 18.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(18).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(18).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 60.6 rounds to 61.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation19.Text = "     ---"
                    Else
                        txtFormation19.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation19.Text = L.FormationString(FlightPlan(18).Formation)
                End If
            End If
            lblAction19.Text = L.ActionString(FlightPlan(18).Action)
            ' A heading of 35.5 rounds to the even 36 and shows "036".
            offset = CInt(FlightPlan(18).Heading)
            If offset < 10 Then
                lblHdg19.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg19.Text = "0" & CStr(offset)
            Else
                lblHdg19.Text = CStr(offset)
            End If
            If FlightPlan(18).Distance < 10.0! Then
                ' A leg of 8.88 prints "  8.9".
                lblDist19.Text = "  " & Format(FlightPlan(18).Distance, "#.0")
            ElseIf FlightPlan(18).Distance >= 10.0! And FlightPlan(18).Distance < 100.0! Then
                lblDist19.Text = " " & Format(FlightPlan(18).Distance, "#.0")
            Else
                lblDist19.Text = Format(FlightPlan(18).Distance, "#.0")
            End If
            ' Row 19's fuel comes from FlightPlan(18).
            txtFuel19.Text = fclsMain.RoundUp(FlightPlan(18).Fuel, 100)
        End If

        ' Row 20 reads index 19 and is gated by the action at index 18.
        If NrWaypoints > 19 Then
            ' Row 20's timing fields depend on FlightPlan(18).
            If FlightPlan(18).Action = 7 Then
                lblTOS20.Text = "---"
                txtKias20.Text = "     ---"
                lblAlt20.Text = "---"
                txtFormation20.Text = "     ---"
            Else
                If FlightPlan(19).Arrive <> FlightPlan(19).Depart Then
                    strArrive = L.GetTime(FlightPlan(19).Arrive)
                    strDepart = L.GetTime(FlightPlan(19).Depart)
                    ' If L.GetTime returned "03:33:00" and "03:44:00", the cell would read
                    ' "03:33:00-44:00".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS20.Text = strArrive & "-" & strDepart
                Else
                    lblTOS20.Text = "  " & L.GetTime(FlightPlan(19).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(19).Speed, FlightPlan(19).Alt))
                ' Row 20's speed box joins the RoundMach text for index 19 with index 19's speed.
                txtKias20.Text = s1 & FlightPlan(19).Speed
                If FlightPlan(19).Action = 7 Then
                    ' Row 20's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 21.
                    lblAlt20.Text = lblArrElv.Text
                Else
                    lblAlt20.Text = CStr(FlightPlan(19).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 20 measures to waypoint 19.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(19).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(19).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 2.2 rounds to 2.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation20.Text = "     ---"
                    Else
                        txtFormation20.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation20.Text = L.FormationString(FlightPlan(19).Formation)
                End If
            End If
            lblAction20.Text = L.ActionString(FlightPlan(19).Action)
            ' A heading of 250.5 rounds to the even 250 and shows "250".
            offset = CInt(FlightPlan(19).Heading)
            If offset < 10 Then
                lblHdg20.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg20.Text = "0" & CStr(offset)
            Else
                lblHdg20.Text = CStr(offset)
            End If
            If FlightPlan(19).Distance < 10.0! Then
                ' A leg of 0.25 prints "  .3" or "  .2" depending on how Format rounds the stored
                ' Single, so the tenths digit follows the value as stored.
                lblDist20.Text = "  " & Format(FlightPlan(19).Distance, "#.0")
            ElseIf FlightPlan(19).Distance >= 10.0! And FlightPlan(19).Distance < 100.0! Then
                lblDist20.Text = " " & Format(FlightPlan(19).Distance, "#.0")
            Else
                lblDist20.Text = Format(FlightPlan(19).Distance, "#.0")
            End If
            ' Row 20's fuel comes from FlightPlan(19).
            txtFuel20.Text = fclsMain.RoundUp(FlightPlan(19).Fuel, 100)
        End If

        ' Row 21 reads index 20 and is gated by the action at index 19.
        If NrWaypoints > 20 Then
            ' Row 21's timing fields depend on FlightPlan(19).
            If FlightPlan(19).Action = 7 Then
                lblTOS21.Text = "---"
                txtKias21.Text = "     ---"
                lblAlt21.Text = "---"
                txtFormation21.Text = "     ---"
            Else
                If FlightPlan(20).Arrive <> FlightPlan(20).Depart Then
                    strArrive = L.GetTime(FlightPlan(20).Arrive)
                    strDepart = L.GetTime(FlightPlan(20).Depart)
                    ' If L.GetTime returned "18:18:18" and "18:28:28", the cell would read
                    ' "18:18:18-28:28".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS21.Text = strArrive & "-" & strDepart
                Else
                    lblTOS21.Text = "  " & L.GetTime(FlightPlan(20).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(20).Speed, FlightPlan(20).Alt))
                ' Row 21's speed box joins the RoundMach text for index 20 with index 20's speed.
                txtKias21.Text = s1 & FlightPlan(20).Speed
                If FlightPlan(20).Action = 7 Then
                    ' Row 21's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 22.
                    lblAlt21.Text = lblArrElv.Text
                Else
                    lblAlt21.Text = CStr(FlightPlan(20).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 21 measures to waypoint 20.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(20).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(20).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 17.5 rounds to 18, the even neighbour.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation21.Text = "     ---"
                    Else
                        txtFormation21.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation21.Text = L.FormationString(FlightPlan(20).Formation)
                End If
            End If
            lblAction21.Text = L.ActionString(FlightPlan(20).Action)
            ' A heading of 119.9 rounds to 120 and shows "120".
            offset = CInt(FlightPlan(20).Heading)
            If offset < 10 Then
                lblHdg21.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg21.Text = "0" & CStr(offset)
            Else
                lblHdg21.Text = CStr(offset)
            End If
            If FlightPlan(20).Distance < 10.0! Then
                ' A leg of 7.02 prints "  7.0".
                lblDist21.Text = "  " & Format(FlightPlan(20).Distance, "#.0")
            ElseIf FlightPlan(20).Distance >= 10.0! And FlightPlan(20).Distance < 100.0! Then
                lblDist21.Text = " " & Format(FlightPlan(20).Distance, "#.0")
            Else
                lblDist21.Text = Format(FlightPlan(20).Distance, "#.0")
            End If
            ' Row 21's fuel comes from FlightPlan(20).
            txtFuel21.Text = fclsMain.RoundUp(FlightPlan(20).Fuel, 100)
        End If

        ' Row 22 reads index 21 and is gated by the action at index 20.
        If NrWaypoints > 21 Then
            ' Row 22's timing fields depend on FlightPlan(20).
            If FlightPlan(20).Action = 7 Then
                lblTOS22.Text = "---"
                txtKias22.Text = "     ---"
                lblAlt22.Text = "---"
                txtFormation22.Text = "     ---"
            Else
                If FlightPlan(21).Arrive <> FlightPlan(21).Depart Then
                    strArrive = L.GetTime(FlightPlan(21).Arrive)
                    strDepart = L.GetTime(FlightPlan(21).Depart)
                    ' If L.GetTime returned "12:00:00" and "12:01:30", the cell would read
                    ' "12:00:00-01:30".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS22.Text = strArrive & "-" & strDepart
                Else
                    lblTOS22.Text = "  " & L.GetTime(FlightPlan(21).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(21).Speed, FlightPlan(21).Alt))
                ' Row 22's speed box joins the RoundMach text for index 21 with index 21's speed.
                txtKias22.Text = s1 & FlightPlan(21).Speed
                If FlightPlan(21).Action = 7 Then
                    ' Row 22's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 23.
                    lblAlt22.Text = lblArrElv.Text
                Else
                    lblAlt22.Text = CStr(FlightPlan(21).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 22 measures to waypoint 21.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(21).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(21).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 99.4 rounds to 99 and prints "99".
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation22.Text = "     ---"
                    Else
                        txtFormation22.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation22.Text = L.FormationString(FlightPlan(21).Formation)
                End If
            End If
            lblAction22.Text = L.ActionString(FlightPlan(21).Action)
            ' A heading of 6.5 rounds to the even 6 and shows "006".
            offset = CInt(FlightPlan(21).Heading)
            If offset < 10 Then
                lblHdg22.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg22.Text = "0" & CStr(offset)
            Else
                lblHdg22.Text = CStr(offset)
            End If
            If FlightPlan(21).Distance < 10.0! Then
                ' A leg of 5.05 rounds in formatting to one decimal and prints with two leading
                ' spaces, for example "  5.1" or "  5.0", depending on the stored Single.
                lblDist22.Text = "  " & Format(FlightPlan(21).Distance, "#.0")
            ElseIf FlightPlan(21).Distance >= 10.0! And FlightPlan(21).Distance < 100.0! Then
                lblDist22.Text = " " & Format(FlightPlan(21).Distance, "#.0")
            Else
                lblDist22.Text = Format(FlightPlan(21).Distance, "#.0")
            End If
            ' Row 22's fuel comes from FlightPlan(21).
            txtFuel22.Text = fclsMain.RoundUp(FlightPlan(21).Fuel, 100)
        End If

        ' Row 23 reads index 22 and is gated by the action at index 21.
        If NrWaypoints > 22 Then
            ' Row 23's timing fields depend on FlightPlan(21).
            If FlightPlan(21).Action = 7 Then
                lblTOS23.Text = "---"
                txtKias23.Text = "     ---"
                lblAlt23.Text = "---"
                txtFormation23.Text = "     ---"
            Else
                If FlightPlan(22).Arrive <> FlightPlan(22).Depart Then
                    strArrive = L.GetTime(FlightPlan(22).Arrive)
                    strDepart = L.GetTime(FlightPlan(22).Depart)
                    ' If L.GetTime returned "22:22:00" and "22:40:00", the cell would read
                    ' "22:22:00-40:00".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS23.Text = strArrive & "-" & strDepart
                Else
                    lblTOS23.Text = "  " & L.GetTime(FlightPlan(22).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(22).Speed, FlightPlan(22).Alt))
                ' Row 23's speed box joins the RoundMach text for index 22 with index 22's speed.
                txtKias23.Text = s1 & FlightPlan(22).Speed
                If FlightPlan(22).Action = 7 Then
                    ' Row 23's own action 7 copies lblArrElv and sets up "---" timing fields for
                    ' row 24, the last row that can be affected.
                    lblAlt23.Text = lblArrElv.Text
                Else
                    lblAlt23.Text = CStr(FlightPlan(22).Alt)
                End If
                If blnSwingFlpn Then
                    ' Row 23 measures to waypoint 22.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(22).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(22).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 3.5 rounds to the even 4.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation23.Text = "     ---"
                    Else
                        txtFormation23.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation23.Text = L.FormationString(FlightPlan(22).Formation)
                End If
            End If
            lblAction23.Text = L.ActionString(FlightPlan(22).Action)
            ' A heading of 199.5 rounds to the even 200 and shows "200".
            offset = CInt(FlightPlan(22).Heading)
            If offset < 10 Then
                lblHdg23.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg23.Text = "0" & CStr(offset)
            Else
                lblHdg23.Text = CStr(offset)
            End If
            If FlightPlan(22).Distance < 10.0! Then
                ' A leg of 9.5 prints "  9.5".
                lblDist23.Text = "  " & Format(FlightPlan(22).Distance, "#.0")
            ElseIf FlightPlan(22).Distance >= 10.0! And FlightPlan(22).Distance < 100.0! Then
                lblDist23.Text = " " & Format(FlightPlan(22).Distance, "#.0")
            Else
                lblDist23.Text = Format(FlightPlan(22).Distance, "#.0")
            End If
            ' Row 23's fuel comes from FlightPlan(22).
            txtFuel23.Text = fclsMain.RoundUp(FlightPlan(22).Fuel, 100)
        End If

        ' Row 24 is the last row, reading index 23 and gated by the action at index 22. Any
        ' waypoint at index 24 or above is not shown.
        If NrWaypoints > 23 Then
            ' Row 24's timing fields depend on FlightPlan(22). A 7 at index 23 affects only row
            ' 24's own altitude, since no row follows it on the card.
            If FlightPlan(22).Action = 7 Then
                lblTOS24.Text = "---"
                txtKias24.Text = "     ---"
                lblAlt24.Text = "---"
                txtFormation24.Text = "     ---"
            Else
                If FlightPlan(23).Arrive <> FlightPlan(23).Depart Then
                    strArrive = L.GetTime(FlightPlan(23).Arrive)
                    strDepart = L.GetTime(FlightPlan(23).Depart)
                    ' If L.GetTime returned "01:01:01" and "01:11:11", the cell would read
                    ' "01:01:01-11:11".
                    strDepart = Mid(strDepart, 4, strArrive.Length)
                    lblTOS24.Text = strArrive & "-" & strDepart
                Else
                    lblTOS24.Text = "  " & L.GetTime(FlightPlan(23).Depart)
                End If
                Dim s1 As String = CStr(RoundMach(FlightPlan(23).Speed, FlightPlan(23).Alt))
                ' Row 24's speed box joins the RoundMach text for index 23 with index 23's speed.
                txtKias24.Text = s1 & FlightPlan(23).Speed
                If FlightPlan(23).Action = 7 Then
                    ' Row 24's own action 7 copies lblArrElv. No later row reads this entry as its
                    ' gate.
                    lblAlt24.Text = lblArrElv.Text
                Else
                    lblAlt24.Text = CStr(FlightPlan(23).Alt)
                End If
                If blnSwingFlpn Then
                    ' waypoints(23) is the highest waypoint index this method reads, so a unit
                    ' with exactly 24 waypoints fills every row of the card.
                    NextWaypoint.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(23).GridX
                    NextWaypoint.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(23).GridY
                    offset = Heading(ActualWaypoint, NextWaypoint)
                    strHeading = Format(offset, "#000") & "º"
                    ' A ratio of 23.5 rounds to the even 24.
                    flt = CType(Math.Round(Distance(ActualWaypoint, NextWaypoint) / P.NM_TO_FT, 0), Single)
                    strDistance = Format(flt, "#0")
                    If flt = 0.0! Then
                        txtFormation24.Text = "     ---"
                    Else
                        txtFormation24.Text = strHeading & "/" & strDistance
                    End If
                Else
                    txtFormation24.Text = L.FormationString(FlightPlan(23).Formation)
                End If
            End If
            lblAction24.Text = L.ActionString(FlightPlan(23).Action)
            ' A heading of 355.5 rounds to the even 356 and shows "356".
            offset = CInt(FlightPlan(23).Heading)
            If offset < 10 Then
                lblHdg24.Text = "00" & CStr(offset)
            ElseIf offset < 100 And offset > 9 Then
                lblHdg24.Text = "0" & CStr(offset)
            Else
                lblHdg24.Text = CStr(offset)
            End If
            If FlightPlan(23).Distance < 10.0! Then
                ' A leg of 6.38 prints "  6.4".
                lblDist24.Text = "  " & Format(FlightPlan(23).Distance, "#.0")
            ElseIf FlightPlan(23).Distance >= 10.0! And FlightPlan(23).Distance < 100.0! Then
                lblDist24.Text = " " & Format(FlightPlan(23).Distance, "#.0")
            Else
                lblDist24.Text = Format(FlightPlan(23).Distance, "#.0")
            End If
            ' Row 24's fuel comes from FlightPlan(23), the last fuel value written by this method.
            txtFuel24.Text = fclsMain.RoundUp(FlightPlan(23).Fuel, 100)
        End If

        ' EnableSpeed and EnableFuel run only after every row has been written. They also run when
        ' no row was written.
        EnableSpeed()
        EnableFuel()

    End Sub
End Class
