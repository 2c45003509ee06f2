Partial Public Class cntTOSS
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads the target and IP positions in feet for the selected steerpoint from the campaign or
    ''' mission table, or from the selected flight's waypoints when the table holds no target. It
    ''' then sets blnGotTGT and blnDoVIP, calls Ref, and fills the six coordinate labels. It
    ''' finishes with a full ProgramFlow recalculation.
    ''' </summary>
    Public Sub Get_Coords()
        ' During Setup, numWaypoint.Value is assigned while blnLoadedFlag is False, and that
        ' assignment reaches this routine through STPTChange. This check makes that call return
        ' before any table is read.
        If Not blnLoadedFlag Then Exit Sub
        ' When blnVersion is False, the campaign table is always used.
        If Not blnVersion Then strDTC = "Camp"

        Dim tgtnr As Integer
        Dim ipnr As Integer

        ' numWaypoint is 1-based and the tables are 0-based. The IP is the steerpoint just before
        ' the target.
        tgtnr = CInt(numWaypoint.Value - 1D)
        ' Worked example: numWaypoint 5 gives table index 4 for the target and 3 for the IP.
        ipnr = CInt(tgtnr - 1)

        ' Used only after the positions are known, to turn north and east feet into the label
        ' strings.
        Dim MyCoordinates As New clsCoordinates

        ' The Camp and TE cases also set blnCampTE. Draw later uses that flag to choose the same
        ' table for the route and PPTs, and CampTE uses it to colour the buttons.
        Select Case strDTC
            Case "Camp"
                blnCampTE = True
                decOrig_IP(0) = fclsMain.tblCampSTPT(ipnr).FalconX
                decOrig_IP(1) = fclsMain.tblCampSTPT(ipnr).FalconY
                decOrig_IP(2) = fclsMain.tblCampSTPT(ipnr).FalconZ
                decOrig_TGT(0) = fclsMain.tblCampSTPT(tgtnr).FalconX
                decOrig_TGT(1) = fclsMain.tblCampSTPT(tgtnr).FalconY
                decOrig_TGT(2) = fclsMain.tblCampSTPT(tgtnr).FalconZ
            Case "TE"
                blnCampTE = False
                decOrig_IP(0) = fclsMain.tblMissionSTPT(ipnr).FalconX
                decOrig_IP(1) = fclsMain.tblMissionSTPT(ipnr).FalconY
                decOrig_IP(2) = fclsMain.tblMissionSTPT(ipnr).FalconZ
                decOrig_TGT(0) = fclsMain.tblMissionSTPT(tgtnr).FalconX
                decOrig_TGT(1) = fclsMain.tblMissionSTPT(tgtnr).FalconY
                decOrig_TGT(2) = fclsMain.tblMissionSTPT(tgtnr).FalconZ
            Case "None" 'Returns default entries with no lat lon elev values
                Exit Sub
            Case "Both"
                ' "Both" reuses whichever source blnCampTE last selected.
                If blnCampTE Then
                    decOrig_IP(0) = fclsMain.tblCampSTPT(ipnr).FalconX
                    decOrig_IP(1) = fclsMain.tblCampSTPT(ipnr).FalconY
                    decOrig_IP(2) = fclsMain.tblCampSTPT(ipnr).FalconZ
                    decOrig_TGT(0) = fclsMain.tblCampSTPT(tgtnr).FalconX
                    decOrig_TGT(1) = fclsMain.tblCampSTPT(tgtnr).FalconY
                    decOrig_TGT(2) = fclsMain.tblCampSTPT(tgtnr).FalconZ
                Else
                    decOrig_IP(0) = fclsMain.tblMissionSTPT(ipnr).FalconX
                    decOrig_IP(1) = fclsMain.tblMissionSTPT(ipnr).FalconY
                    decOrig_IP(2) = fclsMain.tblMissionSTPT(ipnr).FalconZ
                    decOrig_TGT(0) = fclsMain.tblMissionSTPT(tgtnr).FalconX
                    decOrig_TGT(1) = fclsMain.tblMissionSTPT(tgtnr).FalconY
                    decOrig_TGT(2) = fclsMain.tblMissionSTPT(tgtnr).FalconZ
                End If
            ' Any strDTC value other than the four handled ones leaves the positions, labels and
            ' flags as they were, and no recalculation is started.
            Case Else
                Exit Sub
        End Select

        ' No target in the table: the selected flight's waypoints are read instead (grid cells
        ' in km, shifted to the cell centre, altitude times 10).
        If decOrig_TGT(0) = 0 And decOrig_TGT(1) = 0 Then
            ' Any exception in this fallback (for example, a waypoint index past the flight's list
            ' or a failed cast) is caught. The target then stays at zero and the no-target branch
            ' below runs.
            Try
                ' The fallback runs only for a non-zero fclsMain.FlightNR. The flight is taken
                ' from FlightTable at SelFlightNr.
                If Not fclsMain.FlightNR = 0 Then
                    Dim Flight As DorveTo.Unit = CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit)
                    ' The axes swap here: grid Y becomes north feet (index 0) and grid X becomes
                    ' east feet (index 1). For example, GridY 10 gives 10.5 times C.KM_TO_FT.
                    decOrig_IP(0) = CSng(Flight.waypoints(ipnr).GridY + 0.5) * C.KM_TO_FT
                    decOrig_IP(1) = CSng(Flight.waypoints(ipnr).GridX + 0.5) * C.KM_TO_FT
                    ' Worked example: GridZ 150 gives an elevation of 1500.
                    decOrig_IP(2) = Flight.waypoints(ipnr).GridZ * 10
                    decOrig_TGT(0) = CSng(Flight.waypoints(tgtnr).GridY + 0.5) * C.KM_TO_FT
                    decOrig_TGT(1) = CSng(Flight.waypoints(tgtnr).GridX + 0.5) * C.KM_TO_FT
                    decOrig_TGT(2) = Flight.waypoints(tgtnr).GridZ * 10
                End If
            Catch ex As Exception
            End Try
        End If

        ' Each of the three branches sets blnDoVIP before calling Ref. Ref reads blnDoVIP to force
        ' VRP reference and show the blocking panels, and then runs ProgramFlow.
        If decOrig_TGT(0) = 0 Then 'no target
            lblTGT_N.Visible = False
            lblTGT_E.Visible = False
            lblTGT_elv.Visible = False
            lblIP_N.Visible = False
            lblIP_E.Visible = False
            lblIP_elv.Visible = False
            blnGotTGT = False
            blnDoVIP = False
            decOrig_TGT(0) = 1510000 'fake entry for the label fills
            decOrig_TGT(1) = 1510000
            ' Here Ref recalculates and draws around the placeholder centre. The Exit then skips
            ' the label fill, the flag resets and the final ProgramFlow, so the label texts keep
            ' their previous values.
            Ref()
            Exit Sub
        ElseIf decOrig_IP(0) = 0 Then 'target without IP: no VIP
            lblTGT_N.Visible = True
            lblTGT_E.Visible = True
            lblTGT_elv.Visible = True
            lblIP_N.Visible = False
            lblIP_E.Visible = False
            lblIP_elv.Visible = False
            blnGotTGT = True
            blnDoVIP = False
            Ref()
        Else 'target and IP
            lblTGT_N.Visible = True
            lblTGT_E.Visible = True
            lblTGT_elv.Visible = True
            lblIP_N.Visible = True
            lblIP_E.Visible = True
            lblIP_elv.Visible = True
            blnGotTGT = True
            blnDoVIP = True
            Ref()
        End If

        ' This flag is held True only while the label strings are built, and is cleared before
        ' ProgramFlow runs.
        blnGettingCoords = True

        ' FeetToCoords takes north feet first and east feet second. The returned string is then
        ' split into its north and east parts.
        strTGTCoords = MyCoordinates.FeetToCoords(decOrig_TGT(0), decOrig_TGT(1))
        strTGT_NE(0) = MyCoordinates.GetNorthDeg(strTGTCoords)
        strTGT_NE(1) = MyCoordinates.GetEastDeg(strTGTCoords)
        ' The elevation is rounded to whole feet and made non-negative. For example, -1234.6
        ' becomes "1235".
        strTGT_NE(2) = CStr(Math.Abs(Math.Round(CDbl(decOrig_TGT(2)), 0)))

        strIPCoords = MyCoordinates.FeetToCoords(decOrig_IP(0), decOrig_IP(1))
        strIP_NE(0) = MyCoordinates.GetNorthDeg(strIPCoords)
        strIP_NE(1) = MyCoordinates.GetEastDeg(strIPCoords)
        strIP_NE(2) = CStr(Math.Abs(Math.Round(CDbl(decOrig_IP(2)), 0)))

        lblTGT_N.Text = strTGT_NE(0)
        lblTGT_E.Text = strTGT_NE(1)
        lblTGT_elv.Text = strTGT_NE(2)
        lblIP_N.Text = strIP_NE(0)
        lblIP_E.Text = strIP_NE(1)
        lblIP_elv.Text = strIP_NE(2)

        ' The coordinate labels are hidden only when both north and east read as all zeros.
        If lblTGT_N.Text = "00,00.000" Then
            ' If north is all zeros but east is not, both labels are made visible again. This
            ' overrides the visibility set by the branches above.
            If lblTGT_E.Text = "000,00.000" Then
                lblTGT_N.Visible = False
                lblTGT_E.Visible = False
            Else
                lblTGT_N.Visible = True
                lblTGT_E.Visible = True
            End If
        End If

        If lblIP_N.Text = "00,00.000" Then
            If lblIP_E.Text = "000,00.000" Then
                lblIP_N.Visible = False
                lblIP_E.Visible = False
            Else
                lblIP_N.Visible = True
                lblIP_E.Visible = True
            End If
        End If

        ' Both flags are cleared after every successful coordinate load.
        blnIP = False
        blnTGT = False
        blnGettingCoords = False
        ' ProgramFlow returns at once while the control is hidden. In that case the new positions
        ' are used on the next VisibleChanged.
        ProgramFlow(False)
    End Sub

    ''' <summary>
    ''' Greens and disables the button of the active cartridge mode, then reloads the coordinates.
    ''' </summary>
    Public Sub CampTE()
        ' blnCampTE must already hold the wanted source when this is called, because the "Both"
        ' case and Get_Coords both read it.
        Select Case strDTC
            Case "Camp"
                btnCamp.Enabled = False
                btnCamp.BackColor = Color.Green
                btnTE.Enabled = True
                btnTE.BackColor = fclsMain.BackColor
            Case "TE"
                btnCamp.Enabled = True
                btnCamp.BackColor = fclsMain.BackColor
                btnTE.Enabled = False
                btnTE.BackColor = Color.Green
            Case "Both"
                If blnCampTE = True Then
                    btnCamp.Enabled = False
                    btnCamp.BackColor = Color.Green
                    btnTE.Enabled = True
                    btnTE.BackColor = fclsMain.BackColor
                Else
                    btnTE.Enabled = False
                    btnTE.BackColor = Color.Green
                    btnCamp.Enabled = True
                    btnCamp.BackColor = fclsMain.BackColor
                End If
            ' With no cartridge, both buttons stay enabled and neither is green. The following
            ' Get_Coords then returns without change.
            Case "None"
                btnCamp.Enabled = True
                btnCamp.BackColor = fclsMain.BackColor
                btnTE.Enabled = True
                btnTE.BackColor = fclsMain.BackColor
        End Select

        Get_Coords()
    End Sub

    ''' <summary>
    ''' Copies the VIP/VRP offsets into fclsMain.TOSSNavOffsets, which cntDTC.Profiles reads for
    ''' the "TOSS" profile, and then rebuilds the cartridge profiles.
    ''' </summary>
    Private Sub SaveNavOffsets()
        ' Called at the end of every ProgramFlow, so the cartridge profiles are rebuilt after each
        ' setting change.
        Dim intModeSel As Int32

        If blnLoadedFlag = False Then
            Exit Sub
        End If

        ' Reference mode 1 is VIP, 2 is VRP.
        If blnRef = True Then
            intModeSel = 1
        Else
            intModeSel = 2
        End If

        ' Each empty offset string is replaced by "0" and keeps that value in its field. As a
        ' result, every Bearing, Range and Elv written below is non-empty.
        If strVIPbrg = "" Then strVIPbrg = "0"
        If strVIPrng = "" Then strVIPrng = "0"
        If strVIPelv = "" Then strVIPelv = "0"
        If strVIP_PUPbrg = "" Then strVIP_PUPbrg = "0"
        If strVIP_PUPrng = "" Then strVIP_PUPrng = "0"
        If strVIP_PUPelv = "" Then strVIP_PUPelv = "0"
        If strVIP_OA1brg = "" Then strVIP_OA1brg = "0"
        If strVIP_OA1rng = "" Then strVIP_OA1rng = "0"
        If strVIP_OA1elv = "" Then strVIP_OA1elv = "0"
        If strVIP_OA2brg = "" Then strVIP_OA2brg = "0"
        If strVIP_OA2rng = "" Then strVIP_OA2rng = "0"
        If strVIP_OA2elv = "" Then strVIP_OA2elv = "0"
        If strVRPbrg = "" Then strVRPbrg = "0"
        If strVRPrng = "" Then strVRPrng = "0"
        If strVRPelv = "" Then strVRPelv = "0"
        If strVRP_PUPbrg = "" Then strVRP_PUPbrg = "0"
        If strVRP_PUPrng = "" Then strVRP_PUPrng = "0"
        If strVRP_PUPelv = "" Then strVRP_PUPelv = "0"
        If strVRP_OA1brg = "" Then strVRP_OA1brg = "0"
        If strVRP_OA1rng = "" Then strVRP_OA1rng = "0"
        If strVRP_OA1elv = "" Then strVRP_OA1elv = "0"
        If strVRP_OA2brg = "" Then strVRP_OA2brg = "0"
        If strVRP_OA2rng = "" Then strVRP_OA2rng = "0"
        If strVRP_OA2elv = "" Then strVRP_OA2elv = "0"

        ' VIP points use the steerpoint before the selected one, and VRP points the selected one.
        fclsMain.TOSSNavOffsets.Modesel = intModeSel
        ' These are steerpoint numbers, not table indexes. With numWaypoint 5, the VIP entries get
        ' 4 and the VRP entries get 5.
        fclsMain.TOSSNavOffsets.VIP.Stpt = numWaypoint.Value - 1
        fclsMain.TOSSNavOffsets.VIP.Bearing = strVIPbrg
        fclsMain.TOSSNavOffsets.VIP.Range = strVIPrng
        fclsMain.TOSSNavOffsets.VIP.Elv = strVIPelv
        fclsMain.TOSSNavOffsets.VIPPUP.Stpt = numWaypoint.Value - 1
        fclsMain.TOSSNavOffsets.VIPPUP.Bearing = strVIP_PUPbrg
        fclsMain.TOSSNavOffsets.VIPPUP.Range = strVIP_PUPrng
        fclsMain.TOSSNavOffsets.VIPPUP.Elv = strVIP_PUPelv

        fclsMain.TOSSNavOffsets.VRP.Stpt = numWaypoint.Value
        fclsMain.TOSSNavOffsets.VRP.Bearing = strVRPbrg
        fclsMain.TOSSNavOffsets.VRP.Range = strVRPrng
        fclsMain.TOSSNavOffsets.VRP.Elv = strVRPelv
        fclsMain.TOSSNavOffsets.VRPPUP.Stpt = numWaypoint.Value
        fclsMain.TOSSNavOffsets.VRPPUP.Bearing = strVRP_PUPbrg
        fclsMain.TOSSNavOffsets.VRPPUP.Range = strVRP_PUPrng
        fclsMain.TOSSNavOffsets.VRPPUP.Elv = strVRP_PUPelv

        ' The OA entries come in pairs. OA1_1 and OA2_1 carry the VIP-side offsets on the IP
        ' steerpoint, while OA1_2 and OA2_2 carry the VRP-side offsets on the target steerpoint.
        fclsMain.TOSSNavOffsets.OA1_1.Stpt = numWaypoint.Value - 1
        fclsMain.TOSSNavOffsets.OA1_1.Bearing = strVIP_OA1brg
        fclsMain.TOSSNavOffsets.OA1_1.Range = strVIP_OA1rng
        fclsMain.TOSSNavOffsets.OA1_1.Elv = strVIP_OA1elv
        fclsMain.TOSSNavOffsets.OA1_2.Stpt = numWaypoint.Value
        fclsMain.TOSSNavOffsets.OA1_2.Bearing = strVRP_OA1brg
        fclsMain.TOSSNavOffsets.OA1_2.Range = strVRP_OA1rng
        fclsMain.TOSSNavOffsets.OA1_2.Elv = strVRP_OA1elv

        fclsMain.TOSSNavOffsets.OA2_1.Stpt = numWaypoint.Value - 1
        fclsMain.TOSSNavOffsets.OA2_1.Bearing = strVIP_OA2brg
        fclsMain.TOSSNavOffsets.OA2_1.Range = strVIP_OA2rng
        fclsMain.TOSSNavOffsets.OA2_1.Elv = strVIP_OA2elv
        fclsMain.TOSSNavOffsets.OA2_2.Stpt = numWaypoint.Value
        fclsMain.TOSSNavOffsets.OA2_2.Bearing = strVRP_OA2brg
        fclsMain.TOSSNavOffsets.OA2_2.Range = strVRP_OA2rng
        fclsMain.TOSSNavOffsets.OA2_2.Elv = strVRP_OA2elv

        ' Rebuilt only after TOSSNavOffsets is fully written, so Profiles reads one consistent
        ' set.
        fclsMain.cntDTC.Profiles()
    End Sub

    Private Sub cntTOSS_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        ' ProgramFlow skips its work while the control is hidden, so the calculation is caught up
        ' here when the control becomes visible.
        If Me.Visible = True Then
            ProgramFlow(False)
        End If
    End Sub

    Private Sub cntTOSS_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Draw replaces picSatView.Image on each call, and returns Nothing without drawing while
        ' the profile panel is hidden.
        Draw(False)
    End Sub

    ''' <summary>
    ''' Converts a north/east position in feet to a pixel offset from the view's top-left corner. Y
    ''' grows as north decreases and X grows as east increases. Worked example: corner N 100000, E
    ''' 50000, point N 90000, E 60000 and scale 0.01 give X 100, Y 100.
    ''' </summary>
    Private Function ScalePointToMap(ByVal dblUpperL_N As Double, ByVal dblUpperL_E As Double, ByVal North As Double, ByVal East As Double, ByVal dblscalefactor As Double) As Point
        Dim response As New Point
        ' A zero north or east is treated as a missing point and mapped to the origin (0, 0).
        If North = 0 Or East = 0 Then
            response.X = 0
            response.Y = 0
            Return response
        End If
        response.Y = CInt((dblUpperL_N - North) * dblscalefactor)
        response.X = CInt((East - dblUpperL_E) * dblscalefactor)
        Return response
    End Function

    ''' <summary>
    ''' Draws the map cut around the target with the route, the PPTs and the TOSS points. Returns
    ''' Nothing when the main form is not loaded, or when the panel is hidden and Force is False.
    ''' </summary>
    Public Function Draw(ByRef Force As Boolean) As Bitmap

        ' Force is passed ByRef, but it is only read here.
        If fclsMain.blnLoaded = False Then Return Nothing
        If pnlProfile.Visible = False And Force = False Then Return Nothing

        ' The wait cursor is set back to the arrow only at the end of a full draw.
        Cursor = Cursors.WaitCursor

        ' The target marker and the last route segment are drawn at (intHalfW, intHalfW) on both
        ' axes.
        Dim intHalfW As Integer = CInt(Math.Round(picSatView.Width / 2))
        ' The scale is in pixels per foot. Worked example: a 600 px picture with intZoomFactor
        ' 150000 gives 0.004.
        Dim dblScaleFactor As Double = (picSatView.Width / intZoomFactor)

        ' Top-left corner of the view in feet.
        Dim dblOrigX As Double = Convert.ToDouble(decOrig_TGT(0)) + intHalfW / dblScaleFactor
        ' Worked example: with target N 1,000,000 and E 800,000, intHalfW 300 and scale 0.004,
        ' half the view is 75000 ft. The corner is then N 1,075,000 and E 725,000.
        Dim dblOrigY As Double = Convert.ToDouble(decOrig_TGT(1)) - intHalfW / dblScaleFactor

        Dim ScaledIP As Point = ScalePointToMap(dblOrigX, dblOrigY, decOrig_IP(0), decOrig_IP(1), dblScaleFactor)
        Dim ScaledVRP As Point = ScalePointToMap(dblOrigX, dblOrigY, dblVRP(0), dblVRP(1), dblScaleFactor)
        Dim ScaledPUP As Point = ScalePointToMap(dblOrigX, dblOrigY, dblPUP(0), dblPUP(1), dblScaleFactor)
        Dim ScaledOA1 As Point = ScalePointToMap(dblOrigX, dblOrigY, dblOA1(0), dblOA1(1), dblScaleFactor)
        Dim ScaledOA2 As Point = ScalePointToMap(dblOrigX, dblOrigY, dblOA2(0), dblOA2(1), dblScaleFactor)

        ' Map crop: feet Y gives the left column and CampH minus feet X the top row.
        Dim tmpOriginN As Integer = CInt(Math.Round(dblOrigY / fclsMain.FeetPerPixel))
        ' tmpOriginN is therefore the pixel column and tmpOriginE the pixel row of the crop in
        ' bitThrMap.
        Dim tmpOriginE As Integer = CInt(Math.Round((fclsMain.CampH - dblOrigX) / fclsMain.FeetPerPixel))
        ' Negative origins are clamped to the map edge so the crop starts inside the bitmap.
        If tmpOriginN <= 0 Then tmpOriginN = 0
        If tmpOriginE <= 0 Then tmpOriginE = 0

        ' The crop size in map pixels is the view size in feet divided by FeetPerPixel. The size
        ' and then the origin are pulled back so the rectangle lies inside bitThrMap, because
        ' Bitmap.Clone rejects an area outside the image.
        Dim tmpMMDW As Integer = CInt(Math.Round(picSatView.Width / dblScaleFactor / fclsMain.FeetPerPixel))
        Dim tmpMMDH As Integer = CInt(Math.Round(picSatView.Height / dblScaleFactor / fclsMain.FeetPerPixel))
        If tmpMMDW >= fclsMain.bitThrMap.Width Then tmpMMDW = fclsMain.bitThrMap.Width
        If tmpMMDH >= fclsMain.bitThrMap.Height Then tmpMMDH = fclsMain.bitThrMap.Height
        If tmpOriginN + tmpMMDW >= fclsMain.bitThrMap.Width Then
            tmpOriginN = fclsMain.bitThrMap.Width - tmpMMDW
        End If
        If tmpOriginE + tmpMMDH >= fclsMain.bitThrMap.Height Then
            tmpOriginE = fclsMain.bitThrMap.Height - tmpMMDH
        End If

        Dim drwRect As New Rectangle(tmpOriginN, tmpOriginE, tmpMMDW, tmpMMDH)
        Dim bitTmp As Bitmap = fclsMain.bitThrMap.Clone(drwRect, fclsMain.bitThrMap.PixelFormat)
        ' Scales the crop up or down to the picture box size. The crop is disposed at once because
        ' only the scaled copy is kept.
        Dim bitDraw As New Bitmap(bitTmp, picSatView.Width, picSatView.Height)
        bitTmp.Dispose()
        Dim g As Graphics = Graphics.FromImage(bitDraw)

        Dim WPCol As Color
        ' The route colour contrasts with the map: black on the white map, white otherwise.
        If fclsMain.chbWhiteMap.CheckState = CheckState.Checked Then
            WPCol = Color.Black
        Else
            WPCol = Color.White
        End If
        Dim myPen As New Pen(WPCol, 1.0F)
        Dim lblBrush As Brush = New SolidBrush(WPCol)

        'stpts: stops at the first 0,0 steerpoint
        Dim intT As Integer = 1
        ' Only the first steerpoint that meets the action test below is drawn as a square. Later
        ' matches are drawn as circles.
        Dim blnLROFound As Boolean = False
        Dim PrevPoint, NextPoint As Point
        Dim FalconAction As Integer, intPrevAction As Integer
        ' Walks table indexes 1 to 23 and labels each point with index plus one. Index 0 is never
        ' drawn, and index 24 is read only as the next action.
        While Not intT = 24
            ' On the first pass, PrevPoint is still (0, 0), so no line leads into the first
            ' steerpoint.
            PrevPoint = NextPoint
            intPrevAction = FalconAction

            Dim STPTX, STPTY As Integer
            Dim NextFalconAction As Integer
            If blnCampTE = True Then
                STPTX = CInt(fclsMain.tblCampSTPT(intT).FalconX)
                STPTY = CInt(fclsMain.tblCampSTPT(intT).FalconY)
                FalconAction = fclsMain.tblCampSTPT(intT).Action
                NextFalconAction = fclsMain.tblCampSTPT(intT + 1).Action
            Else
                STPTX = CInt(fclsMain.tblMissionSTPT(intT).FalconX)
                STPTY = CInt(fclsMain.tblMissionSTPT(intT).FalconY)
                FalconAction = fclsMain.tblMissionSTPT(intT).Action
                NextFalconAction = fclsMain.tblMissionSTPT(intT + 1).Action
            End If
            If STPTX = 0 And STPTY = 0 Then Exit While

            NextPoint = ScalePointToMap(dblOrigX, dblOrigY, STPTX, STPTY, dblScaleFactor)

            If intT = 1 Then 'IP/STPT1
                g.DrawRectangle(myPen, NextPoint.X - 8, NextPoint.Y - 8, 16, 16)
                g.DrawRectangle(Pens.Blue, NextPoint.X - 10, NextPoint.Y - 10, 20, 20)
            ElseIf Not blnLROFound And (NextFalconAction = 14 Or NextFalconAction = 15 Or NextFalconAction = 17 Or NextFalconAction = 18) Then
                g.DrawRectangle(myPen, NextPoint.X - 8, NextPoint.Y - 8, 16, 16)
                blnLROFound = True
            Else
                g.DrawEllipse(myPen, NextPoint.X - 8, NextPoint.Y - 8, 16, 16)
            End If

            Dim lblFontSTPT As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Regular)
            ' Steerpoints with action 7 have their number placed below-left instead of
            ' below-right.
            If FalconAction = 7 Then
                g.DrawString(CStr(intT + 1), lblFontSTPT, lblBrush, NextPoint.X - 10, NextPoint.Y + 8)
            Else
                g.DrawString(CStr(intT + 1), lblFontSTPT, lblBrush, NextPoint.X + 5, NextPoint.Y + 5)
            End If
            lblFontSTPT.Dispose()

            ' Two consecutive steerpoints with action 7 are not joined.
            If Not PrevPoint.X = 0 And Not PrevPoint.Y = 0 Then
                If Not (FalconAction = 7 And intPrevAction = 7) Then
                    g.DrawLine(myPen, PrevPoint.X, PrevPoint.Y, NextPoint.X, NextPoint.Y)
                End If
            End If
            intT += 1
        End While

        'PPTs: empty slots are skipped
        For intT = 0 To 14
            Dim PPTX, PPTY As Integer
            Dim decPPTRng As Double
            Dim strPPT As String
            If blnCampTE = True Then
                PPTX = CInt(fclsMain.tblCampPPT(intT).FalconX)
                PPTY = CInt(fclsMain.tblCampPPT(intT).FalconY)
                decPPTRng = fclsMain.tblCampPPT(intT).FalconRNG
                strPPT = fclsMain.tblCampPPT(intT).Code
            Else
                PPTX = CInt(fclsMain.tblMissionPPT(intT).FalconX)
                PPTY = CInt(fclsMain.tblMissionPPT(intT).FalconY)
                decPPTRng = fclsMain.tblMissionPPT(intT).FalconRNG
                strPPT = fclsMain.tblMissionPPT(intT).Code
            End If
            If PPTX = 0 And PPTY = 0 Then Continue For

            Dim PPTPoint As Point = ScalePointToMap(dblOrigX, dblOrigY, PPTX, PPTY, dblScaleFactor)
            ' The range circle radius is the PPT range in feet times pixels per foot. For example,
            ' 20000 ft at 0.004 gives 80 px.
            Dim intRadius As Integer = CInt(decPPTRng * dblScaleFactor)
            g.DrawRectangle(Pens.Red, PPTPoint.X, PPTPoint.Y, 1, 1)
            g.DrawRectangle(Pens.Black, PPTPoint.X - 1, PPTPoint.Y - 1, 2, 2)
            g.DrawEllipse(Pens.Red, PPTPoint.X - intRadius, PPTPoint.Y - intRadius, intRadius * 2, intRadius * 2)

            Dim intLblSize As Integer = 10
            Dim intSTR As Integer
            If blnShowPPTnr Then
                ' The number shown is the table index plus 56.
                strPPT = strPPT & " / " & CStr(intT + 56)
                ' Half the label width is estimated at 10 px per character to centre the text
                ' under the point. A 4-character code with " / 56" appended has 9 characters and
                ' gives 37; the code alone gives 20.
                intSTR = CInt(Math.Round(strPPT.Length / 2 * intLblSize - 8, 0))
            Else
                intSTR = CInt(Math.Round(strPPT.Length / 2 * intLblSize, 0))
            End If
            Dim fntPPTLbl As New Font("Arial", intLblSize, FontStyle.Regular)
            g.DrawString(strPPT, fntPPTLbl, Brushes.Red, PPTPoint.X - intSTR, PPTPoint.Y + 5)
            fntPPTLbl.Dispose()
        Next

        'TOSS: VRP (or IP) - OA2 - PUP/OA1 - TGT
        If blnRef = True And blnDoVIP = True Then
            ' The drawn path starts at the IP only when VIP reference is chosen and an IP exists.
            ' Otherwise it starts at the VRP. OA1 gets a marker but is not on the path.
            g.DrawLine(myPen, ScaledIP.X, ScaledIP.Y, ScaledOA2.X, ScaledOA2.Y)
            g.DrawRectangle(Pens.LightBlue, ScaledIP.X - 7, ScaledIP.Y - 7, 14, 14)
        Else
            g.DrawLine(myPen, ScaledVRP.X, ScaledVRP.Y, ScaledOA2.X, ScaledOA2.Y)
            g.DrawEllipse(Pens.DodgerBlue, ScaledVRP.X - 10, ScaledVRP.Y - 10, 20, 20)
        End If
        g.DrawLine(myPen, ScaledOA2.X, ScaledOA2.Y, ScaledPUP.X, ScaledPUP.Y)
        ' The path ends at the view centre, where the target lies by construction of the corner.
        g.DrawLine(myPen, ScaledPUP.X, ScaledPUP.Y, intHalfW, intHalfW)

        'tgt outline
        g.DrawRectangle(Pens.LightBlue, intHalfW - 7, intHalfW - 7, 14, 14)
        ' The target box is drawn after the route and PPTs so it stays on top.
        g.DrawRectangle(Pens.Red, intHalfW - 9, intHalfW - 9, 18, 18)
        'pull-up point
        g.DrawEllipse(Pens.Magenta, ScaledPUP.X - 10, ScaledPUP.Y - 10, 20, 20)
        'offset aim points
        g.DrawPie(Pens.Lime, ScaledOA1.X - 22, ScaledOA1.Y - 38, 45, 45, 67, 45)
        ' GDI+ angles run clockwise from the x-axis, so 67° to 112° is a narrow downward wedge.
        ' Its apex is about 15 px above the aim point and its arc lies around and just below it.
        g.DrawPie(Pens.Lime, ScaledOA2.X - 22, ScaledOA2.Y - 38, 45, 45, 67, 45)

        ' The same bitmap is shown and returned.
        Dim oldImage As Image = picSatView.Image
        ' The old picture is disposed only after the new one is shown, and never when it is the
        ' same object.
        picSatView.Image = bitDraw
        If oldImage IsNot Nothing AndAlso oldImage IsNot bitDraw Then oldImage.Dispose()
        g.Dispose()
        myPen.Dispose()
        Cursor = Cursors.Arrow

        ' The returned bitmap is also the one picSatView displays, so a caller must not dispose
        ' it.
        Return bitDraw
    End Function

    Private Sub trbZoom_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trbZoom.Scroll
        ' Scroll is raised only by user input. Code that sets trbZoom.Value calls ZoomLevel
        ' itself.
        ZoomLevel()
    End Sub

    ''' <summary>
    ''' The slider value is divided by 10 and floored at 1, then multiplied by 50000 ft to give
    ''' the view width.
    ''' </summary>
    Public Sub ZoomLevel()
        ' Worked example: slider 30 gives 3.0 and a 150000 ft view width, and the label reads
        ' "70%". Any slider value below 10 gives the 50000 ft minimum.
        Dim dblZF As Double
        dblZF = trbZoom.Value / 10
        If dblZF < 1.0 Then
            dblZF = 1.0
        End If

        Dim intI As Integer
        intI = 100 - trbZoom.Value
        ' Leading spaces pad the text to a fixed width: none for 100, one for 10 to 99, two below
        ' 10.
        If intI = 100 Then
            lblZoom.Text = intI & "%"
        ElseIf intI < 100 And intI > 9 Then
            lblZoom.Text = " " & intI & "%"
        Else
            lblZoom.Text = "  " & intI & "%"
        End If

        intZoomFactor = CInt(50000 * dblZF)

        Draw(False)

        ' Each redraw allocates a full-size bitmap and GDI objects, and the collection here
        ' reclaims the ones just released.
        GC.Collect()
    End Sub

End Class
