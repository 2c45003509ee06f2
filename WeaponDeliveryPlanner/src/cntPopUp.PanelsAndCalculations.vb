' Handles the panel switching and the attack-geometry calculations for a pop-up weapon delivery.
' The panel handlers (Selections, Ref, Profile, Bombtype) show or hide paired panels, set mode
' strings such as strProfile and strBomb, and most then call ProgramFlow(False). The calculation
' routines share class fields and depend on call order. GetTAS sets intTAS; Bombrange uses it to
' set intBombRange; BasicValues uses both to set the turn radius, angle off, pull heading and
' attack-to-target distance. Extrapoint builds a right triangle from those values, and OA_Points
' uses its legs for the offset-aimpoint bearings, ranges and apex bearing.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Public Class cntPopUp
    Inherits UserControl


    Private Sub Selections()

        ' The wait cursor stays up until the arrow is restored at the end, so it covers the panel
        ' changes and the forced garbage collection.
        Me.Cursor = Cursors.WaitCursor

        ' strSelections names the panel now showing, and blnMouseClick picks the direction. From
        ' "Profile", False steps back to the selection panel and True steps forward to the DED
        ' data panel. "Selections" with True moves to the profile panel and redraws. "DED Data"
        ' with False returns to the profile panel. Any other string resets to the selection panel.
        If strSelections = "Selections" Then
            Select Case blnMouseClick
                Case Is = False
                Case Is = True
                    pnlSelections_Up.Visible = False
                    pnlSelections_Middle.Visible = True
                    pnlSelections_Down.Visible = False
                    pnlSelections.Visible = False
                    pnlProfile.Visible = True
                    pnlDEDData.Visible = False

                    ' Moving focus to the heading track bar keeps it off the panel that has just
                    ' been hidden.
                    Call trbHeading.Select()

                    Call Draw(False)
            End Select

        ElseIf strSelections = "Profile" Then
            Select Case blnMouseClick
                Case Is = False
                    pnlSelections_Up.Visible = True
                    pnlSelections_Middle.Visible = False
                    pnlSelections_Down.Visible = False
                    pnlSelections.Visible = True
                    pnlProfile.Visible = False
                    pnlDEDData.Visible = False

                    Call trbHeading.Select()
                Case Is = True
                    pnlSelections_Up.Visible = False
                    pnlSelections_Middle.Visible = False
                    pnlSelections_Down.Visible = True
                    pnlSelections.Visible = False
                    pnlProfile.Visible = False
                    pnlDEDData.Visible = True

                    Call trbHeading.Select()
            End Select

        ElseIf strSelections = "DED Data" Then
            Select Case blnMouseClick
                Case Is = False
                    pnlSelections_Up.Visible = False
                    pnlSelections_Middle.Visible = True
                    pnlSelections_Down.Visible = False
                    pnlSelections.Visible = False
                    pnlProfile.Visible = True
                    pnlDEDData.Visible = False

                    Call trbHeading.Select()
                Case Is = True
            End Select

        Else
            pnlSelections_Up.Visible = True
            pnlSelections_Middle.Visible = False
            pnlSelections_Down.Visible = False
            pnlSelections.Visible = True
            pnlProfile.Visible = False
            pnlDEDData.Visible = False

            Call trbHeading.Select()
        End If

        Call GC.Collect()

        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub Ref()

        Me.Cursor = Cursors.WaitCursor

        ' When blnDoVIP is False, VIP mode is forced off here before the blnRef test. The blocking
        ' panels cover the VIP choice, so only the VRP layout below can be shown.
        If blnDoVIP = False Then
            blnRef = False
            pnlBlocked_1.Visible = True
            pnlBlocked_3.Visible = True
        Else
            pnlBlocked_1.Visible = False
            pnlBlocked_3.Visible = False
        End If

        ' VIP mode hides the VRP-to-PUP slider and its labels, and labels the DED rows relative to
        ' the VIP. VRP mode shows the slider and labels the rows from the target to the VRP.
        If blnRef = True Then
            pnlRefUp.Visible = True
            pnlRefDown.Visible = False

            pnlDED_Ref_Up.Visible = True
            pnlDED_Ref_Down.Visible = False

            lblVRPtoPUPdist.Text = ""
            trbVrpToPup.Visible = False
            lblVrpToPupVal.Visible = False
            lblVIPtoPUPnm.Visible = False

            lblDEDvip_1.Text = "VIP-TO-TGT"
            lblDEDvip_2.Text = "VIP"

            lblDEDpup_1.Text = "VIP-TO-PUP"
            lblDEDpup_2.Text = "VIP"

        ElseIf blnRef = False Then
            pnlRefDown.Visible = True
            pnlRefUp.Visible = False

            pnlDED_Ref_Down.Visible = True
            pnlDED_Ref_Up.Visible = False

            lblVRPtoPUPdist.Text = "VRP to PUP dist"
            trbVrpToPup.Visible = True
            lblVrpToPupVal.Visible = True
            lblVIPtoPUPnm.Visible = True

            lblDEDvip_1.Text = "TGT-TO-VRP"
            lblDEDvip_2.Text = "VRP"

            lblDEDpup_1.Text = "TGT-TO-PUP"
            lblDEDpup_2.Text = "VRP"
        End If

        ' ProgramFlow runs after the labels and panels are set, so it sees the chosen reference
        ' mode.
        Call ProgramFlow(False)

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Profile()

        Me.Cursor = Cursors.WaitCursor

        ' blnProfile True selects profile "Type 1" and False selects "Type 2". The Up and Down
        ' panels of both profile panel pairs are toggled together so they always match.
        If blnProfile = True Then
            pnlProfile_Up.Visible = True
            pnlProfile_Down.Visible = False
            pnlProfile2_Up.Visible = True
            pnlProfile2_Down.Visible = False
            strProfile = "Type 1"

        ElseIf blnProfile = False Then
            pnlProfile_Down.Visible = True
            pnlProfile_Up.Visible = False
            pnlProfile2_Down.Visible = True
            pnlProfile2_Up.Visible = False
            strProfile = "Type 2"
        Else
            pnlProfile_Down.Visible = True
            pnlProfile_Up.Visible = False
            pnlProfile2_Down.Visible = True
            pnlProfile2_Up.Visible = False
            blnProfile = False
            strProfile = "Type 2"
        End If

        Call ProgramFlow(False)

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Bombtype()

        Me.Cursor = Cursors.WaitCursor

        ' blnBomb True maps to "Low Drag" and False to "High Drag". Bombrange later turns that
        ' string into the ballistics type.
        If blnBomb = True Then
            pnlBomb_Up.Visible = True
            pnlBomb_Down.Visible = False
            strBomb = "Low Drag"

        ElseIf blnBomb = False Then
            pnlBomb_Down.Visible = True
            pnlBomb_Up.Visible = False
            strBomb = "High Drag"
        End If

        Call ProgramFlow(False)

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ProfileSwitch()
        ' The picture path combines four choices: VIP or VRP reference (blnRef), turn direction
        ' (blnTurn False gives Left, True gives Right), profile Type 1 or 2, and whether the OA2
        ' box is checked. That gives sixteen file names under the Pictures folder.
        Dim strRight As String = ""

        If blnRef = True Then

            If blnTurn = False Then
                If blnProfile = False Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VIP_Type2_Left.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VIPOA2_Type2_Left.jpg")
                    End If
                ElseIf blnProfile = True Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VIP_Type1_Left.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VIPOA2_Type1_Left.jpg")
                    End If
                End If

            ElseIf blnTurn = True Then

                If blnProfile = False Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VIP_Type2_Right.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VIPOA2_Type2_Right.jpg")
                    End If
                ElseIf blnProfile = True Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VIP_Type1_Right.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VIPOA2_Type1_Right.jpg")
                    End If
                End If
            End If

        ElseIf blnRef = False Then

            If blnTurn = False Then

                If blnProfile = False Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VRP_Type2_Left.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VRPOA2_Type2_Left.jpg")
                    End If
                ElseIf blnProfile = True Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VRP_Type1_Left.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VRPOA2_Type1_Left.jpg")
                    End If
                End If

            ElseIf blnTurn = True Then

                If blnProfile = False Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VRP_Type2_Right.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VRPOA2_Type2_Right.jpg")
                    End If
                ElseIf blnProfile = True Then
                    If chbOA2.CheckState = CheckState.Unchecked Then
                        strRight = (ProgramPath & "\Pictures\PopUp_VRP_Type1_Right.jpg")
                    Else
                        strRight = (ProgramPath & "\Pictures\PopUp_VRPOA2_Type1_Right.jpg")
                    End If
                End If
            End If
        End If

        ' The file is read fully into memory before the image is decoded, so the picture file is
        ' not held open afterwards. If the file is missing or unreadable, a message box is shown
        ' and the previous picture stays.
        Try
            picProfile.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strRight)))
            picProfile.BackgroundImageLayout = ImageLayout.Stretch
        Catch ex As Exception
            MessageBox.Show("An error has occurred with loading the correct picture! Error: " & ex.Message, "PopUp", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub TrackBarReleaseHeight()
        ' The track bar works in hundreds of feet. Each supported dive angle sets its own
        ' release-height window; for example, 30° allows 2000 to 8000 ft. Any other angle keeps
        ' the previous window.
        Select Case intDiveAngleDeg

            Case 10
                trbReleaseHeight.Minimum = 3
                trbReleaseHeight.Maximum = 40

            Case 15
                trbReleaseHeight.Minimum = 3
                trbReleaseHeight.Maximum = 50

            Case 20
                trbReleaseHeight.Minimum = 5
                trbReleaseHeight.Maximum = 50

            Case 25
                trbReleaseHeight.Minimum = 10
                trbReleaseHeight.Maximum = 50

            Case 30
                trbReleaseHeight.Minimum = 20
                trbReleaseHeight.Maximum = 80

            Case 35
                trbReleaseHeight.Minimum = 20
                trbReleaseHeight.Maximum = 80

            Case 40
                trbReleaseHeight.Minimum = 30
                trbReleaseHeight.Maximum = 80

            Case 45
                trbReleaseHeight.Minimum = 40
                trbReleaseHeight.Maximum = 100

        End Select

        ' If the current slider value falls outside the new window, it is clamped to the nearest
        ' edge. Otherwise the stored release height is applied. For example, at a 20° dive with
        ' intReleaseHeight = 3000, the value 30 lies within 5..50 and is used; a height outside
        ' the window falls back to the minimum.
        If trbReleaseHeight.Value < trbReleaseHeight.Minimum Then
            trbReleaseHeight.Value = trbReleaseHeight.Minimum
        ElseIf trbReleaseHeight.Value > trbReleaseHeight.Maximum Then
            trbReleaseHeight.Value = trbReleaseHeight.Maximum
        Else

            If (intReleaseHeight / 100.0#) >= trbReleaseHeight.Minimum And (intReleaseHeight / 100.0#) <= trbReleaseHeight.Maximum Then
                trbReleaseHeight.Value = CInt(intReleaseHeight / 100.0#)
            Else
                trbReleaseHeight.Value = CInt(trbReleaseHeight.Minimum)
            End If
        End If
        Call ChangeReleaseHeight()
    End Sub

    Private Sub TrackingTimeBox()

        ' Below 5000 ft the tracking time may reach 10, and from 5000 ft upward it is capped at 5.
        Select Case intReleaseHeight
            Case Is < 5000
                trbTrackingTime.Maximum = 10
            Case Is >= 5000
                trbTrackingTime.Maximum = 5
        End Select

        ' ChangeTrackingTime is called both before and after the value is clamped or restored, so
        ' the final value is applied as well.
        Call ChangeTrackingTime()

        If trbTrackingTime.Value < trbTrackingTime.Minimum Then
            trbTrackingTime.Value = trbTrackingTime.Minimum
        ElseIf trbTrackingTime.Value > trbTrackingTime.Maximum Then
            trbTrackingTime.Value = trbTrackingTime.Maximum
        Else

            If intTrackingTime >= trbTrackingTime.Minimum And intTrackingTime <= trbTrackingTime.Maximum Then
                trbTrackingTime.Value = intTrackingTime
            Else
                trbTrackingTime.Value = CInt(trbTrackingTime.Minimum)
            End If
        End If
        Call ChangeTrackingTime()
    End Sub

    Public Sub STPTChange()

        ' The waypoint spinner value becomes the steerpoint, and the IP is the number one below it
        ' (steerpoint 5 gives IP "4"). Get_Coords then loads the coordinates for both.
        strWaypoint = numWaypoint.Value
        strIPpoint = CStr(CDbl(strWaypoint) - 1)

        Call Get_Coords()

    End Sub

    Function FeetToRad(Dist_Feet As Integer) As Double
        Dim strDist_Rad As Double

        ' Converts feet to nautical miles, then scales by a fixed factor. RadToFeet applies the
        ' reciprocal factor, so the two functions undo each other apart from integer rounding of
        ' the result.
        strDist_Rad = 0.0002908882086657216 * (Dist_Feet / C.NM_TO_FT)

        FeetToRad = strDist_Rad
    End Function

    Function RadToFeet(Dist_Rad As Double) As Integer
        Dim strDist_Feet As Integer

        strDist_Feet = 3437.7467707849396 * Dist_Rad * C.NM_TO_FT

        RadToFeet = strDist_Feet
    End Function

    Private Sub GetTAS()

        ' Nothing is computed until the control has finished loading. Bombrange and BasicValues
        ' use the same guard.
        If blnLoadedFlag = False Then
            Exit Sub
        End If

        Dim objPerformance As New cntPerformance

        ' True airspeed comes from the calibrated airspeed and the release height. A new
        ' cntPerformance object is created on every call.
        intTAS = CInt(objPerformance.TAS(intCAS, intReleaseHeight))

        lblTASval.Text = intTAS

    End Sub

    Private Sub Bombrange()
        ' The dive angle is passed to the ballistics routine as a negative number, so a 30° dive
        ' becomes -30.
        Dim AngleDeg As Integer = intDiveAngleDeg * -1

        Dim Altitude As Integer = intReleaseHeight

        If blnLoadedFlag = False Then
            Exit Sub
        End If

        ' Any bomb string other than the two drag types falls back to the low-drag ballistics.
        If strBomb = "Low Drag" Then
            strBombtype = "Low"
        ElseIf strBomb = "High Drag" Then
            strBombtype = "High"
        Else
            strBombtype = "Low"
        End If

        Dim objBallistics As New clsBallistics

        intBombRange = CInt(objBallistics.Bombrange(AngleDeg, intTAS, Altitude, strBombtype))

        ' TOF is read from the same clsBallistics instance just after Bombrange, so it belongs to
        ' this release.
        Dim strTimeOfFlight As Double = objBallistics.TOF

        lblBombTime.Text = strTimeOfFlight

    End Sub


    Private Sub BasicValues()

        If blnLoadedFlag = False Then
            Exit Sub
        End If

        ' Ground speed is the horizontal part of TAS along the dive path. For example, TAS 450 at
        ' 30° gives 450 × 0.866 ≈ 390 after integer rounding.
        intGroundSpeed = intTAS * Math.Cos(dblDiveAngleRad)

        lblGsVal.Text = intGroundSpeed

        lblSpeedExpl.Text = "(at " & intReleaseHeight & "' and dive angle " & intDiveAngleDeg & ")"

        Dim A As Integer
        Dim B As Double
        Dim F As Double
        Dim G As Double
        Dim H As Double

        Dim ActiontoTgt_ft As Integer
        Dim AtttoTgtDist_ft As Integer

        Dim ClimbToPDPDist_ft As Integer 'climbdistance
        Dim ShortestPullUpDist_ft As Integer
        Dim PupToPDPDist_ft As Integer
        Dim PullDownAlt As Integer

        Dim PullUpDist_ft As Integer

        'Angle And Climb Toc
        Dim ClimbAngle, ClimbAngleRad As Double
        Dim ClimbToPullDown_t, PupToPDPDist_t, PupToPDPDist_nm As Integer

        Dim a1, b1, c1, kw1, sy1 As Double

        Dim TrackingDistanceCOA As Integer

        ' Tracking distance is ground speed in feet per second times the tracking time; for
        ' example, 390 × 1.69 × 3 ≈ 1977 ft. Adding the bomb range gives intMAP.
        TrackingDistanceCOA = intGroundSpeed * 1.69 * intTrackingTime

        'Mark on Target Point 
        intMAP = intBombRange + TrackingDistanceCOA

        ' A zero dive angle is replaced so that the tangent below never divides by zero.
        If dblDiveAngleRad = 0.0# Then
            dblDiveAngleRad = 1
        End If

        ' The aim-off distance is the horizontal distance to the point where the dive line meets
        ' the ground, minus the bomb range.
        intAimOffDist = CInt(intReleaseHeight / Math.Tan(dblDiveAngleRad) - intBombRange)

        Dim TrackingDistanceTurn As Integer

        TrackingDistanceTurn = intTAS * Math.Sin(dblDiveAngleRad) * 1.69 * intTrackingTime

        Dim AltitudeReleaseVirtualCOA As Integer

        ' The virtual release altitude raises the release height by the height the aircraft loses
        ' during tracking.
        AltitudeReleaseVirtualCOA = intReleaseHeight + TrackingDistanceTurn

        'Climb Angle -----------------------------------------------------------------
        '1.69 = 1 Knot = 1.69 feet per second
        Select Case intDiveAngleDeg
            ' The climb angle is the dive angle plus 5° for dives up to 15°, or plus 10° for
            ' steeper dives; for example, 30° gives 40°. The angle off is then twice that, 80°.
            Case Is <= 15 'Climb Angle
                intClimbAngleDeg = Math.Abs(intDiveAngleDeg) + 5
            Case Is > 15 'Climb Angle
                intClimbAngleDeg = Math.Abs(intDiveAngleDeg) + 10
        End Select

        lblClimbAngleVal.Text = intClimbAngleDeg

        dblClimbAngleRad = C.DTR * intClimbAngleDeg

        'Angle off ------------------------------------------------------------------------------
        dblAngleOffDeg = 2 * intClimbAngleDeg

        lblAngleOffVal.Text = Format(dblAngleOffDeg, "##0.0")

        dblAngleOffRad = C.DTR * dblAngleOffDeg

        ' The pull-down altitude adds a per-degree allowance for the dive and then subtracts one
        ' for the climb: 50 ft per degree up to 4 G, 37.5 ft above. At 4 G with a 30° dive and a
        ' 40° climb, that is +1500 then -2000 ft.
        Dim k As Double

        Select Case dblPullingGs
            Case Is <= 4
                PullDownAlt = AltitudeReleaseVirtualCOA + intDiveAngleDeg * 50
                intPullDownAlt = PullDownAlt - intClimbAngleDeg * 50
            Case Is > 4
                PullDownAlt = AltitudeReleaseVirtualCOA + intDiveAngleDeg * 37.5
                intPullDownAlt = PullDownAlt - intClimbAngleDeg * 37.5
        End Select
        lblPulldownAltVal.Text = intPullDownAlt

        'get ToC-to-PDP
        lblAODval.Text = intAimOffDist
        ' The second assignment replaces the first, so the climb-to-PDP distance used later is
        ' tan(climb angle) × (PullDownAlt − intIngressAlt).
        ClimbToPDPDist_ft = CInt((PullDownAlt - intIngressAlt) * 60 / intClimbAngleDeg)

        ClimbToPDPDist_ft = CInt(Math.Tan(dblClimbAngleRad) * (PullDownAlt - intIngressAlt))

        'Dive Angle
        If intDiveAngleDeg = 0 Then intDiveAngleDeg = 10
        ' Each five-degree dive band selects a table value k, and a zero dive angle is treated as
        ' 10°. k is converted to radians and kept in ClimbAngleRad, which is used only for the two
        ' arctangent products below.
        Select Case intDiveAngleDeg
            Case 10 To 14
                Select Case intReleaseHeight
                    Case Is < 1500
                        k = 15.0#
                    Case 1500 To 2000
                        k = 14.0#
                    Case Is > 2000
                        k = 13.0#
                End Select
            Case 15 To 19
                Select Case intReleaseHeight
                    Case Is < 2000
                        k = 17.0#
                    Case 2000 To 3000
                        k = 17.0#
                    Case Is > 3000
                        k = 18.0#
                End Select
            Case 20 To 24
                k = 26.0#
            Case 25 To 29
                Select Case intReleaseHeight
                    Case Is <= 3000
                        k = 29.0#
                    Case Is >= 4000
                        k = 29.0#
                End Select
            Case 30 To 34
                Select Case intReleaseHeight
                    Case Is <= 5000
                        k = 32.0#
                    Case Is > 5000
                        k = 32.0#
                End Select
            Case 35 To 39
                Select Case intReleaseHeight
                    Case Is < 6000
                        k = 34.0#
                    Case Is >= 6000
                        k = 34.0#
                End Select
            Case 40 To 44
                Select Case intReleaseHeight
                    Case Is < 5000
                        k = 36.0#
                    Case Is >= 5000
                        k = 36.0#
                End Select
            Case Is >= 45
                Select Case intReleaseHeight
                    Case Is <= 4000
                        k = 37.0#
                    Case Is > 4000
                        k = 37.0#
                End Select
        End Select

        ' Turn radius = (TAS in ft/s)² / (G × 32.2). For example, TAS 450 at 5 G gives 760.5² /
        ' 161 ≈ 3592 ft. The same formula with CAS gives ActiontoTgt_ft.
        ClimbAngleRad = C.DTR * k
        '--------Radius------------------------------------------------------------------
        intTurnRadius = CInt((((intTAS * 1.69F) ^ 2) / (dblPullingGs * 32.2F)))

        ActiontoTgt_ft = ((intCAS * 1.69F) ^ 2) / (dblPullingGs * 32.2F)

        PupToPDPDist_t = Math.Atan(ClimbAngleRad) * intTurnRadius
        ClimbToPullDown_t = Math.Atan(ClimbAngleRad) * ActiontoTgt_ft

        'offset to pullheading
        If dblAngleOffDeg < 90.0# Then
            ' For angles off below 90°, the offset is the arctangent of the angle in radians times
            ' the radius. At 90° or more, the full turn radius is used. The result is added to
            ' intMAP to give the attack-to-target distance.
            PupToPDPDist_nm = Math.Atan(dblAngleOffRad) * intTurnRadius
        Else
            PupToPDPDist_nm = intTurnRadius
        End If
        AtttoTgtDist_ft = intMAP + PupToPDPDist_nm
        intAtttoTgtDist = AtttoTgtDist_ft

        'First Pull
        'find the distance to the PDP from the end of the pullup
        ShortestPullUpDist_ft = CInt(Math.Tan(dblClimbAngleRad) * intTurnRadius)

        PullUpDist_ft = CInt(Math.Sin(dblClimbAngleRad) * ShortestPullUpDist_ft)

        Dim Acceleration As Double
        Dim ActionToTGTDist_ft As Integer


        Acceleration = 0.5

        ' A fixed 0.5 acceleration factor scales TAS converted to ft/s into an action distance.
        ' intPupToPDP then adds that distance, the k-based distance and the climb-to-PDP distance.
        ActionToTGTDist_ft = CInt(intTAS * C.NM_TO_FT / 3600.0F * Acceleration)

        'Get the distance from PUP to PDP in feet - Angle Off = 0
        intPupToPDP = PupToPDPDist_t + ActionToTGTDist_ft + ClimbToPDPDist_ft

        'Get the distance from PUP to PDP in feet - Angle Off = Variable
        PupToPDPDist_ft = intPupToPDP + PupToPDPDist_nm

        ' H is the interior angle opposite the unknown side, 180° minus the angle off, in radians.
        ' The triangle sides are converted to meters before the law of cosines is applied.
        H = 0.017453292519943295 * (180.0 - dblAngleOffDeg)

        A = CInt(AtttoTgtDist_ft / C.FEET_PER_METER)

        Dim V As Integer

        V = CInt(PupToPDPDist_t / C.FEET_PER_METER)

        Dim X As Integer
        Dim Y As Integer

        X = CInt(PupToPDPDist_nm / C.FEET_PER_METER)

        Y = CInt(PupToPDPDist_ft / C.FEET_PER_METER)

        ' Law of cosines: G² = A² + Y² − 2·A·Y·cos H. G, converted back to feet, becomes the
        ' action-to-target distance.
        C1 = (A ^ 2) + (Y ^ 2)
        B = (2 * A * Y) * Math.Cos(H)
        F = C1 - B
        G = Math.Sqrt(F)

        intActionToTgt = CInt((G * C.FEET_PER_METER))

        ' A second law-of-cosines step finds the angle between sides G and Y: acos((G² + Y² − A²)
        ' / (2·G·Y)). Converted to degrees, it is shown as the offset angle.
        A1 = (G ^ 2) + (Y ^ 2) - (A ^ 2)
        B1 = G * Y
        KW1 = A1 / (2 * B1)
        SY1 = Math.Acos(KW1)
        ClimbAngle = C.RTD * SY1

        dblOffsetAngleDeg = ClimbAngle
        dblOffsetAngleRad = dblOffsetAngleDeg * C.DTR

        lblOffsetAngleVal.Text = Format(dblOffsetAngleDeg, "##0.0")

        ' A right turn (blnTurn True) takes the angle off away from the attack heading, and a left
        ' turn adds it. The result is wrapped once into 0..360; for example, 350 + 80 = 430
        ' becomes 70.
        If blnTurn = True Then
            dblPullHeading = (intAttackHeadingDeg - dblAngleOffDeg)
            If dblPullHeading < 0.0# Then
                dblPullHeading = dblPullHeading + 360
            ElseIf dblPullHeading >= 360 Then
                dblPullHeading = dblPullHeading - 360
            End If
        ElseIf blnTurn = False Then

            dblPullHeading = (intAttackHeadingDeg + dblAngleOffDeg)

            If dblPullHeading < 0.0# Then
                dblPullHeading = dblPullHeading + 360

            ElseIf dblPullHeading >= 360 Then
                dblPullHeading = dblPullHeading - 360
            End If

        End If

        lblPullHeadingVal.Text = Format(dblPullHeading, "##0.0")

        ' The pull bearing is the reciprocal of the pull heading, wrapped into 0..360.
        dblPullBrg = dblPullHeading - 180.0

        If dblPullBrg < 0.0# Then
            dblPullBrg = dblPullBrg + 360
        ElseIf dblPullBrg >= 360 Then
            dblPullBrg = dblPullBrg - 360
        End If

    End Sub

    Private Sub SightDepression()

        Try
            ' Sight depression is the angle down to the impact point at release (atan of height
            ' over bomb range) minus the dive angle, in milliradians. For example, 3000 ft over
            ' 4000 ft at a 30° dive gives (0.6435 − 0.5236) × 1000 ≈ 120, so the target shows in
            ' the HUD.
            Dim SightDepressionRad As Double
            Dim SightDepressionMrad As Integer
            'Get Sight Depression
            SightDepressionRad = Math.Atan(intReleaseHeight / intBombRange)

            SightDepressionMrad = (SightDepressionRad - dblDiveAngleRad) * 1000

            ' 260 mrad or more marks the target as outside the HUD in red; anything lower is
            ' green. If the calculation throws, the label keeps its previous text.
            If SightDepressionMrad >= 260 Then
                lblTargetHUDval.Text = "NO"
                lblTargetHUDval.BackColor = Color.Red
            Else
                lblTargetHUDval.Text = "YES"
                lblTargetHUDval.BackColor = Color.Lime
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Extrapoint()

        ' Calculate From extrapoint to target line
        Dim SinAngleOffRad As Double
        Dim RelAngleFrmAtt As Double 'The new angle for attack edge relative offset angle
        Dim AngleToverAtt As Double

        ' The extra point's heading turns from the attack heading by the complement of the angle
        ' off. A left roll subtracts it and a right roll adds it, the reverse of the pull-heading
        ' rule.
        RelAngleFrmAtt = 90 - dblAngleOffDeg
        AngleToverAtt = 57.29577951308232 * RelAngleFrmAtt
        If blnTurn = False Then
            ' If rolling left to attack heading then 
            dblExtraHedDeg = intAttackHeadingDeg - RelAngleFrmAtt
        ElseIf blnTurn = True Then
            'if rolling right
            dblExtraHedDeg = intAttackHeadingDeg + RelAngleFrmAtt
        End If

        ' Both the heading and its reciprocal bearing are wrapped once into 0..360.
        If dblExtraHedDeg >= 360 Then
            dblExtraHedDeg = dblExtraHedDeg - 360
        ElseIf dblExtraHedDeg < 0 Then
            dblExtraHedDeg = dblExtraHedDeg + 360
        End If

        dblExtraBrgDeg = dblExtraHedDeg - 180

        If dblExtraBrgDeg < 0 Then
            dblExtraBrgDeg = dblExtraBrgDeg + 360
        ElseIf dblExtraBrgDeg >= 360 Then
            dblExtraBrgDeg = dblExtraBrgDeg - 360
        End If

        ' Begin to calculate the distance from action to Here

        If dblAngleOffDeg < 90 Then
            ' The extra-to-target leg is the side opposite the angle off in a right triangle whose
            ' hypotenuse is the attack-to-target distance. For example, 80° with 10000 ft gives
            ' 9848 ft.
            SinAngleOffRad = Math.Sin(dblAngleOffRad)
            ' OppositeLegOverHypo
            intExtraToTgt = CInt(SinAngleOffRad * intAtttoTgtDist)  'side facing angle opposed to 90 degree angle in triangle
        ElseIf dblAngleOffDeg = 90 Then
            intExtraToTgt = intAtttoTgtDist

        ElseIf dblAngleOffDeg > 90 Then
            SinAngleOffRad = Math.Sin(dblAngleOffRad)
            ' OppositeLegOverHypo
            intExtraToTgt = CInt(SinAngleOffRad * intAtttoTgtDist)  'side facing angle opposed to 90 degree angle in triangle
        End If

        ' The remaining leg follows from Pythagoras; with the example above, √(10000² − 9848²) ≈
        ' 1737 ft. This leg and intExtraToTgt feed OA_Points.
        intAtttoExtraDist = CInt(Math.Sqrt((intAtttoTgtDist ^ 2) - (intExtraToTgt ^ 2)))

    End Sub


    Private Sub OA_Points()
        Dim intTurnShare As Integer
        Dim BrgToExtra As Double
        Dim sidestep As Double

        'vrp
        Dim OA1BrgTGT As String
        Dim OA1HedTGT As Double
        Dim strOA1HedTGT As String
        Dim VRPalt As String
        Dim VRPelv As String
        Dim VRPoa2 As String = ""

        Dim OA2BrgTGT As String = ""
        Dim offOA2 As String = ""

        Dim OA1ApxBrg As Double

        ' The share of the turn radius grows with the angle off: half below 90°, three quarters at
        ' exactly 90°, the whole radius above. Each share is scaled by sin(angle off).
        Select Case dblAngleOffDeg
            Case Is < 90.0#
                intTurnShare = CInt(Math.Sin(dblAngleOffRad) * (0.5 * intTurnRadius))

            Case Is = 90.0#
                intTurnShare = CInt(Math.Sin(dblAngleOffRad) * (0.75 * intTurnRadius))

            Case Is > 90.0#
                intTurnShare = CInt(Math.Sin(dblAngleOffRad) * (1.0# * intTurnRadius))

        End Select

        ' Up to 90° the turn share lies beyond the attack-to-extra leg and is added to it. Above
        ' 90° the leg is subtracted from the share.
        If dblAngleOffDeg <= 90.0# Then
            'if tv is behind offset point
            intPDPtoExtraDist = intAtttoExtraDist + intTurnShare
        Else
            intPDPtoExtraDist = intTurnShare - intAtttoExtraDist
        End If

        ' The sidestep is the angle, rounded to 0.1°, whose tangent is the PDP-to-extra distance
        ' over the extra-to-target leg. It is added to the extra heading for a left roll and
        ' subtracted for a right roll, whatever the angle off.
        BrgToExtra = Math.Atan(intPDPtoExtraDist / intExtraToTgt)

        sidestep = System.Math.Round(BrgToExtra * 180.0 / Math.PI, 1)

        If blnTurn = False Then
            'roll left, add to total angle in offset

            Select Case dblAngleOffDeg
                Case Is < 90
                    OA1HedTGT = dblExtraHedDeg + sidestep
                Case Is = 90
                    OA1HedTGT = dblExtraHedDeg + sidestep
                Case Is > 90
                    OA1HedTGT = dblExtraHedDeg + sidestep
            End Select

        ElseIf blnTurn = True Then
            'roll right, subtract from total angle in offset

            Select Case dblAngleOffDeg
                Case Is < 90
                    OA1HedTGT = dblExtraHedDeg - sidestep
                Case Is = 90
                    OA1HedTGT = dblExtraHedDeg - sidestep
                Case Is > 90
                    OA1HedTGT = dblExtraHedDeg - sidestep
            End Select

        End If

        'keeps it positive or below 0 of 360
        If OA1HedTGT < 0 Then
            OA1HedTGT = OA1HedTGT + 360
        ElseIf OA1HedTGT >= 360 Then
            OA1HedTGT = OA1HedTGT - 360
        End If

        ' The OA1-to-target bearing is the reciprocal of the OA1 heading. The target range comes
        ' from Pythagoras over the extra-to-target leg and the PDP-to-extra distance.
        dblOA1toTGTbrg = OA1HedTGT + 180

        If dblOA1toTGTbrg < 0 Then
            dblOA1toTGTbrg = dblOA1toTGTbrg + 360
        ElseIf dblOA1toTGTbrg >= 360 Then
            dblOA1toTGTbrg = dblOA1toTGTbrg - 360
        End If


        'get some values for output
        dblOA1toTGTbrgRad = dblOA1toTGTbrg * C.DTR

        'takes Action ---> extrapoint ---> offset-point---> target
        intPDPtoTargetDist = CInt(Math.Sqrt((intExtraToTgt ^ 2) + (intPDPtoExtraDist ^ 2)))

        OA1BrgTGT = Format(dblOA1toTGTbrg, "##0.0")
        strOA1HedTGT = Format(OA1HedTGT, "##0.0")
        VRPalt = intPDPtoTargetDist
        VRPelv = intPullDownAlt

        strVRP_OA1brg = OA1BrgTGT
        strVRP_OA1hdg = strOA1HedTGT
        strVRP_OA1rng = VRPalt
        strVRP_OA1elv = VRPelv

        '------------------------------------------------------------------
        If chbOA2.CheckState = CheckState.Checked Then
            'make second attack point
            VRPoa2 = intAimOffDist
            ' With OA2 checked, the second aimpoint lies on the attack heading at the aim-off
            ' distance. Unchecked, it copies the first aimpoint's bearing and range. The elevation
            ' offset is "0" in both cases.
            OA2BrgTGT = Format(CDbl(intAttackHeadingDeg), "##0.0")
            offOA2 = "0"
        ElseIf chbOA2.CheckState = CheckState.Unchecked Then
            'change second attack waypoint with the first attack point
            VRPoa2 = VRPalt
            OA2BrgTGT = OA1BrgTGT
            offOA2 = "0"
        End If

        strVRP_OA2brg = OA2BrgTGT
        strVRP_OA2rng = VRPoa2
        strVRP_OA2elv = offOA2

        dblOA2toTGTbrg = CDbl(OA2BrgTGT)
        dblOA2toTGTbrgRad = dblOA2toTGTbrg * C.DTR

        'calculate the apex bearing
        If intAttackBrgDeg > dblOA1toTGTbrg Then
            ' The apex bearing lies halfway between the attack bearing and the OA1 bearing. For
            ' example, 100 and 130 differ by 30, which is within 50, so the apex is 115. Gaps over
            ' 50° take the wrap-around branches. If the two bearings are equal, no branch runs and
            ' dblApexbrgDeg keeps the value it already held.
            If intAttackBrgDeg - dblOA1toTGTbrg > 50.0# Then
                OA1ApxBrg = 360 - intAttackBrgDeg
                dblApexbrgDeg = intAttackBrgDeg + (System.Math.Abs(OA1ApxBrg + dblOA1toTGTbrg) / 2.0#)
                If dblApexbrgDeg >= 360 Then
                    dblApexbrgDeg = dblApexbrgDeg - 360.0#
                ElseIf dblApexbrgDeg < 360 Then

                End If

            Else
                dblApexbrgDeg = intAttackBrgDeg - (System.Math.Abs(intAttackBrgDeg - dblOA1toTGTbrg) / 2.0#)
            End If
        ElseIf intAttackBrgDeg < dblOA1toTGTbrg Then
            ' When the OA1 bearing is at least 180 and more than 180 past the attack bearing, the
            ' midpoint is measured across north. A negative result is folded back below 360
            ' afterwards.
            If dblOA1toTGTbrg - intAttackBrgDeg > 50.0# Then
                If dblOA1toTGTbrg >= 180 Then
                    If intAttackBrgDeg < dblOA1toTGTbrg - 180 Then
                        OA1ApxBrg = 360.0# - dblOA1toTGTbrg
                        dblApexbrgDeg = intAttackBrgDeg - (System.Math.Abs(OA1ApxBrg + intAttackBrgDeg) / 2.0#)
                    End If

                ElseIf dblOA1toTGTbrg > 0 Then
                    If intAttackBrgDeg > 0 Then
                        OA1ApxBrg = dblOA1toTGTbrg - intAttackBrgDeg
                        dblApexbrgDeg = intAttackBrgDeg + (System.Math.Abs(OA1ApxBrg / 2.0#))
                    ElseIf intAttackBrgDeg < 0 Then

                    End If
                End If

                If dblApexbrgDeg < 0 Then
                    dblApexbrgDeg = 360.0# - System.Math.Abs(dblApexbrgDeg)
                End If

            Else
                dblApexbrgDeg = intAttackBrgDeg + (System.Math.Abs(intAttackBrgDeg - dblOA1toTGTbrg) / 2.0#)
            End If
        End If
        ' The apex bearing is also stored in radians alongside the degree value.
        dblApexbrgRad = dblApexbrgDeg * C.DTR

    End Sub

End Class
