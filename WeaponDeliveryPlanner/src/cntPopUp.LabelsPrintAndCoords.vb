' Converts pop-up attack data held in shared fields into on-screen labels, a printable text grid
' and a text file, and loads the IP and target steerpoint coordinates that feed them. Get_Coords
' picks the IP and target from the campaign, mission or flight waypoint tables and sets the
' visibility and reference flags. It then calls Ref and turns the feet values into north/east
' degree strings. FillLabelsBMS or FillLabelsAF copy the VIP or VRP range, bearing and elevation
' strings into labels. MakePrintDocument later reads those same labels into strPopUpPrint, so the
' labels must be filled before it runs.
Imports System.Convert
Imports WeaponDeliveryPlanner.clsPhyconst
Imports System.IO
Imports System.Math
Imports System.Array
Imports System.Drawing.Drawing2D
Partial Public Class cntPopUp
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Copies the reference-point results into the VIP, PUP, OA1 and OA2 label rows, choosing the
    ''' source by blnRef. When blnRef is True it uses the VIP fields and the IP steerpoint name;
    ''' otherwise it uses the VRP fields and the target waypoint name. Each range string must parse
    ''' as a number, because CDbl throws on empty or non-numeric text. The nm label is range divided
    ''' by NM_TO_FT, formatted to one decimal: for example, a quotient of 3.26 shows as "3.3" and
    ''' 0.04 shows as "0.0".
    ''' </summary>
    Private Sub FillLabelsBMS()
        If blnRef Then
            lblVIPwp.Text = strIPpoint
            lblVIPbrg.Text = strVIPbrg
            lblVIPrng.Text = strVIPrng
            lblVIPelv.Text = strVIPelv
            lblVIPnm.Text = Format(CDbl(strVIPrng) / NM_TO_FT, "#0.0")
            lblPUPwp.Text = strIPpoint
            lblPUPrng.Text = strVIP_PUPrng
            lblPUPbrg.Text = strVIP_PUPbrg
            lblPUPelv.Text = strVIP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVIP_PUPrng) / NM_TO_FT, "#0.0")
            lblOA1wp.Text = strIPpoint
            lblOA1rng.Text = strVIP_OA1rng
            lblOA1brg.Text = strVIP_OA1brg
            lblOA1elv.Text = strVIP_OA1elv
            lblOA1nm.Text = Format(CDbl(strVIP_OA1rng) / NM_TO_FT, "#0.0")
            lblOA2wp.Text = strIPpoint
            lblOA2rng.Text = strVIP_OA2rng
            lblOA2brg.Text = strVIP_OA2brg
            lblOA2elv.Text = strVIP_OA2elv
            lblOA2nm.Text = Format(CDbl(strVIP_OA2rng) / NM_TO_FT, "#0.0")
        Else
            lblVIPwp.Text = strWaypoint
            lblVIPbrg.Text = strVRPbrg
            lblVIPrng.Text = strVRPrng
            lblVIPelv.Text = strVRPelv
            lblVIPnm.Text = Format(CDbl(strVRPrng) / NM_TO_FT, "#0.0")
            lblPUPwp.Text = strWaypoint
            lblPUPbrg.Text = strVRP_PUPbrg
            lblPUPrng.Text = strVRP_PUPrng
            lblPUPelv.Text = strVRP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVRP_PUPrng) / NM_TO_FT, "#0.0")
            lblOA1wp.Text = strWaypoint
            lblOA1rng.Text = strVRP_OA1rng
            lblOA1brg.Text = strVRP_OA1brg
            lblOA1elv.Text = strVRP_OA1elv
            lblOA1nm.Text = Format(CDbl(strVRP_OA1rng) / NM_TO_FT, "#0.0")
            lblOA2wp.Text = strWaypoint
            lblOA2rng.Text = strVRP_OA2rng
            lblOA2brg.Text = strVRP_OA2brg
            lblOA2elv.Text = strVRP_OA2elv
            lblOA2nm.Text = Format(CDbl(strVRP_OA2rng) / NM_TO_FT, "#0.0")
        End If
    End Sub

    ''' <summary>
    ''' Fills the same label rows as FillLabelsBMS and has the same rule on numeric range strings.
    ''' Get_Coords calls this version when blnVersion is False. In the VRP branch, the PUP bearing
    ''' label takes strVRP_PUPhdg rather than strVRP_PUPbrg, so anything that sets one of those
    ''' fields must keep this caller in mind.
    ''' </summary>
    Private Sub FillLabelsAF()
        If blnRef Then
            lblVIPwp.Text = strIPpoint
            lblVIPbrg.Text = strVIPbrg
            lblVIPrng.Text = strVIPrng
            lblVIPelv.Text = strVIPelv
            lblVIPnm.Text = Format(CDbl(strVIPrng) / NM_TO_FT, "#0.0")
            lblPUPwp.Text = strIPpoint
            lblPUPrng.Text = strVIP_PUPrng
            lblPUPbrg.Text = strVIP_PUPbrg
            lblPUPelv.Text = strVIP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVIP_PUPrng) / NM_TO_FT, "#0.0")
            lblOA1wp.Text = strIPpoint
            lblOA1rng.Text = strVIP_OA1rng
            lblOA1brg.Text = strVIP_OA1brg
            lblOA1elv.Text = strVIP_OA1elv
            lblOA1nm.Text = Format(CDbl(strVIP_OA1rng) / NM_TO_FT, "#0.0")
            lblOA2wp.Text = strIPpoint
            lblOA2rng.Text = strVIP_OA2rng
            lblOA2brg.Text = strVIP_OA2brg
            lblOA2elv.Text = strVIP_OA2elv
            lblOA2nm.Text = Format(CDbl(strVIP_OA2rng) / NM_TO_FT, "#0.0")
        Else
            lblVIPwp.Text = strWaypoint
            lblVIPbrg.Text = strVRPbrg
            lblVIPrng.Text = strVRPrng
            lblVIPelv.Text = strVRPelv
            lblVIPnm.Text = Format(CDbl(strVRPrng) / NM_TO_FT, "#0.0")
            lblPUPwp.Text = strWaypoint
            ' In this branch the PUP bearing label is filled from the heading field, which differs
            ' from FillLabelsBMS.
            lblPUPbrg.Text = strVRP_PUPhdg
            lblPUPrng.Text = strVRP_PUPrng
            lblPUPelv.Text = strVRP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVRP_PUPrng) / NM_TO_FT, "#0.0")
            lblOA1wp.Text = strWaypoint
            lblOA1rng.Text = strVRP_OA1rng
            lblOA1brg.Text = strVRP_OA1brg
            lblOA1elv.Text = strVRP_OA1elv
            lblOA1nm.Text = Format(CDbl(strVRP_OA1rng) / NM_TO_FT, "#0.0")
            lblOA2wp.Text = strWaypoint
            lblOA2rng.Text = strVRP_OA2rng
            lblOA2brg.Text = strVRP_OA2brg
            lblOA2elv.Text = strVRP_OA2elv
            lblOA2nm.Text = Format(CDbl(strVRP_OA2rng) / NM_TO_FT, "#0.0")
        End If
    End Sub

    ''' <summary>
    ''' Maps a north/east position in feet to pixel offsets from the map's upper-left corner. Y
    ''' grows as north decreases and X grows as east increases. Example: upper-left N=1000, E=500,
    ''' point N=800, E=700 at scale 0.5 gives Y=(1000-800)*0.5=100 and X=(700-500)*0.5=100. CInt
    ''' rounds halves to the even integer.
    ''' </summary>
    Private Function ScalePointToMap(ByVal dblUpperL_N As Double, ByVal dblUpperL_E As Double, ByVal North As Double, ByVal East As Double, ByVal dblscalefactor As Double) As Point
        Dim response As New Point
        ' A zero in either coordinate means there is no point, and the method returns the map
        ' origin (0,0) instead of a scaled position.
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
    ''' Builds the printable pop-up sheet in strPopUpPrint. Column 0, rows 1 to 26, holds the input
    ''' and derived values; column 1, rows 1 to 16, holds the reference-point bearings, ranges and
    ''' elevations. Several rows are read straight from label text, so FillLabels and the result
    ''' labels must already be filled. The method also overwrites the shared strBomb field.
    ''' </summary>
    Private Sub MakePrintDocument()
        Dim blnNoVRP As Boolean = True
        Dim strAttHDG As String = ""
        Dim dblOAngle As Double = 0
        Dim strPHDG As String = ""
        Dim strTurnDirection As String = ""
        Dim strRef As String
        strRef = ""
        If blnRef Then
            strRef = "VIP"
        ElseIf Not blnRef Then
            strRef = "VRP"
        End If
        If blnBomb Then
            strBomb = "Low Drag"
        ElseIf Not blnBomb Then
            strBomb = "High Drag"
        End If
        ' Left-pads the attack heading to three characters so the columns line up: 5 becomes "
        ' 5", 45 becomes " 45" and 270 stays "270".
        Select Case intAttackHeadingDeg
            Case Is < 10
                strAttHDG = "  " & CStr(intAttackHeadingDeg)
            Case Is >= 100
                strAttHDG = CStr(intAttackHeadingDeg)
            Case Is >= 10
                If intAttackHeadingDeg <= 99 Then strAttHDG = " " & CStr(intAttackHeadingDeg)
        End Select
        dblOAngle = Round(dblOffsetAngleDeg, 1)
        ' An empty pull heading leaves strPHDG empty. Any other text must parse as a number for
        ' CDbl, and it is padded to three characters the same way as the attack heading.
        If lblPullHeadingVal.Text = "" Then
        Else
            Select Case CDbl(lblPullHeadingVal.Text)
                Case Is < 10
                    strPHDG = "  " & lblPullHeadingVal.Text
                Case Is >= 100
                    strPHDG = lblPullHeadingVal.Text
                Case Else
                    strPHDG = " " & lblPullHeadingVal.Text
            End Select
        End If
        ' blnNoVRP is always True here, so the second case matches a True blnTurn and prints
        ' "Right"; a False blnTurn prints " Left", padded to the same width.
        Select Case blnTurn
            Case False
                strTurnDirection = " Left"
            Case blnNoVRP
                strTurnDirection = "Right"
        End Select


        strPopUpPrint(1, 0) = "Reference: " & strRef 'This is the top booster box
        strPopUpPrint(2, 0) = "Profile: " & strProfile
        strPopUpPrint(3, 0) = "Bomb: " & strBomb
        strPopUpPrint(4, 0) = " INPUT"
        strPopUpPrint(5, 0) = "Ingress Alt       " & intIngressAlt & " ft"
        strPopUpPrint(6, 0) = "Dive Angle         " & intDiveAngleDeg & " deg"
        strPopUpPrint(7, 0) = "Speed             " & intCAS & " kts"
        strPopUpPrint(8, 0) = "Release Height   " & intReleaseHeight & " ft"
        strPopUpPrint(9, 0) = "Tracking Time       " & intTrackingTime & " sec"
        strPopUpPrint(10, 0) = "Pulling G's         " & dblPullingGs & " g's"
        strPopUpPrint(11, 0) = "Turn to Target  " & strTurnDirection & " turn"
        strPopUpPrint(12, 0) = "Attack Heading    " & strAttHDG & " deg"
        strPopUpPrint(13, 0) = " Turns, Climbs and Dives"
        strPopUpPrint(14, 0) = "Offset Angle     " & dblOAngle & " deg"
        strPopUpPrint(15, 0) = "Pull Heading    " & strPHDG & " deg"
        strPopUpPrint(16, 0) = "Climb Angle        " & lblClimbAngleVal.Text & " deg"
        strPopUpPrint(17, 0) = "Pulldown Alt     " & lblPulldownAltVal.Text & " ft"
        strPopUpPrint(18, 0) = " Extra info"
        strPopUpPrint(19, 0) = "MAP              " & CStr(intMAP) & " ft"
        strPopUpPrint(20, 0) = "Angle Off        " & lblAngleOffVal.Text & " deg"
        strPopUpPrint(21, 0) = "Bombrange        " & CStr(intBombRange) & " ft"
        strPopUpPrint(22, 0) = "Aim of Dist      " & lblAODval.Text & " ft"
        strPopUpPrint(23, 0) = "Target in the HUD... " & lblTargetHUDval.Text
        strPopUpPrint(24, 0) = "IP : STPT " & strIPpoint & "  " & strIP_STPT_deg
        strPopUpPrint(25, 0) = "TGT: STPT " & strWaypoint & "  " & strTGT_STPT_deg
        strPopUpPrint(26, 0) = "Target area sketch"

        ' Both branches read the same labels. Only the section headings change between
        ' VIP-to-target and target-to-VRP wording, because FillLabels has already put the matching
        ' reference values into those labels.
        If blnRef Then
            strPopUpPrint(1, 1) = " VIP-TO-TGT" 'First window Distances and bearings
            strPopUpPrint(2, 1) = " TBRG " & lblVIPbrg.Text & " deg"
            strPopUpPrint(3, 1) = "  RNG " & lblVIPrng.Text & " ft"
            strPopUpPrint(4, 1) = " ELEV   " & lblVIPelv.Text & " ft"
            strPopUpPrint(5, 1) = " VIP-TO-PUP"
            strPopUpPrint(6, 1) = " TBRG " & lblPUPbrg.Text & " deg"
            strPopUpPrint(7, 1) = "  RNG " & lblPUPrng.Text & " ft"
            strPopUpPrint(8, 1) = " ELEV   " & lblPUPelv.Text & " ft"
            strPopUpPrint(9, 1) = " OA1"
            strPopUpPrint(10, 1) = "  RNG " & lblOA1rng.Text & " ft"
            strPopUpPrint(11, 1) = " TBRG " & lblOA1brg.Text & " deg"
            strPopUpPrint(12, 1) = " ELEV  " & lblOA1elv.Text & " ft"
            strPopUpPrint(13, 1) = " OA2"
            strPopUpPrint(14, 1) = "  RNG " & lblOA2rng.Text & " ft"
            strPopUpPrint(15, 1) = " TBRG " & lblOA2brg.Text & " deg"
            strPopUpPrint(16, 1) = " ELEV     " & lblOA2elv.Text & " ft"
        ElseIf Not blnRef Then
            strPopUpPrint(1, 1) = " TGT-TO-VRP" 'First window Distances and bearings
            strPopUpPrint(2, 1) = " TBRG " & lblVIPbrg.Text & " deg"
            strPopUpPrint(3, 1) = "  RNG " & lblVIPrng.Text & " ft"
            strPopUpPrint(4, 1) = " ELEV   " & lblVIPelv.Text & " ft"
            strPopUpPrint(5, 1) = " TGT-TO-PUP"
            strPopUpPrint(6, 1) = " TBRG " & lblPUPbrg.Text & " deg"
            strPopUpPrint(7, 1) = "  RNG " & lblPUPrng.Text & " ft"
            strPopUpPrint(8, 1) = " ELEV   " & lblPUPelv.Text & " ft"
            strPopUpPrint(9, 1) = "  OA1"
            strPopUpPrint(10, 1) = "  RNG " & lblOA1rng.Text & " ft"
            strPopUpPrint(11, 1) = " TBRG " & lblOA1brg.Text & " deg"
            strPopUpPrint(12, 1) = " ELEV  " & lblOA1elv.Text & " ft"
            strPopUpPrint(13, 1) = "  OA2"
            strPopUpPrint(14, 1) = "  RNG " & lblOA2rng.Text & " ft"
            strPopUpPrint(15, 1) = " TBRG " & lblOA2brg.Text & " deg"
            strPopUpPrint(16, 1) = " ELEV     " & lblOA2elv.Text & " ft"
        End If

    End Sub

    ''' <summary>
    ''' Writes the assembled strDocument to PopUp.txt in ProgramPath. File.CreateText replaces any
    ''' existing file of that name. Any failure to create or write the file is reported in a message
    ''' box and is not passed on to the caller.
    ''' </summary>
    Private Sub WriteTextFile()
        Dim fName As String
        fName = ProgramPath & "\PopUp.txt"
        Dim FILE_NAME As String = fName
        Try
            Using objWriter As System.IO.StreamWriter = System.IO.File.CreateText(FILE_NAME)
                objWriter.Write(strDocument)
                objWriter.Flush()
                objWriter.Close()
            End Using
        Catch Ex As Exception
            MsgBox("File could not be created or written to." & vbCrLf & _
                   "Please verify that the fName is correct, and that you have write permissions for the desired directory." & vbCrLf & vbCrLf & _
                   "Exception: " & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the IP and target positions in feet into decOrig_IP and decOrig_TGT, then sets the
    ''' label visibility and the blnGotTGT and blnDoVIP flags. It converts both positions to degree
    ''' strings for display and printing, and ends by handing control to ProgramFlow(False). The
    ''' method does nothing until blnLoadedFlag is set.
    ''' </summary>
    Public Sub Get_Coords()
        If Not blnLoadedFlag Then Exit Sub
        ' When blnVersion is False, the data source is forced to the campaign table whatever
        ' strDTC held before.
        If Not blnVersion Then strDTC = "Camp"

        Dim tgtnr As Integer
        Dim ipnr As Integer

        ' The target index is the waypoint selector value minus one, and the IP is the entry just
        ' before it. For example, a selector value of 5 gives target index 4 and IP index 3.
        tgtnr = CInt(numWaypoint.Value - 1D)
        ipnr = CInt(tgtnr - 1)

        Dim MyCoordinates As New clsCoordinates

        Select Case strDTC 'had to make this way because if using .planned_X the app wouldn't start up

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
            ' The "None" branch and any unrecognised strDTC value return at once, so the labels,
            ' flags and coordinate strings keep their previous values.
            Case "None" 'Returns default entries with no lat lon elev values
                Exit Sub
            ' "Both" keeps the table choice from the last time blnCampTE was set by the "Camp" or
            ' "TE" branch.
            Case "Both"
                If blnCampTE Then
                    decOrig_IP(0) = fclsMain.tblCampSTPT(ipnr).FalconX
                    decOrig_IP(1) = fclsMain.tblCampSTPT(ipnr).FalconY
                    decOrig_IP(2) = fclsMain.tblCampSTPT(ipnr).FalconZ
                    decOrig_TGT(0) = fclsMain.tblCampSTPT(tgtnr).FalconX
                    decOrig_TGT(1) = fclsMain.tblCampSTPT(tgtnr).FalconY
                    decOrig_TGT(2) = fclsMain.tblCampSTPT(tgtnr).FalconZ
                ElseIf Not blnCampTE Then
                    decOrig_IP(0) = fclsMain.tblMissionSTPT(ipnr).FalconX
                    decOrig_IP(1) = fclsMain.tblMissionSTPT(ipnr).FalconY
                    decOrig_IP(2) = fclsMain.tblMissionSTPT(ipnr).FalconZ
                    decOrig_TGT(0) = fclsMain.tblMissionSTPT(tgtnr).FalconX
                    decOrig_TGT(1) = fclsMain.tblMissionSTPT(tgtnr).FalconY
                    decOrig_TGT(2) = fclsMain.tblMissionSTPT(tgtnr).FalconZ
                End If
            Case Else
                Exit Sub
        End Select

        ' When the table gave no target north/east, the positions are rebuilt from the selected
        ' flight's waypoints. Grid X/Y plus 0.5 is multiplied by KM_TO_FT, and GridZ is multiplied
        ' by 10 for elevation. The waypoint at ipnr is stored in decOrig_IP and the one at tgtnr
        ' in decOrig_TGT. A FlightNR of 0 skips this step, and any exception is swallowed, leaving
        ' the earlier zero values.
        If decOrig_TGT(0) = 0 And decOrig_TGT(1) = 0 Then
            Dim dblTGT_N As Single
            Dim dblTGT_E As Single
            Dim dbltgt_elv As Single
            Dim dblIP_N As Single
            Dim dblIP_E As Single
            Dim dbltgt_elv_vip As Single
            Dim myPhyconst As clsPhyconst

            Try
                If fclsMain.FlightNR = 0 Then GoTo nottgt
                dblTGT_N = CType(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(ipnr).GridY + 0.5, Single)
                dblTGT_E = CType(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(ipnr).GridX + 0.5, Single)
                dbltgt_elv = CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(ipnr).GridZ
                dblIP_N = CType(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(tgtnr).GridY + 0.5, Single)
                dblIP_E = CType(CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(tgtnr).GridX + 0.5, Single)
                dbltgt_elv_vip = CType(fclsMain.FlightTable(fclsMain.SelFlightNr), DorveTo.Unit).waypoints(tgtnr).GridZ
                myPhyconst = New clsPhyconst
                decOrig_IP(0) = dblTGT_N * myPhyconst.KM_TO_FT
                decOrig_IP(1) = dblTGT_E * myPhyconst.KM_TO_FT
                decOrig_IP(2) = dbltgt_elv * 10
                decOrig_TGT(0) = dblIP_N * myPhyconst.KM_TO_FT
                decOrig_TGT(1) = dblIP_E * myPhyconst.KM_TO_FT
                decOrig_TGT(2) = dbltgt_elv_vip * 10
            Catch ex As Exception
            End Try
nottgt:
        End If

        Dim dblElev As Double

        ' A zero target north means no target was found. Every coordinate label is hidden, both
        ' flags are cleared and the target north/east are set to 1510000. The labels are then
        ' filled for the current version, and the method returns before any coordinate conversion
        ' or the ProgramFlow call.
        If decOrig_TGT(0) = 0 Then 'run did run into no target 
            lblTGT_N.Visible = False
            lblTGT_E.Visible = False
            lblTGT_elv.Visible = False
            lblIP_N.Visible = False
            lblIP_E.Visible = False
            lblIP_elv.Visible = False
            blnGotTGT = False
            blnDoVIP = False
            decOrig_TGT(0) = 1510000
            decOrig_TGT(1) = 1510000
            Ref()
            If blnVersion Then
                FillLabelsBMS()
            Else
                FillLabelsAF()
            End If
            Exit Sub
        ElseIf decOrig_IP(0) = 0 Then 'run did not run into VIP
            lblTGT_N.Visible = True
            lblTGT_E.Visible = True
            lblTGT_elv.Visible = True
            lblIP_N.Visible = False
            lblIP_E.Visible = False
            lblIP_elv.Visible = False
            blnGotTGT = True
            blnDoVIP = False
            Ref()
        Else 'did run into TGT and VIP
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

        ' blnGettingCoords stays True only while the degree strings are being built, and it is
        ' cleared again before ProgramFlow runs.
        blnGettingCoords = True

        strTGT_STPT_deg = MyCoordinates.FeetToCoords(decOrig_TGT(0), decOrig_TGT(1))
        strTGTdeg_NE(0) = MyCoordinates.GetNorthDeg(strTGT_STPT_deg)
        strTGTdeg_NE(1) = MyCoordinates.GetEastDeg(strTGT_STPT_deg)

        If IsNumeric(decOrig_TGT(2)) Then
            dblElev = decOrig_TGT(2)
        Else : dblElev = 0
        End If

        ' Elevation is rounded to whole feet and its sign is dropped. For example, -123.6 is
        ' stored as "124".
        strTGTdeg_NE(2) = CStr(Abs(Round(dblElev, 0)))

        strIP_STPT_deg = MyCoordinates.FeetToCoords(decOrig_IP(0), decOrig_IP(1))
        strIPdeg_NE(0) = MyCoordinates.GetNorthDeg(strIP_STPT_deg)
        strIPdeg_NE(1) = MyCoordinates.GetEastDeg(strIP_STPT_deg)

        If IsNumeric(decOrig_IP(2)) Then
            dblElev = decOrig_IP(2)
        Else : dblElev = 0
        End If

        strIPdeg_NE(2) = CStr(Abs(Round(dblElev, 0)))

        lblTGT_N.Text = strTGTdeg_NE(0)
        lblTGT_E.Text = strTGTdeg_NE(1)
        lblTGT_elv.Text = strTGTdeg_NE(2)
        lblIP_N.Text = strIPdeg_NE(0)
        lblIP_E.Text = strIPdeg_NE(1)
        lblIP_elv.Text = strIPdeg_NE(2)

        ' If both the north and east texts are the all-zero coordinate, those labels are hidden.
        ' If only north is zero, both are shown. If north is not zero, the visibility set earlier
        ' is left as it is.
        If lblTGT_N.Text = "00,00.000" Then
            If lblTGT_E.Text = "000,00.000" Then
                lblTGT_N.Visible = False
                lblTGT_E.Visible = False
            Else : lblTGT_N.Visible = True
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

        ' The IP and target selection flags are cleared before ProgramFlow(False) recomputes from
        ' the new coordinates.
        blnIP = False
        blnTGT = False
        blnGettingCoords = False
        ProgramFlow(False)
    End Sub

End Class
