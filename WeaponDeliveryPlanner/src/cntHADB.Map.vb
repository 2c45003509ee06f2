Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class cntHADB
    Inherits System.Windows.Forms.UserControl

    Public Sub Get_Coords()
        If Not blnLoadedFlag Then Exit Sub
        ' Without blnVersion only campaign data exists, so any other strDTC is overridden.
        If Not blnVersion Then  ' only in AF just have 1 camp
            strDTC = "Camp"
        End If
        Dim decOrig_IP_alt As Single
        Dim decOrig_TGT_alt As Single
        Dim tgthelper As Integer
        Dim IPhelper As Integer
        For tgthelper = 0 To 23 Step 1
        Next
        ' Tables are zero-based, so waypoint N reads index N-1 as the target and N-2 as the IP.
        ' This means tgthelper indexes the IP and IPhelper the target. Waypoint 5 reads target
        ' index 4 and IP index 3, while waypoint 1 gives an IP index of -1.
        IPhelper = CInt(numWaypoint.Value - 1)
        tgthelper = IPhelper - 1
        Dim oCoordinates As New clsCoordinates
        Dim strIPCoords As String
        Dim strTgtCoords As String
        Dim dblNorthV As Single
        Dim dblEastV As Single
        Dim dblNorthTGT As Single
        Dim dblEastTGT As Single
        ' "Camp" and "TE" also fix blnCampTE, which "Both" and Draw then use to choose between the
        ' two tables. "None" and unknown values leave the labels as they were.
        Select Case strDTC
            Case "Camp"
                blnCampTE = True
                decOrig_IP.X = fclsMain.tblCampSTPT(tgthelper).FalconX
                decOrig_IP.Y = fclsMain.tblCampSTPT(tgthelper).FalconY
                decOrig_IP.Z = fclsMain.tblCampSTPT(tgthelper).FalconZ
                decOrig_TGT.X = fclsMain.tblCampSTPT(IPhelper).FalconX
                decOrig_TGT.Y = fclsMain.tblCampSTPT(IPhelper).FalconY
                decOrig_TGT.Z = fclsMain.tblCampSTPT(IPhelper).FalconZ
            Case "TE"
                blnCampTE = False
                decOrig_IP.X = fclsMain.tblMissionSTPT(tgthelper).FalconX
                decOrig_IP.Y = fclsMain.tblMissionSTPT(tgthelper).FalconY
                decOrig_IP.Z = fclsMain.tblMissionSTPT(tgthelper).FalconZ
                decOrig_TGT.X = fclsMain.tblMissionSTPT(IPhelper).FalconX
                decOrig_TGT.Y = fclsMain.tblMissionSTPT(IPhelper).FalconY
                decOrig_TGT.Z = fclsMain.tblMissionSTPT(IPhelper).FalconZ
            Case "None"
                Exit Sub
            Case "Both"
                If blnCampTE Then
                    decOrig_IP.X = fclsMain.tblCampSTPT(tgthelper).FalconX
                    decOrig_IP.Y = fclsMain.tblCampSTPT(tgthelper).FalconY
                    decOrig_IP.Z = fclsMain.tblCampSTPT(tgthelper).FalconZ
                    decOrig_TGT.X = fclsMain.tblCampSTPT(IPhelper).FalconX
                    decOrig_TGT.Y = fclsMain.tblCampSTPT(IPhelper).FalconY
                    decOrig_TGT.Z = fclsMain.tblCampSTPT(IPhelper).FalconZ
                Else
                    If Not blnCampTE Then
                        decOrig_IP.X = fclsMain.tblMissionSTPT(tgthelper).FalconX
                        decOrig_IP.Y = fclsMain.tblMissionSTPT(tgthelper).FalconY
                        decOrig_IP.Z = fclsMain.tblMissionSTPT(tgthelper).FalconZ
                        decOrig_TGT.X = fclsMain.tblMissionSTPT(IPhelper).FalconX
                        decOrig_TGT.Y = fclsMain.tblMissionSTPT(IPhelper).FalconY
                        decOrig_TGT.Z = fclsMain.tblMissionSTPT(IPhelper).FalconZ
                    End If
                End If
            Case Else
                Exit Sub
        End Select
        ' Neither table had a target position, so the selected flight's own waypoints are used
        ' instead. Grid values are taken as kilometres and shifted by half a cell to its centre,
        ' and altitude is scaled by 10. For example, GridY 100 gives X = 100.5 * KM_TO_FT. Any
        ' exception is swallowed and leaves the zero position, which the next check hides.
        If decOrig_TGT.X = 0 And decOrig_TGT.Y = 0 Then
            Try
                If Not fclsMain.FlightNR = 0 Then
                    dblNorthV = CSng(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(tgthelper).GridY + 0.5)
                    dblEastV = CSng(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(tgthelper).GridX + 0.5)
                    decOrig_IP_alt = CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(tgthelper).GridZ
                    dblNorthTGT = CSng(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(IPhelper).GridY + 0.5)
                    dblEastTGT = CSng(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(IPhelper).GridX + 0.5)
                    decOrig_TGT_alt = CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(IPhelper).GridZ
                    decOrig_IP.X = dblNorthV * C.KM_TO_FT
                    decOrig_IP.Y = dblEastV * C.KM_TO_FT
                    decOrig_IP.Z = decOrig_IP_alt * 10
                    decOrig_TGT.X = dblNorthTGT * C.KM_TO_FT
                    decOrig_TGT.Y = dblEastTGT * C.KM_TO_FT
                    decOrig_TGT.Z = decOrig_TGT_alt * 10
                End If
            Catch ex As Exception
            End Try
        End If
        ' Only X is tested here. The fake 1510000 position gives the label fill routines something
        ' to convert, and the exit skips ProgramFlow.
        If decOrig_TGT.X = 0 Then
            lblTGT_N.Visible = False
            lblTGT_E.Visible = False
            lblTGT_elv.Visible = False
            lblIP_N.Visible = False
            lblIP_E.Visible = False
            lblIP_elv.Visible = False
            blnGotTGT = False
            blnDoVIP = False
            decOrig_TGT.X = 1510000 'fake entry for the label fills
            decOrig_TGT.Y = 1510000
            If blnVersion Then
                FillLabelsBMS()
                Exit Sub
            Else
                FillLabelsAF()
                Exit Sub
            End If
        End If
        ' Target without IP: blnDoVIP stays False, so no IP-to-target work is done.
        If decOrig_IP.X = 0 Then
            lblTGT_N.Visible = True
            lblTGT_E.Visible = True
            lblTGT_elv.Visible = True
            lblIP_N.Visible = False
            lblIP_E.Visible = False
            lblIP_elv.Visible = False
            blnGotTGT = True ' break off IP  distance determination
            blnDoVIP = False
        Else
            lblTGT_N.Visible = True
            lblTGT_E.Visible = True
            lblTGT_elv.Visible = True
            lblIP_N.Visible = True
            lblIP_E.Visible = True
            lblIP_elv.Visible = True
            blnGotTGT = True
            blnDoVIP = True
        End If
        blnGettingCoords = True
        Dim dblElevation As Double
        strTgtCoords = oCoordinates.FeetToCoords(CStr(decOrig_TGT.X), CStr(decOrig_TGT.Y))
        TgtPoint.North = oCoordinates.GetNorthDeg(strTgtCoords)
        TgtPoint.East = oCoordinates.GetEastDeg(strTgtCoords)
        If IsNumeric(decOrig_TGT.Z) Then
            dblElevation = decOrig_TGT.Z
        Else
            dblElevation = 0
        End If
        ' The sign is dropped and the value rounded, so -1234.6 shows as 1235.
        TgtPoint.Elv = CStr(Math.Abs(Math.Round(dblElevation, 0)))
        strIPCoords = oCoordinates.FeetToCoords(CStr(decOrig_IP.X), CStr(decOrig_IP.Y))
        IpPoint.North = oCoordinates.GetNorthDeg(strIPCoords)
        IpPoint.East = oCoordinates.GetEastDeg(strIPCoords)
        If IsNumeric(decOrig_IP.Z) Then
            dblElevation = decOrig_IP.Z
        Else
            dblElevation = 0
        End If
        IpPoint.Elv = CStr(Math.Abs(Math.Round(dblElevation, 0)))
        lblTGT_N.Text = TgtPoint.North
        lblTGT_E.Text = TgtPoint.East
        lblTGT_elv.Text = TgtPoint.Elv
        lblIP_N.Text = IpPoint.North
        lblIP_E.Text = IpPoint.East
        lblIP_elv.Text = IpPoint.Elv


        ' one or more coordinates missing --> remove the label row from the panel
        'hide labels Going from BMS to Falcon with null/partial coordinates

        If lblTGT_N.Text = "00,00.000" Then
            ' Both parts must read as zero to hide the row; a zero north with a real east keeps it
            ' shown.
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

        ' Draw sets blnIP once it has boxed the first delivery point and clears it before each route pass.
        ' Resetting it here lets the next draw box that point again.
        blnIP = False
        blnTGT = False
        blnGettingCoords = False
        ProgramFlow(False)
    End Sub

    ''' <summary>
    ''' The active source button is disabled and green, and the other is enabled and silver. An
    ''' unlisted strDTC leaves the buttons alone, but coordinates are always reloaded.
    ''' </summary>
    Public Sub CampTE()
        Select Case strDTC
            Case "Camp"
                btnCamp.Enabled = False
                btnCamp.BackColor = Color.Green
                btnTE.Enabled = True
                btnTE.BackColor = Color.Silver
            Case "TE"
                btnCamp.Enabled = True
                btnCamp.BackColor = Color.Silver
                btnTE.Enabled = False
                btnTE.BackColor = Color.Green
            Case "Both"
                If blnCampTE Then
                    btnCamp.Enabled = False
                    btnCamp.BackColor = Color.Green
                    btnTE.Enabled = True
                    btnTE.BackColor = Color.Silver
                Else
                    If Not blnCampTE Then
                        btnTE.Enabled = False
                        btnTE.BackColor = Color.Green
                        btnCamp.Enabled = True
                        btnCamp.BackColor = Color.Silver
                    End If
                End If
            Case "None"
                btnCamp.Enabled = True
                btnCamp.BackColor = Color.Silver
                btnTE.Enabled = True
                btnTE.BackColor = Color.Silver
        End Select
        Get_Coords()
    End Sub

#Region "Mathematical Functions for Bearing Direction and Distance between 2 Co-ordinates"

    ''' <summary>
    ''' Returns radians measured clockwise from north. Each quadrant adds its base of 90, 180 or 270
    ''' degrees to an arctangent of absolute values. With helpN = -3 and helpE = 4, atan(3/4) =
    ''' 36.87, giving 126.87 degrees. Due north (helpE = 0) gives 270 plus atan of infinity, which
    ''' is 2π rather than 0. Identical points give 0/0, so the result is NaN.
    ''' </summary>
    Public Function Bearing(ByVal BeginN As String, ByVal BeginE As String, ByVal EndN As String, ByVal EndE As String) As Double
        'COORDINATED ORIGIN TRANSLATION BEARING ROUTINE
        Dim orig_eN As Boolean
        Dim orig_eE As Boolean
        Dim arctanD As Double
        Dim arctanR As Double
        ' Only this exact text counts as missing; "0" or "0.0" is still parsed and used.
        If BeginN = "0.000000" Then Return (0)
        If BeginE = "0.000000" Then Return (0)
        If EndN = "0.000000" Then Return (0)
        If EndE = "0.000000" Then Return (0)
        Dim helpN As Double
        Dim helpE As Double
        helpN = CDbl(EndN) - CDbl(BeginN)
        helpE = CDbl(EndE) - CDbl(BeginE)


        If helpN > 0 Then
            orig_eN = False
        Else
            orig_eN = True
        End If

        If helpE > 0 Then
            orig_eE = False
        Else
            orig_eE = True
        End If

        'tan(Bearing) = Target-I opposite line / Target-I adjacent line  * RTD (calculate in deg)

        If orig_eN Then
            If orig_eE Then
                ' Quadrant 3
                arctanR = Math.Atan((Math.Abs(helpE)) / (Math.Abs(helpN)))
                arctanD = arctanR * C.RTD
                arctanD = 180 + arctanD
                arctanR = arctanD * C.DTR
            ElseIf Not orig_eE Then
                ' Quadrant 4
                arctanR = Math.Atan(Math.Abs(helpN / helpE))  ' is in radians
                arctanD = arctanR * C.RTD ' convert to deg
                arctanD = 90 + arctanD
                arctanR = arctanD * C.DTR
            End If
        ElseIf Not orig_eN Then
            If orig_eE Then
                ' Quadrant 2
                arctanR = Math.Atan(Math.Abs(helpN / helpE)) ' is in radians
                arctanD = arctanR * C.RTD ' convert to deg
                arctanD = 270 + arctanD
                arctanR = arctanD * C.DTR
            ElseIf Not orig_eE Then
                ' Quadrant 1
                arctanR = Math.Atan(Math.Abs(helpE / helpN))
            End If
        End If

        Return arctanR
    End Function

    Public Function Distance(ByVal BeginN As String, ByVal BeginE As String, ByVal EndN As String, ByVal EndE As String) As Integer
        ' BeginN = Northing of Starting Cooördinate in Mil
        ' BeginE = Easting of Starting Coordinate in Mil
        ' EndN = Northing Of Final Coordinate in Mil
        ' EndE = Easting of Final Coordinate in Mil
        ' Dist = the distance in nautical miles between 2 Coordinates.

        Dim helpValN As Double = Math.Abs(CDbl(EndN) - CDbl(BeginN))
        Dim helpValE As Double = Math.Abs(CDbl(EndE) - CDbl(BeginE))
        ' The result is in the same unit as the inputs, not nautical miles. Differences of 3,000
        ' and 4,000 feet return 5,000. CInt already rounds to a whole number, so the Round below
        ' changes nothing.
        Dim intDist As Integer = CInt(Math.Sqrt(Math.Pow(helpValN, 2) + Math.Pow(helpValE, 2)))
        intDist = Convert.ToInt32(Math.Round(intDist, 1))
        Return intDist
    End Function

    Public Function NewPos_N(ByVal BeginN As Double, ByVal BeginE As Double, ByVal Brg As Double, ByVal Dist As Integer) As Double
        ' Brg = Bearing Angle in Radians from T-I to T-II
        ' BeginN = Northing of Target-I
        ' BeginE = Easting of Target-I
        ' Dist = Distance between both Targets
        If BeginN = 0 Then Return (CDbl("0.000000"))
        ' A zero start coordinate is the "no point" marker and yields 0 rather than a shifted
        ' position.
        If BeginE = 0 Then Return (CDbl("0.000000"))
        If Dist = 0 Then Return (BeginN)
        ' Bearing measures clockwise from north, so cosine gives the north component and sine the
        ' east one. With Brg = π/2 and Dist = 10, north stays put and east grows by 10.
        Dim helpDist As Double = Math.Cos(Brg) * Dist
        Return BeginN + helpDist
    End Function

    Public Function NewPos_E(ByVal BeginN As Double, ByVal BeginE As Double, ByVal Brg As Double, ByVal Dist As Integer) As Double
        ' Brg = Bearing Angle in Radians from T-I to T-II
        ' BeginN = Northing of Target-I
        ' BeginE = Easting of Target-I
        ' Dist = Distance between both Targets
        If BeginN = 0 Then Return (CDbl("0.000000"))
        If BeginE = 0 Then Return (CDbl("0.000000"))
        If Dist = 0 Then Return (BeginE)
        Dim helpDist As Double = Math.Sin(Brg) * Dist
        Return BeginE + helpDist
    End Function

#End Region

#Region "Picture and Map Drawing routines"

    Private Sub cntHADB_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ProgramFlow(False)
        End If
    End Sub

    Private Sub cntHADB_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Draw(False)
    End Sub

    ''' <summary>
    ''' Returns Nothing when data is not loaded, or when pnlProfile is hidden and Force is False.
    ''' </summary>
    Public Function Draw(ByRef Force As Boolean) As System.Drawing.Bitmap
        ' if no data to show --> just leave (MainForm not visible so Sat View fails)
        If fclsMain.blnLoaded = False Then Return Nothing
        ' If sat view is not visible
        If pnlProfile.Visible = False Then
            ' If force parameter is set --> continue
            If Force = False Then
                Return Nothing
            End If

        End If
        ' The target sits at the centre of the picture. intZoomFactor is the span in feet across
        ' the picture width, so a 400 px picture at 40,000 ft gives 0.01 px per foot and a 200 px
        ' margin covering 20,000 ft.
        Me.Cursor = Cursors.WaitCursor

        ' Steps:
        ' Place center on TGT-Target

        Dim intCircleMargin As Integer = CInt(picSatView.Width / 2)

        ' get ratio between map size and original picture
        Dim dblScaleFactor As Double = picSatView.Width / intZoomFactor

        ' calculate NW coords of zoomed Image => TGT - margins
        Dim dblImageLeft As Double = decOrig_TGT.X + intCircleMargin / dblScaleFactor
        ' Despite the names, dblImageLeft holds the northern edge of the view in feet and
        ' dblImageTop holds the western edge. ScalePointToMap takes them in that order as its
        ' north and east origin.
        Dim dblImageTop As Double = decOrig_TGT.Y - intCircleMargin / dblScaleFactor
        Dim bitCleanMap As Bitmap
        Dim rectCleanMap As Rectangle
        Dim bitFormat As PixelFormat

        ' get the window height for non-scaled map
        Dim iMyMapHeight As Integer

        ' get the window width for non-scaled map
        Dim iMyMapWidth As Integer

        Dim bmpMyMap As Bitmap 'radar image bitmap
        Dim myPoint As System.Drawing.Point
        Dim myDestPoint As System.Drawing.Point
        Dim myOrigPoint As System.Drawing.Point
        Dim myOA1Point As System.Drawing.Point
        Dim myOA2Point As System.Drawing.Point
        Dim graphic As System.Drawing.Graphics
        Dim myLinePen As Pen
        Dim myFarLinePen As Pen
        Dim mySelfLinePen As Pen
        Dim ptDot As Point
        Dim RadiusX1 As Integer
        Dim LineRadius1 As Integer
        Dim LineRadius3 As Integer
        Dim actpoint As Integer
        Dim LastActpoint As Integer
        Dim LastPoint As Point
        Dim oldpoint As Point
        Dim MyPointX As Integer
        Dim ipElev As Integer
        Dim TgtElev As Integer
        Dim textWidth As Integer


        Dim VRPP As New Point
        Dim PUPP As New Point
        Dim OAP1 As New Point
        Dim OAP2 As New Point
        Dim TGTP As New Point
        TGTP.X = CInt(decOrig_TGT.X)
        TGTP.Y = CInt(decOrig_TGT.Y)
        ' Here STPT.Y goes into Point.X, which ScalePointToMap receives as the north value. The
        ' target above goes in without this swap.
        VRPP.X = CInt(dblVRP.Y)
        VRPP.Y = CInt(dblVRP.X)
        PUPP.X = CInt(dblPUP.Y)
        PUPP.Y = CInt(dblPUP.X)
        OAP1.X = CInt(dblOA1.Y)
        OAP1.Y = CInt(dblOA1.X)
        OAP2.X = CInt(dblOA2.Y)
        OAP2.Y = CInt(dblOA2.X)

        ' Get coordinate in Pixel for Target
        If TGTP.X <> 0 Then
            myPoint = ScalePointToMap(dblImageLeft, dblImageTop, TGTP.X, TGTP.Y, dblScaleFactor)
        End If
        ' Get coordinate in Pixel for VRP
        myDestPoint = ScalePointToMap(dblImageLeft, dblImageTop, VRPP.X, VRPP.Y, dblScaleFactor)
        ' Get coordinate in Pixel for PUP
        myOrigPoint = ScalePointToMap(dblImageLeft, dblImageTop, PUPP.X, PUPP.Y, dblScaleFactor)
        'Get coordinates in Pixel for OA1
        myOA1Point = ScalePointToMap(dblImageLeft, dblImageTop, OAP1.X, OAP1.Y, dblScaleFactor)
        ' Get coordinates in Pixel for OA2
        myOA2Point = ScalePointToMap(dblImageLeft, dblImageTop, OAP2.X, OAP2.Y, dblScaleFactor)
        ' Calculating the radius in feet

        RadiusX1 = CInt(10 * C.FT_TO_NM * dblScaleFactor) 'in feet
        LineRadius3 = CInt(5 * C.FT_TO_NM * dblScaleFactor)
        LineRadius1 = CInt(2.5 * C.FT_TO_NM * dblScaleFactor)

        ' Get Upper left screen Coordinate of zoomed in Map
        Dim Origin_N As Integer = CInt(dblImageTop / fclsMain.FeetPerPixel)
        ' The map bitmap's rows run southward from its northern edge, at the bitmap's height times
        ' FeetPerPixel: CampH, or the default height the map's scale takes while no campaign is
        ' read and CampH is 0. With a 3,000 pixel map at 1,000 feet per pixel and a northern edge
        ' of the view at 1,600,000, the crop starts at row 1,400.
        Dim Origin_E As Integer = CInt(fclsMain.bitThrMap.Height - dblImageLeft / fclsMain.FeetPerPixel)
        ' get coordinates for zoomed in Image
        Dim MyScreenPosX As Integer = Origin_N
        Dim MyScreenPosY As Integer = Origin_E

        'Set dimensions area to cut out
        iMyMapWidth = CInt(picSatView.Width / dblScaleFactor / fclsMain.FeetPerPixel)
        ' Crop size in source pixels equals the zoom span divided by FeetPerPixel, for example
        ' 40,000 / 100 = 400. The crop is then stretched to the picture size.
        iMyMapHeight = CInt(picSatView.Height / dblScaleFactor / fclsMain.FeetPerPixel)
        ' Convert Feet to zoomed screen pixel
        rectCleanMap = New Rectangle(MyScreenPosX, MyScreenPosY, iMyMapWidth, iMyMapHeight)
        ' Clone throws OutOfMemoryException (ArgumentException under Mono) if the rectangle reaches
        ' past the map bitmap, when the target is within half the zoom span of the map's edge: no
        ' map is drawn then.
        bitFormat = fclsMain.bitThrMap.PixelFormat

        ' cut out the zoomed in area
        Try
            bitCleanMap = fclsMain.bitThrMap.Clone(rectCleanMap, bitFormat) ' this gets the part of the map that is 'magnified'
        Catch ex As Exception When TypeOf ex Is OutOfMemoryException OrElse TypeOf ex Is ArgumentException
            Me.Cursor = Cursors.Arrow
            Return Nothing
        End Try
        ' now zoom into image
        bmpMyMap = New Bitmap(bitCleanMap, picSatView.Width, picSatView.Height)
        bitCleanMap.Dispose()


        ' set GFX handler
        graphic = Graphics.FromImage(bmpMyMap)

        ' generate pens for line tool
        myLinePen = New Pen(Color.Red)
        myFarLinePen = New Pen(Color.Yellow)
        mySelfLinePen = New Pen(Color.White)
        myLinePen.DashStyle = Drawing2D.DashStyle.DashDot
        myFarLinePen.DashStyle = Drawing2D.DashStyle.DashDot 'dash dot
        mySelfLinePen.DashStyle = Drawing2D.DashStyle.Dot
        ipElev = CInt(Distance(CStr(decOrig_IP.X), CStr(decOrig_IP.Y), CStr(decOrig_TGT.X), CStr(decOrig_TGT.Y)) * C.FT_TO_NM)
        TgtElev = CInt(Distance(CStr(decOrig_TGT.X), CStr(decOrig_TGT.Y), CStr(VRPP.X), CStr(VRPP.Y)) * C.FT_TO_NM)

        ' set default pen for waypoints and paths
        Dim penColor As Color
        Select Case fclsMain.chbWhiteMap.CheckState
            Case CheckState.Checked
                penColor = Color.Black 'black
            Case Else
                penColor = Color.White 'white
        End Select
        Dim defaultPen As Pen = New Pen(penColor, 1)
        blnIP = False
        ' Entry actpoint + 1 is read as well, so the tables need an index 24. Index 0 is never
        ' drawn, and labels show actpoint + 1 so each matches the waypoint number used in
        ' Get_Coords.
        For actpoint = 1 To 23
            LastPoint = oldpoint
            LastActpoint = MyPointX
            Dim strPointX As Integer
            Dim strPointY As Integer
            Dim Waypoint As Integer
            If blnCampTE Then
                strPointX = CInt(fclsMain.tblCampSTPT(actpoint).FalconX)
                strPointY = CInt(fclsMain.tblCampSTPT(actpoint).FalconY)
                MyPointX = fclsMain.tblCampSTPT(actpoint).Action
                ' Next entry
                Waypoint = fclsMain.tblCampSTPT(actpoint + 1).Action
            Else
                strPointX = CInt(fclsMain.tblMissionSTPT(actpoint).FalconX)
                strPointY = CInt(fclsMain.tblMissionSTPT(actpoint).FalconY)
                MyPointX = CInt(fclsMain.tblMissionSTPT(actpoint).Action)
                ' Next entry
                Waypoint = CInt(fclsMain.tblMissionSTPT(actpoint + 1).Action)
            End If

            ' The first entry with both coordinates zero ends the route; later entries are not
            ' drawn.
            If strPointX = 0 And strPointY = 0 Then Exit For
            ' get the coordinate of each point
            oldpoint = ScalePointToMap(dblImageLeft, dblImageTop, strPointX, strPointY, dblScaleFactor)

            If actpoint = 1 Then
                ' first WP but leave initial point white/black
                '############################### black/white box #################################
                graphic.DrawRectangle(defaultPen, oldpoint.X - 8, oldpoint.Y - 8, 16, 16)
                '############################### Blue box #################################
                graphic.DrawRectangle(Pens.Blue, oldpoint.X - 10, oldpoint.Y - 10, 20, 20)
            Else
                ' Waypoint holds the next entry's Action, so the box lands on the point before the
                ' first entry with Action 14, 15, 17 or 18.
                If blnIP = False Then
                    ' box first point if weapon delivery starts
                    If Waypoint = 14 Or Waypoint = 15 Or Waypoint = 17 Or Waypoint = 18 Then
                        '############################### black/white box #################################
                        graphic.DrawRectangle(defaultPen, oldpoint.X - 8, oldpoint.Y - 8, 16, 16)
                        blnIP = True ' disable boxing for further marks
                    Else
                        '############################### black/white circle #################################
                        graphic.DrawEllipse(defaultPen, oldpoint.X - 8, oldpoint.Y - 8, 16, 16)
                    End If
                Else
                    '############################### black/white circle #################################
                    graphic.DrawEllipse(defaultPen, oldpoint.X - 8, oldpoint.Y - 8, 16, 16)
                End If
            End If
            ' draw waypoint
            Dim regularFont As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Regular)
            ' display label for package
            If fclsMain.chbWhiteMap.CheckState = CheckState.Checked Then
                ' black text
                If MyPointX = 7 Then

                    ' allow for double digit
                    graphic.DrawString(CStr(actpoint + 1), regularFont, Brushes.Black, oldpoint.X - 10, oldpoint.Y + 8)
                Else
                    ' allow for double digit
                    graphic.DrawString(CStr(actpoint + 1), regularFont, Brushes.Black, oldpoint.X + 5, oldpoint.Y + 5)
                End If
            Else
                ' white text
                If MyPointX = 7 Then
                    ' allow for double digit
                    graphic.DrawString(CStr(actpoint + 1), regularFont, Brushes.White, oldpoint.X - 10, oldpoint.Y + 8)
                Else
                    ' allow for double digit
                    graphic.DrawString(CStr(actpoint + 1), regularFont, Brushes.White, oldpoint.X + 5, oldpoint.Y + 5)
                End If
            End If
            regularFont.Dispose()
            ' Consecutive Action 7 points get no connecting line.
            If LastPoint.X <> 0 And LastPoint.Y <> 0 Then
                ' if old point already is race track do not draw a new line
                If MyPointX = 7 And LastActpoint = 7 Then
                    Continue For
                Else
                    'Draw path between waypoints
                    graphic.DrawLine(defaultPen, LastPoint.X, LastPoint.Y, oldpoint.X, oldpoint.Y)
                End If
            End If
        Next actpoint
        ' Draw PPT TGTS

        Dim ptCircleCorner As System.Drawing.Point
        For actpoint = 0 To 14
            Dim sngPointX As Integer
            Dim sngPointY As Integer
            Dim PPTRange As Integer
            If blnCampTE Then
                sngPointX = CInt(fclsMain.tblCampPPT(actpoint).FalconX)
                sngPointY = CInt(fclsMain.tblCampPPT(actpoint).FalconY)
            Else
                sngPointX = CInt(fclsMain.tblMissionPPT(actpoint).FalconX)
                sngPointY = CInt(fclsMain.tblMissionPPT(actpoint).FalconY)
            End If

            ' Unlike the route, an empty PPT slot is skipped rather than treated as the end.
            If sngPointX = 0 And sngPointY = 0 Then Continue For
            ptDot = ScalePointToMap(dblImageLeft, dblImageTop, sngPointX, sngPointY, dblScaleFactor)
            Const circleThickness As Integer = 1
            If blnCampTE Then
                ' FalconRNG is in feet. At 0.01 px per foot, a 30,000 ft range gives a 300 px
                ' radius inside a 600 px square starting at ptCircleCorner.
                PPTRange = CInt(fclsMain.tblCampPPT(actpoint).FalconRNG * dblScaleFactor)
            Else
                PPTRange = CInt(fclsMain.tblMissionPPT(actpoint).FalconRNG * dblScaleFactor)
            End If
            ptCircleCorner.X = ptDot.X - PPTRange
            ptCircleCorner.Y = ptDot.Y - PPTRange
            ' draws the PPT
            graphic.DrawRectangle(Pens.Red, ptDot.X, ptDot.Y, circleThickness, circleThickness)
            graphic.DrawRectangle(Pens.Black, ptDot.X - 1, ptDot.Y - 1, 1 + circleThickness, 1 + circleThickness)
            '########################### Red range ring ##########################
            graphic.DrawEllipse(Pens.Red, ptCircleCorner.X, ptCircleCorner.Y, PPTRange * 2, PPTRange * 2)

            Dim pointNamedescFontSize As Integer = 10
            Dim pointNameFont As New Font("Arial", pointNamedescFontSize, FontStyle.Regular)
            Dim strPointName As String
            If blnCampTE Then
                If blnShowPPTnr Then
                    ' PPT slot 0 is labelled 56 and slot 14 is labelled 70.
                    strPointName = fclsMain.tblCampPPT(actpoint).Code + " / " + CStr(actpoint + 56)
                    ' This is roughly half the text width at 10 px per character, so the label
                    ' centres under the dot. An 8-character name gives 8 / 2 * 10 - 8 = 32.
                    textWidth = CInt((strPointName.Length / 2) * (pointNamedescFontSize) - 8)
                Else
                    strPointName = fclsMain.tblCampPPT(actpoint).Code
                    textWidth = CInt((strPointName.Length / 2) * (pointNamedescFontSize))
                End If
            Else
                If blnShowPPTnr Then
                    strPointName = fclsMain.tblMissionPPT(actpoint).Code + " / " + CStr(actpoint + 56)
                    textWidth = CInt((strPointName.Length / 2) * (pointNamedescFontSize) - 8)
                Else
                    strPointName = fclsMain.tblMissionPPT(actpoint).Code
                    textWidth = CInt((strPointName.Length / 2) * (pointNamedescFontSize))
                End If
            End If
            graphic.DrawString(strPointName, pointNameFont, Brushes.Red, ptDot.X - textWidth, ptDot.Y + 5)
            pointNameFont.Dispose()

        Next actpoint
        'VRP - PUP
        graphic.DrawLine(defaultPen, myDestPoint.X, myDestPoint.Y, myOrigPoint.X, myOrigPoint.Y)
        'PUP - OA1
        graphic.DrawLine(defaultPen, myOrigPoint.X, myOrigPoint.Y, myOA1Point.X, myOA1Point.Y)
        'OA1 - TGT
        graphic.DrawLine(defaultPen, myOA1Point.X, myOA1Point.Y, myPoint.X, myPoint.Y)
        'TGT - OA2
        graphic.DrawLine(defaultPen, myPoint.X, myPoint.Y, myOA2Point.X, myOA2Point.Y)
        '################################################ DITCHE BOX ######################
        ' draw ditchbox at camp
        graphic.DrawRectangle(Pens.LightBlue, intCircleMargin - 7, intCircleMargin - 7, 14, 14)
        ' intCircleMargin is used for both axes, so these boxes mark the target only when the
        ' picture is square.
        graphic.DrawRectangle(Pens.Red, intCircleMargin - 9, intCircleMargin - 9, (10 + 8), (10 + 8))
        'draw endpoints
        graphic.DrawEllipse(Pens.DodgerBlue, myDestPoint.X - 10, myDestPoint.Y - 10, 20, 20)
        graphic.DrawEllipse(Pens.Magenta, myOrigPoint.X - 10, myOrigPoint.Y - 10, 20, 20)
        '########################################### Lime pies ################################
        graphic.DrawPie(Pens.Lime, myOA1Point.X - 22, myOA1Point.Y - 38, 45, 45, 67, 45)
        ' GDI+ angles run clockwise from the X axis, so both pies open downward between 67 and 112
        ' degrees. Each bounding box is centred about 15 px above its point, so the wedge covers
        ' the point.
        graphic.DrawPie(Pens.Lime, myOA2Point.X - 22, myOA2Point.Y - 38, 45, 45, 67, 45)
        Dim oldImage As Image = picSatView.Image
        picSatView.Image = bmpMyMap
        If oldImage IsNot Nothing AndAlso oldImage IsNot bmpMyMap Then oldImage.Dispose()
        graphic.Dispose()
        myLinePen.Dispose()
        myFarLinePen.Dispose()
        mySelfLinePen.Dispose()
        defaultPen.Dispose()
        ' show map
        Me.Cursor = Cursors.Arrow
        ' The returned bitmap is the same object now shown in picSatView, so disposing it while
        ' shown breaks the picture.
        Return bmpMyMap
    End Function

    Private Function ScalePointToMap(ByVal dblUpperL_N As Double, ByVal dblUpperL_E As Double, _
                                    ByVal North As Double, ByVal East As Double, _
                                    ByVal dblscalefactor As Double) As System.Drawing.Point
        ' ScalePointToMap = Zeros out LUL Waypoint and returns ending LLR Waypoint
        Dim helpPoint As New System.Drawing.Point
        ' A point with either coordinate zero maps to 0,0, which callers treat as "no point". A
        ' real point lying exactly on either axis is dropped the same way.
        If North = 0 Or East = 0 Then
            helpPoint.X = 0
            helpPoint.Y = 0
            Return helpPoint

        Else
            ' Screen Y grows downward, so the point's north is subtracted from the northern edge.
            ' With the edge at 1,020,000 ft, a point at 1,000,000 ft and a scale of 0.01, the
            ' point lands at Y = 200.
            helpPoint.Y = CInt((dblUpperL_N - North) * dblscalefactor)
            helpPoint.X = CInt((East - dblUpperL_E) * dblscalefactor)
            Return helpPoint
        End If

    End Function

#End Region

#Region "Subs for scale and waypoint management"

    Private Sub trbZoom_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbZoom.Scroll
        ZoomLevel()
    End Sub


#End Region

End Class
