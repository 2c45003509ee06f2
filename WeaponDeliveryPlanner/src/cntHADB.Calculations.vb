' Turns the attack inputs into bomb range, aim-off distance, track-point altitude and the pull-up
' and VRP positions relative to the target, then shows them in labels and passes them on as
' navigation offsets. The inputs are dive angle, release height, calibrated and ingress speeds,
' pull-up G, tracking time, angle off and turn direction. The private methods pass results to each
' other only through shared class fields, so their order matters: GetTAS before Bombrange,
' Bombrange before BasicValues, and BasicValues and GetTurnRadius before VRPPUPCalculation, which
' leaves dblDiffDeg and dblTurnRad for VRPCalculation. A FillLabels method must run before
' SaveNavOffsets, which reads the label texts rather than the fields.
Partial Public Class cntHADB
    Inherits UserControl

    ''' <summary>
    ''' Sets the release-height trackbar range for the current dive angle, then re-syncs the value
    ''' and recomputes through ChangeReleaseHeight. The bar counts hundreds of feet, since its value
    ''' is intReleaseHeight / 100. A dive angle not in the list, such as 12, leaves the previous
    ''' range in place.
    ''' </summary>
    Private Sub TrackBarReleaseHeight()
        Select Case intDiveAngleDeg
            Case 10
                ' Example: at 30 degrees the minimum of 30 means 3000 ft and the maximum of 150
                ' means 15000 ft.
                trbReleaseHeight.Minimum = 15 'in 500 feet increments, set the range for the trackbar
                trbReleaseHeight.Maximum = 150
            Case 15
                trbReleaseHeight.Minimum = 15
                trbReleaseHeight.Maximum = 150
            Case 20
                trbReleaseHeight.Minimum = 15
                trbReleaseHeight.Maximum = 150
            Case 25
                trbReleaseHeight.Minimum = 20
                trbReleaseHeight.Maximum = 150
            Case 30
                trbReleaseHeight.Minimum = 30
                trbReleaseHeight.Maximum = 150
            Case 35
                trbReleaseHeight.Minimum = 30
                trbReleaseHeight.Maximum = 150
            Case 40
                trbReleaseHeight.Minimum = 30
                trbReleaseHeight.Maximum = 150
            Case 45
                trbReleaseHeight.Minimum = 40
                trbReleaseHeight.Maximum = 150
        End Select

        'Set position of ReleaseHeight trackbar
        If trbReleaseHeight.Value < trbReleaseHeight.Minimum Then
            trbReleaseHeight.Value = trbReleaseHeight.Minimum
        ElseIf trbReleaseHeight.Value > trbReleaseHeight.Maximum Then 'in case the dive angle changes make sure tbr is within max/min limits
            trbReleaseHeight.Value = trbReleaseHeight.Maximum
        Else
            ' A stored height of 4500 ft gives 45, which is inside the 30-degree range, so the bar
            ' moves there; 2000 ft gives 20, which is below it, so the bar drops to the minimum
            ' instead.
            If intReleaseHeight / 100 >= trbReleaseHeight.Minimum And intReleaseHeight / 100 <= trbReleaseHeight.Maximum Then
                ' The quotient is a Double and is rounded into the Integer Value, so heights that
                ' are not whole hundreds land on the nearest step.
                trbReleaseHeight.Value = intReleaseHeight / 100
            Else
                trbReleaseHeight.Value = trbReleaseHeight.Minimum
            End If
        End If

        ChangeReleaseHeight()
    End Sub

    ''' <summary>
    ''' Picks the profile picture from the turn label text; any text other than Left or Right,
    ''' including an empty label, shows the None picture.
    ''' </summary>
    Private Sub Profile()
        Select Case lblTurnVal.Text
            Case "Left"
                PicturePath = ProgramPath & "\Pictures\HADB_Left.jpg"
            Case "Right"
                PicturePath = ProgramPath & "\Pictures\HADB_Right.jpg"
            Case "None"
                PicturePath = ProgramPath & "\Pictures\HADB_None.jpg"
            Case Else
                PicturePath = ProgramPath & "\Pictures\HADB_None.jpg"
        End Select

        ' Loading the file bytes through a MemoryStream keeps the picture file from staying open
        ' behind the Image; a missing or unreadable file is reported in a message box and the old
        ' picture stays.
        Try
            If PicturePath = Nothing Then Exit Sub
            'Picture path for departure
            picProfile.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(PicturePath)))
        Catch A As Exception
            MessageBox.Show("An error has occurred with loading the correct picture! Error: " & A.Message, "HADB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Left adds the angle off to the attack heading, Right subtracts it and None keeps the heading
    ''' as it is; any other direction text is treated as Right.
    ''' </summary>
    Private Sub ApproachHed()
        'Calculate copy heading deg and bouding of it
        If strTurnDirection = "Left" Then
            intApproachHeadingDeg = intAttackHeadingDeg + intAngleOff
        ElseIf strTurnDirection = "Right" Then
            intApproachHeadingDeg = intAttackHeadingDeg - intAngleOff
        ElseIf strTurnDirection = "None" Then
            intApproachHeadingDeg = intAttackHeadingDeg
        Else
            intApproachHeadingDeg = intAttackHeadingDeg - intAngleOff
        End If

        ' A single wrap keeps the result in 0-359 as long as the angle off is within one turn; for
        ' example, heading 350, Left, 30 off gives 380, which becomes 20.
        If intApproachHeadingDeg >= 360 Then
            intApproachHeadingDeg = intApproachHeadingDeg - 360
        ElseIf intApproachHeadingDeg < 0 Then
            intApproachHeadingDeg = intApproachHeadingDeg + 360
        End If

        'Read out variables
        lblApproachHedVal.Text = intApproachHeadingDeg
    End Sub

    ''' <summary>
    ''' Skips when either CAS or release height is zero, which leaves intTAS and intIngressTAS from
    ''' the last run. The ingress speed uses intTrackPointAlt, which BasicValues sets after this
    ''' method, so it reflects the track-point altitude of the previous pass.
    ''' </summary>
    Private Sub GetTAS()
        Dim clsPerf As New cntPerformance

        If intCAS <> 0 AndAlso intReleaseHeight <> 0 Then
            intTAS = clsPerf.TAS(intCAS, intReleaseHeight)
            lblTASval.Text = intTAS
            intIngressTAS = clsPerf.IngressTAS(intIngressCAS, intTrackPointAlt)
        End If
    End Sub

    Private Sub GetTurnRadius()
        ' With zero G the previous intTurnRadius stays, and the pull-up and VRP positions go on
        ' using it.
        If intPullingGs = 0 Then Exit Sub
        Dim clsPerf As New cntPerformance

        intTurnRadius = clsPerf.TurnRadius(intPullingGs, intIngressTAS)
    End Sub

    ''' <summary>
    ''' Needs intTAS from GetTAS, since the range is computed from true airspeed; with zero CAS or
    ''' release height the old intBombRange and its label are kept.
    ''' </summary>
    Private Sub Bombrange()
        If intCAS = 0 Then Exit Sub
        If intReleaseHeight = 0 Then Exit Sub
        ' True selects the "Low" ballistic type and False selects "High".
        If blnBomb = True Then
            strBombtype = "Low"
        ElseIf blnBomb = False Then
            strBombtype = "High"
        Else
            strBombtype = "Low"
        End If
        Dim lBallistic As New clsBallistics

        ' The dive angle is passed negated, so a 30-degree dive goes in as -30.
        intBombRange = lBallistic.Bombrange(-intDiveAngleDeg, intTAS, intReleaseHeight, strBombtype) 'uses intTAS instead of intCAS
        lblBombrangeVal.Text = intBombRange
    End Sub

    ''' <summary>
    ''' Derives the along-track geometry from TAS, dive angle, tracking time, bomb range and release
    ''' height. Example: TAS 450 kt at 30 degrees gives a ground speed of 390 kt. With 5 s of
    ''' tracking that is 390 * 1.69 * 5 ≈ 3296 ft horizontal and 450 * 1.69 * 5 * 0.5 ≈ 1901 ft
    ''' vertical, so a 3000 ft release gives a track-point altitude of 4901 ft.
    ''' </summary>
    Private Sub BasicValues()
        'Calculate ground speed
        intGroundSpeed = intTAS * Math.Cos(dblDiveAngleRad)

        'Calculate horzontal tracking distance in ft (convert knots to ft/s by * 1.69)
        intHorTrackingDist = intGroundSpeed * 1.69 * intTrackingTime

        'Calculate MAP - MAP = Bombr + TrackD
        intMAP = intBombRange + intHorTrackingDist
        lblMAPVal.Text = intMAP

        'Calculate Aiming off distance (AoD) - AoD = Relh/Tan(DAdeg) - Bomb
        If dblDiveAngleRad = 0 Then dblDiveAngleRad = 1
        ' Example: 3000 ft at 30 degrees gives 3000 / 0.577 ≈ 5196 ft of ground distance, minus
        ' the bomb range; a bomb range larger than that makes the result negative.
        intAimOffDist = (intReleaseHeight / Math.Tan(dblDiveAngleRad)) - intBombRange
        lblAODval.Text = intAimOffDist
        'Calculate vertical tracking distance in ft - convert knots to ft/s by * 1.69
        intVertTrackingDist = intTAS * 1.69 * intTrackingTime * Math.Sin(dblDiveAngleRad)

        'Calculate track point altitude
        intTrackPointAlt = intReleaseHeight + intVertTrackingDist
        'Calculate attack BEARING
        intAttackBearingDeg = intAttackHeadingDeg - 180
        ' The attack bearing is the reciprocal of the attack heading, wrapped once: heading 90
        ' gives -90, which becomes 270.
        If intAttackBearingDeg < 0 Then
            intAttackBearingDeg = intAttackBearingDeg + 360
        ElseIf intAttackBearingDeg >= 360 Then
            intAttackBearingDeg = intAttackBearingDeg - 360
        End If
    End Sub

    ''' <summary>
    ''' Places the pull-up point. Its elevation is tan(dive) times the turn radius above the
    ''' track-point altitude, and its range from the target is the MAP plus one turn radius. Leaves
    ''' dblDiffDeg and dblTurnRad in fields for VRPCalculation.
    ''' </summary>
    Private Sub VRPPUPCalculation()
        'Altitude of pull-up in ft
        Dim intPPUPElvDelt As Integer
        ' Example: a 30-degree dive and a 6000 ft radius add about 3464 ft.
        intPPUPElvDelt = Math.Tan(dblDiveAngleRad) * intTurnRadius
        intVRPPUPelv = intTrackPointAlt + intPPUPElvDelt

        'Range of pull-up to IP (ft)
        'IPPPULo = Tar - (BR + STR)
        intVRPPUPToTgt = intMAP + intTurnRadius

        'Distance to pop-up in nm
        dblVRPPUPnm = intVRPPUPToTgt / dblNMtoFeet                       'Calculate location of VRPPUP WP relative to TGT

        '//============TRIGONOMETRY============\\
        Dim dblSinTrig As Double

        '// Distance & Heading from VRPPUP to target

        dblDiffrad = Math.Atan(intTurnRadius / intVRPPUPToTgt)
        ' dblDiffrad starts as the angle the turn radius subtends at the pull-up range and is then
        ' scaled by the sine of the angle off. Example: a 6000 ft radius at 20000 ft gives
        ' atan(0.3) ≈ 16.7 degrees, which is kept whole at 90 degrees off and roughly halved at
        ' 30.
        dblTurnRad = Math.PI / 180 * intAngleOff
        dblSinTrig = Math.Sin(dblTurnRad)
        dblDiffrad = dblSinTrig * dblDiffrad
        ' Abs makes the direction of the offset depend only on the turn direction below, not on
        ' the sign of the angle off.
        dblDiffDeg = Math.Abs(dblDiffrad * 180 / Math.PI)

        '// Rotate Degrees (TrackLine - Diff)
        If strTurnDirection = "Right" Then
            ' Right rotates the bearing counter-clockwise by the offset, Left rotates it clockwise
            ' and None leaves it; any other text acts as Right.
            dblVRPPUPBearingDeg = intAttackBearingDeg - dblDiffDeg
        ElseIf strTurnDirection = "Left" Then
            dblVRPPUPBearingDeg = intAttackBearingDeg + dblDiffDeg
        ElseIf strTurnDirection = "None" Then
            dblVRPPUPBearingDeg = intAttackBearingDeg
        Else
            dblVRPPUPBearingDeg = intAttackBearingDeg - dblDiffDeg
        End If

        '// Bounding Bearing Of VRP
        If dblVRPPUPBearingDeg < 0 Then
            dblVRPPUPBearingDeg = dblVRPPUPBearingDeg + 360
        ElseIf dblVRPPUPBearingDeg >= 360 Then
            dblVRPPUPBearingDeg = dblVRPPUPBearingDeg - 360
        End If

        ' The heading is the reciprocal of the bearing from the target.
        dblVRPPUPHeadingDeg = dblVRPPUPBearingDeg - 180

        '// Bounding heading  of VRP (Backwards on the inbound tracking line)

        If dblVRPPUPHeadingDeg < 0 Then
            dblVRPPUPHeadingDeg = dblVRPPUPHeadingDeg + 360
        ElseIf dblVRPPUPHeadingDeg >= 360 Then
            dblVRPPUPHeadingDeg = dblVRPPUPHeadingDeg - 360
        End If

        Dim dblVRPPUPRad As Double
        dblVRPPUPRad = dblVRPPUPBearingDeg * C.DTR
        ' Y takes the NewPos_N result and X takes the NewPos_E result, both measured from
        ' decOrig_TGT along the bearing in radians for intVRPPUPToTgt feet.
        dblPUP.Y = NewPos_N(decOrig_TGT.X, decOrig_TGT.Y, dblVRPPUPRad, intVRPPUPToTgt)
        dblPUP.X = NewPos_E(decOrig_TGT.X, decOrig_TGT.Y, dblVRPPUPRad, intVRPPUPToTgt)
    End Sub

    ''' <summary>
    ''' Places the VRP as the corner of a right triangle. One leg is the pull-up range projected by
    ''' the angle off. The other leg is the perpendicular projection plus the turn's lateral offset
    ''' and intVRPtoVRPPUPfeet. Needs intVRPPUPToTgt, dblTurnRad and intAttackBearingDeg from the
    ''' earlier methods.
    ''' </summary>
    Private Sub VRPCalculation()
        Dim dblNewAttackAngel As Double
        Dim dblTarPull As Double
        Dim dblDiff As Double
        Dim dblTempAtk As Double
        Dim dblDegrees As Double
        Dim blVRPAng As Double

        '// Angular difference between Tactical Heading & VRP-PUP/IP Rel To Target
        dblDegrees = 90 - intAngleOff
        ' Because this is 90 minus the angle off, the cosine below equals the sine of the angle
        ' off and the sine equals its cosine.
        blVRPAng = C.DTR * dblDegrees
        dblDiff = 180 - (180 - intAngleOff) - dblDiffDeg
        dblTarPull = C.DTR * dblDiff

        '//----------Initial Quadrant Positions--------\\
        Dim intYdistance As Integer
        Dim intXdistance As Integer
        Dim intVRPDistance As Integer

        intYdistance = Math.Abs(Math.Cos(blVRPAng) * intVRPPUPToTgt)

        intXdistance = Math.Abs(Math.Sin(blVRPAng) * intVRPPUPToTgt) + (Math.Sin(dblTurnRad) * intTurnRadius)
        intVRPDistance = intXdistance + intVRPtoVRPPUPfeet

        ' Example at 90 degrees off: a pull-up range of 20000 ft and a radius of 6000 ft give legs
        ' of 20000 and 6000 ft, and adding 12000 ft VRP-to-pull-up makes 18000 ft. The VRP is then
        ' sqrt(20000² + 18000²) ≈ 26907 ft from the target.
        intVRPToTgt = Math.Sqrt((intYdistance ^ 2) + (intVRPDistance ^ 2))
        dblVRPnm = intVRPToTgt / dblNMtoFeet                              'Distance from VRP to TGT in nm

        '// Where we are moving from towards where we are moving to
        dblTempAtk = Math.Atan(intYdistance / intVRPDistance)
        ' Continuing the example, atan(20000 / 18000) ≈ 48.0 degrees, so the rotation is 90 - 48.0
        ' - 0 = 42.0 degrees, and a Right turn from attack bearing 270 gives a VRP bearing of
        ' 228.0.
        dblNewAttackAngel = Math.Abs(dblTempAtk * 180 / Math.PI)

        '// Rotate Degrees (Tacitical - Diff)
        If strTurnDirection = "Right" Then
            ' As for the pull-up point, any direction text other than Left or None rotates as
            ' Right.
            dblVRPBearingDeg = intAttackBearingDeg - (90 - dblNewAttackAngel - dblDegrees)
        ElseIf strTurnDirection = "Left" Then
            dblVRPBearingDeg = intAttackBearingDeg + (90 - dblNewAttackAngel - dblDegrees)
        ElseIf strTurnDirection = "None" Then
            dblVRPBearingDeg = intAttackBearingDeg
        Else
            dblVRPBearingDeg = intAttackBearingDeg - (90 - dblNewAttackAngel - dblDegrees)
        End If

        '// Bounding Bearing Of VRP
        If dblVRPBearingDeg < 0 Then
            dblVRPBearingDeg = dblVRPBearingDeg + 360
        ElseIf dblVRPBearingDeg >= 360 Then
            dblVRPBearingDeg = dblVRPBearingDeg - 360
        End If

        dblVRPHeadingDeg = dblVRPBearingDeg - 180

        '// Bounding heading of VRP (Backwards on the inbound tracking line)
        If dblVRPHeadingDeg < 0 Then
            dblVRPHeadingDeg = dblVRPHeadingDeg + 360
        ElseIf dblVRPHeadingDeg >= 360 Then
            dblVRPHeadingDeg = dblVRPHeadingDeg - 360
        End If

        Dim dblVRPRad As Double
        dblVRPRad = dblVRPBearingDeg * C.DTR
        ' Uses the same placement from the target origin as the pull-up point, at intVRPToTgt
        ' feet.
        dblVRP.Y = NewPos_N(decOrig_TGT.X, decOrig_TGT.Y, dblVRPRad, intVRPToTgt)
        dblVRP.X = NewPos_E(decOrig_TGT.X, decOrig_TGT.Y, dblVRPRad, intVRPToTgt)
    End Sub

    ''' <summary>
    ''' OA1 lies on the attack bearing at the bomb range from the target.
    ''' </summary>
    Private Sub OA1()
        Dim dblRad As Double

        dblRad = intAttackBearingDeg * C.DTR
        dblOA1.Y = NewPos_N(decOrig_TGT.X, decOrig_TGT.Y, dblRad, intBombRange)
        dblOA1.X = NewPos_E(decOrig_TGT.X, decOrig_TGT.Y, dblRad, intBombRange)
    End Sub

    ''' <summary>
    ''' OA2 lies on the attack heading, opposite to OA1, at the aim-off distance.
    ''' </summary>
    Private Sub OA2()
        Dim dblRad As Double

        dblRad = intAttackHeadingDeg * C.DTR
        dblOA2.Y = NewPos_N(decOrig_TGT.X, decOrig_TGT.Y, dblRad, intAimOffDist)
        dblOA2.X = NewPos_E(decOrig_TGT.X, decOrig_TGT.Y, dblRad, intAimOffDist)
    End Sub

    ''' <summary>
    ''' Slant range is the hypotenuse of the pull-up range and elevation; for example, 20000 ft and
    ''' 8000 ft give sqrt(464000000) ≈ 21541 ft, shown in nm to one decimal.
    ''' </summary>
    Private Sub TheWheel()
        '// Slant Range
        intSlantRangeFeet = Math.Sqrt((intVRPPUPToTgt) ^ 2 + intVRPPUPelv ^ 2)
        dblSlantRangeNm = intSlantRangeFeet / dblNMtoFeet
        lblWheelRad.Text = intVRPPUPToTgt
        lblSlantRangeFeet.Text = intSlantRangeFeet
        lblSlantRangeNm.Text = Format(dblSlantRangeNm, "#0.0")
        lblWheelElv.Text = intVRPPUPelv
    End Sub

    ''' <summary>
    ''' Fills the VRP, pull-up, OA1 and OA2 rows. It differs from FillLabelsAF only in the pull-up
    ''' bearing column, which here shows dblVRPPUPBearingDeg. It also copies the pull-up elevation
    ''' into intIngressAlt.
    ''' </summary>
    Private Sub FillLabelsBMS()

        lblVRPwp.Text = numWaypoint.Value
        lblVRPbrg.Text = Format(dblVRPBearingDeg, "##0.0")
        lblVRPrng.Text = intVRPToTgt

        '// Set Release height to Height At PUP-IP
        lblVRPelv.Text = intVRPPUPelv
        lblVRPnm.Text = Format(intVRPToTgt * C.FT_TO_NM, "#0.0")

        '// VRP to VRPPUP
        lblVRPPUPwp.Text = numWaypoint.Value
        lblVRPPUPbrg.Text = Format(dblVRPPUPBearingDeg, "##0.0")
        lblVRPPUPrng.Text = intVRPPUPToTgt
        lblVRPPUPelv.Text = intVRPPUPelv
        lblPUPnm.Text = Format(intVRPPUPToTgt * C.FT_TO_NM, "#0.0")

        '// VRPOA1
        lblVRPOA1wp.Text = numWaypoint.Value
        lblOA1brg.Text = Format(intAttackBearingDeg, "##0.0")
        lblOA1rng.Text = intBombRange
        lblOA1elv.Text = intReleaseHeight
        lblOA1nm.Text = Format(intBombRange * C.FT_TO_NM, "#0.0")

        '// VRPOA2
        lblVRPOA2wp.Text = numWaypoint.Value
        lblOA2brg.Text = Format(intAttackHeadingDeg, "##0.0")
        lblOA2rng.Text = intAimOffDist
        ' OA2 always shows an elevation of 0 in both label sets.
        lblOA2elv.Text = 0
        lblOA2nm.Text = Format(intAimOffDist * C.FT_TO_NM, "#0.0")

        '// ExternalAlt
        intIngressAlt = intVRPPUPelv
        lblAdvIngAltVal.Text = intIngressAlt
    End Sub

    ''' <summary>
    ''' Fills the same rows as FillLabelsBMS, except that the pull-up row shows the reciprocal
    ''' heading dblVRPPUPHeadingDeg.
    ''' </summary>
    Private Sub FillLabelsAF()
        '// VRP
        lblVRPwp.Text = numWaypoint.Value
        lblVRPbrg.Text = Format(dblVRPBearingDeg, "##0.0")
        lblVRPrng.Text = intVRPToTgt

        '// Set Release height to Height At PUP-IP
        lblVRPelv.Text = intVRPPUPelv
        lblVRPnm.Text = Format(intVRPToTgt * C.FT_TO_NM, "#0.0")

        '// VRP to VRPPUP
        lblVRPPUPwp.Text = numWaypoint.Value
        lblVRPPUPbrg.Text = Format(dblVRPPUPHeadingDeg, "##0.0")
        lblVRPPUPrng.Text = intVRPPUPToTgt
        lblVRPPUPelv.Text = intVRPPUPelv
        lblPUPnm.Text = Format(intVRPPUPToTgt * C.FT_TO_NM, "#0.0")
        '// VRPOA1
        lblVRPOA1wp.Text = numWaypoint.Value
        lblOA1brg.Text = Format(intAttackBearingDeg, "##0.0")
        lblOA1rng.Text = intBombRange
        lblOA1elv.Text = intReleaseHeight
        lblOA1nm.Text = Format(intBombRange * C.FT_TO_NM, "#0.0")
        '// VRPOA2
        lblVRPOA2wp.Text = numWaypoint.Value
        lblOA2brg.Text = Format(intAttackHeadingDeg, "##0.0")
        lblOA2rng.Text = intAimOffDist
        lblOA2elv.Text = 0
        lblOA2nm.Text = Format(intAimOffDist * C.FT_TO_NM, "#0.0")

        '// ExternalAlt
        intIngressAlt = intVRPPUPelv
        lblAdvIngAltVal.Text = intIngressAlt
    End Sub

    ''' <summary>
    ''' Compares the sight line angle, atan(release height / bomb range), with the dive angle in
    ''' thousandths of a radian; 260 or more shows NO in red. Example: 3000 ft over 4000 ft is
    ''' atan(0.75) ≈ 0.644 rad, and subtracting 0.524 for 30 degrees gives 120, so the label shows
    ''' YES in lime.
    ''' </summary>
    Private Sub SightDepression()
        Dim dblSightAngle As Double
        Dim intDepression As Integer

        ' Any exception leaves the label as it was, with no message.
        Try
            'Depression of the sight from horizontal
            dblSightAngle = Math.Atan(intReleaseHeight / intBombRange)  'BR 4310 Launch Planning 3-2

            'calculate the thousand mills between AD and Sightdepression
            intDepression = (dblSightAngle - dblDiveAngleRad) * 1000

            If intDepression >= 260 Then
                lblTargetHUDval.Text = "NO"
                lblTargetHUDval.BackColor = Color.Red
            Else
                lblTargetHUDval.Text = "YES"
                lblTargetHUDval.BackColor = Color.Lime
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Copies the offsets into fclsMain.HADBNavOffsets and only then calls
    ''' fclsMain.cntDTC.Profiles, so every field is set before Profiles runs. VIP, VIPPUP, OA1_1 and
    ''' OA2_1 sit on the waypoint before numWaypoint with zero bearing, range and elevation. VRP,
    ''' VRPPUP, OA1_2 and OA2_2 sit on numWaypoint and take their values from the label texts.
    ''' </summary>
    Private Sub SaveNavOffsets()
        Dim intDataModeHADB As Integer = 2
        Dim VIP_OFF As String = "VIP=" & numWaypoint.Value - 1 & ",0,0,0"
        Dim OA1_1_OFF As String = "OA1-" & numWaypoint.Value - 1 & "=0,0,0"
        Dim OA1_2_OFF As String = "OA1-" & numWaypoint.Value & "=" & lblOA1brg.Text & "," & lblOA1rng.Text & "," & lblOA1elv.Text
        Dim VIPPUP_OFF As String = "VIPPUP=" & numWaypoint.Value - 1 & ",0,0,0"
        Dim OA2_1_OFF As String = "OA2-" & numWaypoint.Value - 1 & "=0,0,0"
        Dim OA2_2_OFF As String = "OA2-" & numWaypoint.Value & "=" & lblOA2brg.Text & "," & lblOA2rng.Text & "," & lblOA2elv.Text
        Dim VRP_OFF As String = "VRP=" & numWaypoint.Value & "," & lblVRPbrg.Text & "," & lblVRPrng.Text & "," & lblVRPelv.Text
        Dim VRPPUP_OFF As String = "VRPPUP=" & numWaypoint.Value & "," & lblVRPPUPbrg.Text & "," & lblVRPPUPrng.Text & "," & lblVRPPUPelv.Text

        fclsMain.HADBNavOffsets.Modesel = intDataModeHADB
        fclsMain.HADBNavOffsets.VIP.Stpt = numWaypoint.Value - 1
        fclsMain.HADBNavOffsets.VIP.Bearing = 0
        fclsMain.HADBNavOffsets.VIP.Range = 0
        fclsMain.HADBNavOffsets.VIP.Elv = 0
        fclsMain.HADBNavOffsets.VIPPUP.Stpt = numWaypoint.Value - 1
        fclsMain.HADBNavOffsets.VIPPUP.Bearing = 0
        fclsMain.HADBNavOffsets.VIPPUP.Range = 0
        fclsMain.HADBNavOffsets.VIPPUP.Elv = 0
        fclsMain.HADBNavOffsets.VRP.Stpt = numWaypoint.Value
        fclsMain.HADBNavOffsets.VRP.Bearing = lblVRPbrg.Text
        fclsMain.HADBNavOffsets.VRP.Range = lblVRPrng.Text
        fclsMain.HADBNavOffsets.VRP.Elv = lblVRPelv.Text
        fclsMain.HADBNavOffsets.VRPPUP.Stpt = numWaypoint.Value
        fclsMain.HADBNavOffsets.VRPPUP.Bearing = lblVRPPUPbrg.Text
        fclsMain.HADBNavOffsets.VRPPUP.Range = lblVRPPUPrng.Text
        fclsMain.HADBNavOffsets.VRPPUP.Elv = lblVRPPUPelv.Text
        fclsMain.HADBNavOffsets.OA1_1.Stpt = numWaypoint.Value - 1
        fclsMain.HADBNavOffsets.OA1_1.Bearing = 0
        fclsMain.HADBNavOffsets.OA1_1.Range = 0
        fclsMain.HADBNavOffsets.OA1_1.Elv = 0
        fclsMain.HADBNavOffsets.OA2_1.Stpt = numWaypoint.Value - 1
        fclsMain.HADBNavOffsets.OA2_1.Bearing = 0
        fclsMain.HADBNavOffsets.OA2_1.Range = 0
        fclsMain.HADBNavOffsets.OA2_1.Elv = 0
        fclsMain.HADBNavOffsets.OA1_2.Stpt = numWaypoint.Value
        fclsMain.HADBNavOffsets.OA1_2.Bearing = lblOA1brg.Text
        fclsMain.HADBNavOffsets.OA1_2.Range = lblOA1rng.Text
        fclsMain.HADBNavOffsets.OA1_2.Elv = lblOA1elv.Text
        fclsMain.HADBNavOffsets.OA2_2.Stpt = numWaypoint.Value
        fclsMain.HADBNavOffsets.OA2_2.Bearing = lblOA2brg.Text
        fclsMain.HADBNavOffsets.OA2_2.Range = lblOA2rng.Text
        fclsMain.HADBNavOffsets.OA2_2.Elv = lblOA2elv.Text

        fclsMain.cntDTC.Profiles()
    End Sub

    ''' <summary>
    ''' Overwrites HADB.txt in the program folder with strDocument; if the file cannot be created or
    ''' written, a message box shows the exception text and nothing else happens.
    ''' </summary>
    Private Sub WriteTextFile()
        Dim fname As String = ProgramPath & "\HADB.txt"

        Try
            Using writer As System.IO.StreamWriter = System.IO.File.CreateText(fname)
                writer.Write(strDocument)
                writer.Flush()
                writer.Close()
            End Using
        Catch ex As Exception
            MsgBox("File could not be created or written to." & vbCrLf & _
                    "Please verify that the fName is correct, and that you have write permissions for the desired directory." & _
                    vbCrLf & vbCrLf & _
                    "Exception: " & ex.Message)
        End Try
    End Sub
End Class
