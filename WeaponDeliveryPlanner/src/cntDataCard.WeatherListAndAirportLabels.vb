' Builds the weather briefing picture for the selected flight and fills the departure, arrival and
' alternate airport labels and runway lists. CreateWeatherList draws stacked sections onto one
' bitmap, which then replaces pnlWx's background: the target, departure, alternate and up to five
' nearby own-side airfields. Each section has a METAR-style and a TAF-style block, picked by
' BasicWeather.Model, all for the flight's departure time. FillAptLabels reads tblApt entries 0, 1
' and 2 as departure, arrival and alternate. FillArrRWY and FillAltnRWY rebuild a runway combo
' from an AirportTable row, store its ILS strings in class fields and select a requested runway.
Imports DorveTo

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Lays the text out top-down: StartY is a pixel cursor advanced after every DrawString, so
    ''' each block's height must be added before the next draw or sections overlap. The bitmap is a
    ''' fixed 600x1200, so anything placed below 1200 pixels does not show.
    ''' </summary>
    Private Sub CreateWeatherList()
        Dim icls(2) As Integer
        Dim objX As Integer
        Dim ObjNr As Integer
        ' Rows hold (objective index, grid distance) for the nearby-airfield list; the collecting
        ' loop stops at five rows, so the sixth row is never filled.
        Dim AirportList(5, 1) As Integer
        Dim NewObjCount As Integer
        Dim tmpStr As String
        Dim dX As Integer
        Dim ClassNr As Integer
        Dim TargetID As F4Structs.VU_ID
        Dim tmpMissionTime As UInteger
        Dim i As Integer

        Dim k As Integer

        Dim StartX As Integer
        Dim Weather2 As String = ""
        Dim Weather1 As String
        Dim StartY As Integer
        Dim numLines As Integer
        Dim TargetLoc As Point
        Dim tgtLoc As Point
        Dim OwnSideOnly As Boolean
        Dim camp_index As Integer

        Dim d As Integer
        Dim MyFont As New Font("Arial", 10, FontStyle.Regular)
        Dim BoldFont As New Font("Arial", 10, FontStyle.Bold)
        Dim TextBMP As New Bitmap(600, 1200)
        Dim G As Graphics
        Dim txt As New SolidBrush(Color.Black)

        G = Graphics.FromImage(TextBMP)

        G.Clear(Color.White)

        ' With no selected flight (-1) or an index past FlightTable, the GDI objects are released
        ' and pnlWx keeps its previous background.
        If ((fclsMain.SelFlightNr >= fclsMain.FlightTable.Length) Or (fclsMain.SelFlightNr = -1)) = True Then
            G.Dispose()
            TextBMP.Dispose()
            MyFont.Dispose()
            BoldFont.Dispose()
            txt.Dispose()
            Exit Sub
        End If

        ' Every section uses waypoint 0's departure time, so all reports describe the same moment.
        tmpMissionTime = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart

        'Topics as taf, metar, astro, notams, tacan etc
        StartX = MyFont.Height * 2
        StartY = MyFont.Height

        tmpStr = Chr(9) & Chr(9) & Chr(9) & "Weather Briefing"
        G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height * 2
        tmpStr = strMission & " - Callsign " & strCallsign
        G.DrawString(tmpStr, MyFont, txt, StartX, StartY)
        StartY = StartY + MyFont.Height
        G.DrawString("--------------------------------------------------------------------------------------------------------------", BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height

        tmpStr = "Target"

        G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height * 2

        ' TargetStpt gives the waypoint index whose grid position is used as the target's weather
        ' location.
        i = TargetStpt()

        TargetLoc.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(i).GridX
        TargetLoc.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(i).GridY

        ' The target section passes -1 as the objective index, while the airport sections below
        ' pass the index found in ObjectiveTable.
        camp_index = -1

        ' Model 3 uses the Fmap generators and any other model the plain ones. NumLines is the
        ' number of CR-separated parts. For example, a TAF of three lines joined by CRLF, plus the
        ' appended CRLF, splits into 4 parts, giving one spare line before the next block.
        If BasicWeather.Model = 3 Then
            Weather1 = CreateMetarFmap(TargetLoc, camp_index, tmpMissionTime) & Chr(13) + Chr(10)
            Weather2 = CreateTafFmap(TargetLoc, camp_index, tmpMissionTime) & Chr(13) + Chr(10)
            'Do a generic, non-standard echo of METAR from Fmap
            NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
        Else
            Weather1 = CreateMetar(TargetLoc, camp_index, tmpMissionTime) & Chr(13) + Chr(10)
            Weather2 = CreateTaf(TargetLoc, camp_index, tmpMissionTime) & Chr(13) + Chr(10)
            NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
        End If

        If Weather1 <> "" Then
            G.DrawString(Weather1, MyFont, txt, StartX, StartY)
            ' The METAR block always reserves three font heights whatever its length, while the
            ' TAF block below advances by its own counted lines.
            StartY = StartY + MyFont.Height * 3
        End If

        If Weather2 <> "" Then
            G.DrawString(Weather2, MyFont, txt, StartX, StartY)
            StartY = StartY + MyFont.Height * NumLines
        End If

        G.DrawString("--------------------------------------------------------------------------------------------------------------", BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height

        tmpStr = "Departure"

        G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height * 2

        ' The departure airport comes from tblApt(0). If its campaign id maps to no objective
        ' (-1), the name and position come from the flight's first waypoint instead, and objX
        ' stays -1 for the weather calls.
        objX = fclsMain.GetObjNrFromCampId(tblApt(0).CampId)

        If objX = -1 Then
            TargetID = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).TargetID
            tmpStr = fclsMain.GetObjTName(TargetID)
            TargetLoc.X = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX
            TargetLoc.Y = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY
            ' tgtLoc keeps the departure position as the centre of the extended search below,
            ' because TargetLoc is overwritten for every later section.
            tgtLoc.X = TargetLoc.X
            tgtLoc.Y = TargetLoc.Y
        Else
            tmpStr = WxAptName(objX)
            TargetLoc.X = fclsMain.ObjectiveTable(objX).X
            TargetLoc.Y = fclsMain.ObjectiveTable(objX).Y
            tgtLoc.X = TargetLoc.X
            tgtLoc.Y = TargetLoc.Y
        End If

        G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)

        StartY = StartY + BoldFont.Height

        If BasicWeather.Model = 3 Then
            Weather1 = CreateMetarFmap(TargetLoc, objX, tmpMissionTime) & Chr(13) + Chr(10)
            Weather2 = CreateTafFmap(TargetLoc, objX, tmpMissionTime) & Chr(13) + Chr(10)
            'Do a generic, non-standard echo of METAR from Fmap
            NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
        Else
            Weather1 = CreateMetar(TargetLoc, objX, tmpMissionTime) & Chr(13) + Chr(10)
            Weather2 = CreateTaf(TargetLoc, objX, tmpMissionTime) & Chr(13) + Chr(10)
            NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
        End If

        If Weather1 <> "" Then
            G.DrawString(Weather1, MyFont, txt, StartX, StartY)
            StartY = StartY + MyFont.Height * 3
        End If

        If Weather2 <> "" Then
            G.DrawString(Weather2, MyFont, txt, StartX, StartY)
            StartY = StartY + MyFont.Height * NumLines
        End If

        G.DrawString("--------------------------------------------------------------------------------------------------------------", BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height

        tmpStr = "Alternate"

        G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height * 2

        ' The alternate is looked up through tblApt(2)'s campaign id and read straight from
        ' ObjectiveTable at that index.
        d = fclsMain.GetObjNrFromCampId(tblApt(2).CampId)

        TargetLoc.X = fclsMain.ObjectiveTable(d).X
        TargetLoc.Y = fclsMain.ObjectiveTable(d).Y

        tmpStr = WxAptName(d)

        G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height

        If BasicWeather.Model = 3 Then
            Weather1 = CreateMetarFmap(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
            Weather2 = CreateTafFmap(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
            NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
        Else
            Weather1 = CreateMetar(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
            Weather2 = CreateTaf(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
            NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
        End If

        If Weather1 <> "" Then
            G.DrawString(Weather1, MyFont, txt, StartX, StartY)
            StartY = StartY + MyFont.Height * 3
        End If

        If Weather2 <> "" Then
            G.DrawString(Weather2, MyFont, txt, StartX, StartY)
            StartY = StartY + MyFont.Height * NumLines
        End If

        G.DrawString("--------------------------------------------------------------------------------------------------------------", BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height

        tmpStr = "Extended around departure"

        G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)
        StartY = StartY + BoldFont.Height * 2

        ' Scans ObjectiveTable in table order for own-side objectives whose class info is 3, 4 and
        ' then 1 or 2, and which lie within 200 grid units of the departure position. The first
        ' five found are kept, which are not necessarily the five nearest.
        NewObjCount = 0  ' reset obj count

        For ObjNr = 0 To (fclsMain.ObjectiveTable.Length - 1)
            If IsNothing(fclsMain.ObjectiveTable(ObjNr)) = False Then
                ' Objective entity types are offset by 100 from their row in classTableEntries.
                ClassNr = fclsMain.ObjectiveTable(ObjNr).EntityType - 100
                icls(0) = fclsMain.classTableEntries(ClassNr).vuClassData.classInfo_(0)
                icls(1) = fclsMain.classTableEntries(ClassNr).vuClassData.classInfo_(1)
                icls(2) = fclsMain.classTableEntries(ClassNr).vuClassData.classInfo_(2)

                OwnSideOnly = fclsMain.CheckOwnSideObj(ObjNr)

                If (OwnSideOnly = True) Then
                    If (icls(0) = 3 And icls(1) = 4 And (icls(2) = 1 Or icls(2) = 2)) = True Then
                        TargetLoc.X = fclsMain.ObjectiveTable(ObjNr).X
                        TargetLoc.Y = fclsMain.ObjectiveTable(ObjNr).Y
                        ' CInt rounds half to even rather than truncating, so a distance of 199.6
                        ' becomes 200 and fails the under-200 test.
                        dX = CInt(P.DistanceGrid(tgtLoc, TargetLoc))
                        If dX < 200 Then
                            AirportList(NewObjCount, 0) = ObjNr
                            AirportList(NewObjCount, 1) = dX
                            NewObjCount = NewObjCount + 1
                            ' Leaving the loop at five keeps NewObjCount within the rows that are
                            ' drawn.
                            If NewObjCount = 5 Then Exit For
                        End If
                    End If
                End If
            End If
        Next

        ' Draws the collected airfields in the order they were found, each with a bold name line
        ' followed by its weather blocks.
        For k = 0 To NewObjCount - 1

            d = AirportList(k, 0)
            TargetLoc.X = fclsMain.ObjectiveTable(d).X
            TargetLoc.Y = fclsMain.ObjectiveTable(d).Y
            tmpStr = WxAptName(d)

            G.DrawString(tmpStr, BoldFont, txt, StartX, StartY)
            StartY = StartY + BoldFont.Height
            Weather1 = ""
            Weather2 = ""

            If BasicWeather.Model = 3 Then
                Weather1 = CreateMetarFmap(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
                Weather2 = CreateTafFmap(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
                NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
            Else
                Weather1 = CreateMetar(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
                Weather2 = CreateTaf(TargetLoc, d, tmpMissionTime) + Chr(13) + Chr(10)
                NumLines = Weather2.Split(Chr(13)).Length  'use CR+LF to count lines in Metar
            End If

            If Weather1 <> "" Then
                G.DrawString(Weather1, MyFont, txt, StartX, StartY)
                StartY = StartY + MyFont.Height * 3
            End If

            If Weather2 <> "" Then
                G.DrawString(Weather2, MyFont, txt, StartX, StartY)
                StartY = StartY + MyFont.Height * NumLines
            End If

        Next

        ' The panel takes the new bitmap before the old one is disposed, so it never holds a
        ' disposed image. TextBMP is not disposed here because the panel now uses it.
        Dim OldBMP As Image = pnlWx.BackgroundImage
        pnlWx.BackgroundImage = TextBMP
        If OldBMP IsNot Nothing Then OldBMP.Dispose()
        G.Dispose()
        MyFont.Dispose()
        BoldFont.Dispose()
        txt.Dispose()

    End Sub

    ''' <summary>
    ''' Converts a theater grid position to a weather cell by scaling with the ratio of cell count
    ''' to theater size from CampaignTable(0). For example, 64 cells over a size of 1024 gives
    ''' 0.0625, so X = 500 becomes 31.25 and rounds to 31. Results are clamped to 0 through the cell
    ''' count inclusive.
    ''' </summary>
    Private Function GetCell(Loc As Point) As Point
        Dim tmpCell As Point
        Dim ratioX As Single, ratioY As Single
        Dim NewCellX As Integer, NewCellY As Integer

        ratioX = fclsMain.TheaterXCells / fclsMain.CampaignTable(0).TheaterSizeX
        ratioY = fclsMain.TheaterYCells / fclsMain.CampaignTable(0).TheaterSizeY
        NewCellX = CInt(Loc.X * ratioX)
        NewCellY = CInt(Loc.Y * ratioY)

        NewCellX = Math.Max(0, NewCellX)
        NewCellY = Math.Max(0, NewCellY)
        NewCellX = Math.Min(fclsMain.TheaterXCells, NewCellX)
        NewCellY = Math.Min(fclsMain.TheaterYCells, NewCellY)

        tmpCell.X = NewCellX
        tmpCell.Y = NewCellY
        Return tmpCell
    End Function

    ''' <summary>
    ''' Copies name, TACAN, elevation, radio, runway and ILS data from tblApt into the label sets:
    ''' index 0 fills the departure labels, 1 the arrival labels and 2 the alternate labels.
    ''' </summary>
    Public Sub FillAptLabels()

        lblDepName.Text = tblApt(0).Name
        lblArrName.Text = tblApt(1).Name
        lblAltnName.Text = tblApt(2).Name

        lblDepTCN.Text = tblApt(0).TCN
        lblArrTCN.Text = tblApt(1).TCN
        lblAltnTCN.Text = tblApt(2).TCN

        lblDepElv.Text = CStr(tblApt(0).Elv)
        ' An elevation is shown in blue when ElvByTerrain is set and in black otherwise, so the
        ' user can tell the two sources apart.
        If tblApt(0).ElvByTerrain = True Then
            lblDepElv.ForeColor = Color.Blue
        Else
            lblDepElv.ForeColor = Color.Black
        End If

        lblArrElv.Text = CStr(tblApt(1).Elv)
        If tblApt(1).ElvByTerrain = True Then
            lblArrElv.ForeColor = Color.Blue
        Else
            lblArrElv.ForeColor = Color.Black
        End If

        lblAltnElv.Text = CStr(tblApt(2).Elv)
        If tblApt(2).ElvByTerrain = True Then
            lblAltnElv.ForeColor = Color.Blue
        Else
            lblAltnElv.ForeColor = Color.Black
        End If

        ' A zero frequency is shown as blank. Other values get three decimals, so 251.3 shows as
        ' "251.300".
        If tblApt(0).UHF <> 0 Then
            lblDEP_UHF.Text = Format$(tblApt(0).UHF, "#0.000")
        Else
            lblDEP_UHF.Text = ""
        End If

        If tblApt(1).UHF <> 0 Then
            lblARR_UHF.Text = Format$(tblApt(1).UHF, "#0.000")
        Else
            lblARR_UHF.Text = ""
        End If

        If tblApt(2).UHF <> 0 Then
            lblALTN_UHF.Text = Format$(tblApt(2).UHF, "#0.000")
        Else
            lblALTN_UHF.Text = ""
        End If

        If tblApt(0).VHF <> 0 Then
            lblDEP_VHF.Text = Format$(tblApt(0).VHF, "#0.000")
        Else
            lblDEP_VHF.Text = ""
        End If

        If tblApt(1).VHF <> 0 Then
            lblARR_VHF.Text = Format$(tblApt(1).VHF, "#0.000")
        Else
            lblARR_VHF.Text = ""
        End If

        If tblApt(2).VHF <> 0 Then
            lblALTN_VHF.Text = Format$(tblApt(2).VHF, "#0.000")
        Else
            lblALTN_VHF.Text = ""
        End If


        ' Windows keeps a combo's selection when the item is not in its list (Nothing clears it);
        ' Mono sets it to -1, and its Contains throws on Nothing.
        If tblApt(0).RWY Is Nothing OrElse cboDepRWY.Items.Contains(CStr(tblApt(0).RWY)) Then cboDepRWY.SelectedItem = CStr(tblApt(0).RWY)
        ' The departure label shows tblApt's runway even when the combo could not select it.
        lblDepRWY.Text = tblApt(0).RWY

        lblArrRWY.Text = tblApt(1).RWY

        lblAltnRWY.Text = tblApt(2).RWY

        txtRwy1.Text = lblDepRWY.Text

        ' txtRwy2 is chosen from the departure combo's selection: index 0 shows item 1, index 1
        ' shows item 0, and indexes 2 and 3 show their own item. Any other index, such as -1 with
        ' nothing selected, leaves txtRwy2 unchanged.
        If cboDepRWY.SelectedIndex = 0 Then
            txtRwy2.Text = cboDepRWY.Items(1).ToString
        ElseIf cboDepRWY.SelectedIndex = 1 Then
            txtRwy2.Text = cboDepRWY.Items(0).ToString
        ElseIf cboDepRWY.SelectedIndex = 2 Then
            txtRwy2.Text = cboDepRWY.Items(2).ToString
        ElseIf cboDepRWY.SelectedIndex = 3 Then
            txtRwy2.Text = cboDepRWY.Items(3).ToString
        End If

        ' An ILS of zero shows "---"; any other value shows two decimals, so 109.5 becomes
        ' "109.50".
        If tblApt(0).ILS = 0 Then
            lblDepILS.Text = "---"
        Else
            lblDepILS.Text = Format$(tblApt(0).ILS, "#0.00")
        End If

        If tblApt(1).ILS = 0 Then
            lblArrILS.Text = "---"
        Else
            lblArrILS.Text = Format$(tblApt(1).ILS, "#0.00")
        End If

        If tblApt(2).ILS = 0 Then
            lblAltnILS.Text = "---"
        Else
            lblAltnILS.Text = Format$(tblApt(2).ILS, "#0.00")
        End If
    End Sub
    ''' <summary>
    ''' Resolves the airport ID to an AirportTable row and reads its four runway slots. It also
    ''' fills the class fields ArrILS1 to ArrILS4, which other code reads to show the chosen
    ''' runway's ILS.
    ''' </summary>
    Public Sub FillArrRWY(ID As Integer, ByVal Rwy As String)
        Dim Row As Integer
        Dim ArrRWY1 As String
        Dim ArrRWY2 As String
        Dim ArrRWY3 As String
        Dim ArrRWY4 As String

        Row = fclsMain.GetAirportRow(ID)

        ArrRWY1 = CStr(fclsMain.AirportTable(Row).runway(0).nr)
        ArrRWY2 = CStr(fclsMain.AirportTable(Row).runway(1).nr)
        ArrRWY3 = CStr(fclsMain.AirportTable(Row).runway(2).nr)
        ArrRWY4 = CStr(fclsMain.AirportTable(Row).runway(3).nr)

        ' Stored frequencies are divided by 100: a stored 10950 becomes 109.5 and is formatted as
        ' "109.50".
        ArrILS1 = Format$((CDbl(fclsMain.AirportTable(Row).runway(0).ilsFreq) / 100.0#), "#.#0")
        ArrILS2 = Format$((CDbl(fclsMain.AirportTable(Row).runway(1).ilsFreq) / 100.0#), "#.#0")
        ArrILS3 = Format$((CDbl(fclsMain.AirportTable(Row).runway(2).ilsFreq) / 100.0#), "#.#0")
        ArrILS4 = Format$((CDbl(fclsMain.AirportTable(Row).runway(3).ilsFreq) / 100.0#), "#.#0")


        cboArrRWY.Items.Clear()

        ' If slot 0 is empty, a "No RWYs" item is added, so the list always has at least one
        ' entry. Later slots are added only when non-empty, so after an empty slot the combo
        ' indexes no longer line up with the ArrILS field numbers.
        If ArrRWY1 <> "" Then
            cboArrRWY.Items.Add(CType(ArrRWY1, Object))
        Else
            cboArrRWY.Items.Add(CType("No RWYs", Object))
        End If

        If ArrRWY2 <> "" Then
            cboArrRWY.Items.Add(CType(ArrRWY2, Object))
        End If
        If ArrRWY3 <> "" Then
            cboArrRWY.Items.Add(CType(ArrRWY3, Object))
        End If
        If ArrRWY4 <> "" Then
            cboArrRWY.Items.Add(CType(ArrRWY4, Object))
        End If

        If cboArrRWY.Items.Count <> 0 Then
            ' Selecting index 0 first leaves the combo with a selection even when the requested
            ' runway matches nothing.
            cboArrRWY.SelectedIndex = 0
        End If

        ' A Rwy of "0" means no preference and keeps the first entry. Any other value is matched
        ' against the listed runway numbers in their FixName form (the items keep their NUL padding).
        If Rwy = "0" Then
            cboArrRWY.SelectedIndex = 0
        Else
            For i As Integer = 0 To cboArrRWY.Items.Count - 1
                ' The loop does not stop at a match, so if several items match the last one stays
                ' selected.
                If Rwy = L.FixName(cboArrRWY.Items(i)) Then cboArrRWY.SelectedIndex = i
            Next
        End If
    End Sub
    ''' <summary>
    ''' Does the same as FillArrRWY for the alternate airport, filling cboAltnRWY and the AltnILS1
    ''' to AltnILS4 fields from the airport row for ID.
    ''' </summary>
    Public Sub FillAltnRWY(ID As Integer, ByVal Rwy As String)
        Dim Row As Integer
        Dim AltnRWY1 As String
        Dim AltnRWY2 As String
        Dim AltnRWY3 As String
        Dim AltnRWY4 As String

        Row = fclsMain.GetAirportRow(ID)

        AltnRWY1 = CStr(fclsMain.AirportTable(Row).runway(0).nr)
        AltnRWY2 = CStr(fclsMain.AirportTable(Row).runway(1).nr)
        AltnRWY3 = CStr(fclsMain.AirportTable(Row).runway(2).nr)
        AltnRWY4 = CStr(fclsMain.AirportTable(Row).runway(3).nr)

        ' A stored frequency of 11130 becomes 111.3 and is formatted as "111.30".
        AltnILS1 = Format$((CDbl(fclsMain.AirportTable(Row).runway(0).ilsFreq) / 100.0#), "#.#0")
        AltnILS2 = Format$((CDbl(fclsMain.AirportTable(Row).runway(1).ilsFreq) / 100.0#), "#.#0")
        AltnILS3 = Format$((CDbl(fclsMain.AirportTable(Row).runway(2).ilsFreq) / 100.0#), "#.#0")
        AltnILS4 = Format$((CDbl(fclsMain.AirportTable(Row).runway(3).ilsFreq) / 100.0#), "#.#0")

        cboAltnRWY.Items.Clear()

        ' As with the arrival list, an empty first slot adds the "No RWYs" placeholder, and empty
        ' later slots are skipped, which shifts the positions of later items.
        If AltnRWY1 <> "" Then
            cboAltnRWY.Items.Add(CType(AltnRWY1, Object))
        Else
            cboAltnRWY.Items.Add(CType("No RWYs", Object))
        End If

        If AltnRWY2 <> "" Then
            cboAltnRWY.Items.Add(CType(AltnRWY2, Object))
        End If
        If AltnRWY3 <> "" Then
            cboAltnRWY.Items.Add(CType(AltnRWY3, Object))
        End If
        If AltnRWY4 <> "" Then
            cboAltnRWY.Items.Add(CType(AltnRWY4, Object))
        End If

        If cboAltnRWY.Items.Count <> 0 Then
            cboAltnRWY.SelectedIndex = 0
        End If

        ' A Rwy of "0" keeps the first entry selected. Any other value is matched against the
        ' listed runway numbers in their FixName form.
        If Rwy = "0" Then
            cboAltnRWY.SelectedIndex = 0
        Else
            For i As Integer = 0 To cboAltnRWY.Items.Count - 1
                ' Every item is compared without stopping, so the last item whose FixName form
                ' equals Rwy is the one left selected.
                If Rwy = L.FixName(cboAltnRWY.Items(i)) Then cboAltnRWY.SelectedIndex = i
            Next
        End If
    End Sub
End Class
