Partial Public Class cntTOSS
    Inherits System.Windows.Forms.UserControl

    Private Sub GetTAS()
        Dim clsPerf As New cntPerformance

        ' When a CAS or height is zero, no TAS is recomputed and the previous values remain.
        If intReleaseCAS <> 0 AndAlso intReleaseHeight <> 0 Then
            intReleaseTAS = CInt(clsPerf.TAS(intReleaseCAS, intReleaseHeight))
            lblTASval.Text = intReleaseTAS
        End If
        If intIngressCAS <> 0 AndAlso intIngressHeight <> 0 Then
            intIngressTAS = CInt(clsPerf.IngressTAS(intIngressCAS, intIngressHeight))
        End If
    End Sub

    Private Sub GetTurnRadius()
        ' With zero G the previous turn radius is kept. The same radius serves the turn onto the
        ' attack heading and the pull-up.
        If intPullingGs = 0 Then Exit Sub
        Dim clsPerf As New cntPerformance

        intTurnRadius = CInt(clsPerf.TurnRadius(intPullingGs, intIngressTAS))
    End Sub

    Private Sub Bombrange()
        If intReleaseCAS = 0 Then Exit Sub
        If intReleaseHeight = 0 Then Exit Sub
        Dim lBallistic As New clsBallistics

        ' A toss releases climbing, so the release angle goes in positive.
        intBombRange = CInt(lBallistic.Bombrange(intReleaseAngleDeg, intReleaseTAS, intReleaseHeight, strBombType))
        lblBombrangeVal.Text = intBombRange
        lblBombrangeNmVal.Text = Format(intBombRange / C.NM_TO_FT, "#0.0")
    End Sub

    ''' <summary>
    ''' The pull-up from level flight at ingress height to the release angle on the turn radius,
    ''' then a straight climb at the release angle up to the release height. MAP is the distance
    ''' from the pull-up point to the target.
    ''' </summary>
    Private Sub BasicValues()
        intPulldeg = intReleaseAngleDeg
        dblPullrad = intPulldeg * C.DTR

        ' Horizontal and vertical distance flown in the pull-up arc. For example, a 6000 ft radius
        ' and 30 deg give 3000 ft forward and 804 ft up.
        intPullX = CInt(Math.Sin(dblPullrad) * intTurnRadius)
        intPullZ = CInt((1 - Math.Cos(dblPullrad)) * intTurnRadius)

        ' Height at the end of the pull-up.
        intPosReleaseHeight = intIngressHeight + intPullZ
        intRoundPRH = CInt(Math.Round(intPosReleaseHeight / 100.0) * 100)

        ' Straight climb to the release height; none when the release height is reached in the
        ' pull-up or the release angle is 0.
        If intReleaseHeight > intPosReleaseHeight And Math.Tan(dblPullrad) > 0 Then
            intVertTrackDist = intReleaseHeight - intPosReleaseHeight
            intHorzTrackDist = CInt(intVertTrackDist / Math.Tan(dblPullrad))
        Else
            intVertTrackDist = 0
            intHorzTrackDist = 0
        End If

        intMAP = intBombRange + intPullX + intHorzTrackDist
    End Sub

    ''' <summary>
    ''' The pull-up point on the inbound line, turned off the attack bearing by the part of the
    ''' turn onto the attack heading that is left when the pull-up starts.
    ''' </summary>
    Private Sub PUP()
        intVRPPUPelv = intIngressHeight
        intVRPPUPToTgt = intMAP
        dblVRPPUPnm = intVRPPUPToTgt / C.NM_TO_FT

        ' dblTurnRad and dblDiffDeg are read by VRP, so this runs first.
        dblDiffrad = Math.Atan(intTurnRadius / intVRPPUPToTgt)
        dblTurnRad = Math.PI / 180 * intAngleOff
        dblDiffrad = Math.Sin(dblTurnRad) * dblDiffrad
        dblDiffDeg = Math.Abs(dblDiffrad * 180 / Math.PI)

        If strTurnDirection = "Left" Then
            dblVRPPUPBearingDeg = intAttackBearingDeg + dblDiffDeg
        Else
            dblVRPPUPBearingDeg = intAttackBearingDeg - dblDiffDeg
        End If
        If dblVRPPUPBearingDeg < 0 Then
            dblVRPPUPBearingDeg += 360
        ElseIf dblVRPPUPBearingDeg >= 360 Then
            dblVRPPUPBearingDeg -= 360
        End If
        dblVRPPUPHeadingDeg = dblVRPPUPBearingDeg - 180
        If dblVRPPUPHeadingDeg < 0 Then
            dblVRPPUPHeadingDeg += 360
        End If

        Dim dblPUPRad As Double = dblVRPPUPBearingDeg * C.DTR
        dblPUP(0) = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), dblPUPRad, intVRPPUPToTgt)
        dblPUP(1) = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), dblPUPRad, intVRPPUPToTgt)
        ' X is north and Y is east, with the target at the origin.
        intPUP_X = CInt(Math.Cos(dblPUPRad) * intVRPPUPToTgt)
        intPUP_Y = CInt(Math.Sin(dblPUPRad) * intVRPPUPToTgt)

        strVRP_PUPbrg = Format(dblVRPPUPBearingDeg, "##0.0")
        strVRP_PUPhdg = Format(dblVRPPUPHeadingDeg, "##0.0")
        strVRP_PUPrng = CStr(intVRPPUPToTgt)
        strVRP_PUPnm = Format(dblVRPPUPnm, "#0.0")
        strVRP_PUPelv = CStr(intVRPPUPelv)
    End Sub

    ''' <summary>
    ''' OA1 marks the pull-up point (FillLabelsBMS shows the PUP values for it).
    ''' </summary>
    Private Sub OA1()
        intOA1ToTgt = intVRPPUPToTgt
        intOA1elv = intVRPPUPelv
        dblOA1BearingDeg = dblVRPPUPBearingDeg
        dblOA1HeadingDeg = dblVRPPUPHeadingDeg
        dblOA1BearingRad = dblOA1BearingDeg * C.DTR
        dblOA1(0) = dblPUP(0)
        dblOA1(1) = dblPUP(1)
        intOA1_X = intPUP_X
        intOA1_Y = intPUP_Y

        strOA1brg = Format(dblOA1BearingDeg, "##0.0")
        strOA1toTGTrng = CStr(intOA1ToTgt)
        strVRP_OA1brg = strOA1brg
        strVRP_OA1hdg = Format(dblOA1HeadingDeg, "##0.0")
        strVRP_OA1rng = strOA1toTGTrng
        strVRP_OA1nm = Format(intOA1ToTgt / C.NM_TO_FT, "#0.0")
        strVRP_OA1elv = CStr(intOA1elv)
    End Sub

    ''' <summary>
    ''' OA2 lies on the inbound line of the attack, the OA2-to-PUP distance before the pull-up.
    ''' </summary>
    Private Sub OA2()
        intOA2ToTgt = intVRPPUPToTgt + intOA2toVRPPUPfeet
        dblOA2nm = intOA2ToTgt / C.NM_TO_FT
        intOA2elv = 0
        dblOA2BearingDeg = intAttackBearingDeg
        dblOA2HeadingDeg = intAttackHeadingDeg

        Dim dblOA2Rad As Double = dblOA2BearingDeg * C.DTR
        dblOA2(0) = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), dblOA2Rad, intOA2ToTgt)
        dblOA2(1) = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), dblOA2Rad, intOA2ToTgt)
        intOA2_X = CInt(Math.Cos(dblOA2Rad) * intOA2ToTgt)
        intOA2_Y = CInt(Math.Sin(dblOA2Rad) * intOA2ToTgt)

        strVRP_OA2brg = Format(dblOA2BearingDeg, "##0.0")
        strVRP_OA2hdg = Format(dblOA2HeadingDeg, "##0.0")
        strVRP_OA2rng = CStr(intOA2ToTgt)
        strVRP_OA2nm = Format(dblOA2nm, "#0.0")
        strVRP_OA2elv = CStr(intOA2elv)
    End Sub

    ''' <summary>
    ''' The VIP offsets from the IP steerpoint (the one before the target): bearing and range to
    ''' the target, the pull-up point, OA1 and OA2.
    ''' </summary>
    Private Sub VIPfromIP()
        Dim VIPbrg As Double = Bearing(decOrig_IP(0), decOrig_IP(1), decOrig_TGT(0), decOrig_TGT(1))
        strVIPbrg = Format(VIPbrg * C.RTD, "##0.0")
        intVIPToTgt = Distance(decOrig_IP(0), decOrig_IP(1), decOrig_TGT(0), decOrig_TGT(1))
        dblVIPnm = intVIPToTgt / C.NM_TO_FT
        strVIPrng = CStr(intVIPToTgt)
        strVIPnm = Format(intVIPToTgt / C.NM_TO_FT, "##0.0")
        intVIPelv = intIngressHeight
        strVIPelv = CStr(intVIPelv)
        dblVIPBearingDeg = VIPbrg * C.RTD
        dblVIPHeadingDeg = dblVIPBearingDeg - 180
        If dblVIPHeadingDeg < 0 Then dblVIPHeadingDeg += 360
        strVIPhdg = Format(dblVIPHeadingDeg, "##0.0")
        dblVIP(0) = decOrig_IP(0)
        dblVIP(1) = decOrig_IP(1)

        Dim VIP_PUPbrg As Double = Bearing(decOrig_IP(0), decOrig_IP(1), dblPUP(0), dblPUP(1))
        dblVIPPUPBearingDeg = VIP_PUPbrg * C.RTD
        strVIP_PUPbrg = Format(dblVIPPUPBearingDeg, "##0.0")
        intVIPPUPToTgt = Distance(decOrig_IP(0), decOrig_IP(1), dblPUP(0), dblPUP(1))
        strVIP_PUPrng = CStr(intVIPPUPToTgt)
        strVIP_PUPnm = Format(intVIPPUPToTgt / C.NM_TO_FT, "##0.0")
        intVIPPUPelv = intVRPPUPelv
        strVIP_PUPelv = CStr(intVIPPUPelv)
        dblVIPPUPHeadingDeg = dblVIPPUPBearingDeg - 180
        If dblVIPPUPHeadingDeg < 0 Then dblVIPPUPHeadingDeg += 360
        strVIP_PUPhdg = Format(dblVIPPUPHeadingDeg, "##0.0")

        Dim OA1_IP_BRG As Double = Bearing(decOrig_IP(0), decOrig_IP(1), dblOA1(0), dblOA1(1))
        strVIP_OA1brg = Format(OA1_IP_BRG * C.RTD, "##0.0")
        Dim OA1_ipRNG As Integer = Distance(decOrig_IP(0), decOrig_IP(1), dblOA1(0), dblOA1(1))
        intOA1toVIPfeet = OA1_ipRNG
        strVIP_OA1rng = CStr(OA1_ipRNG)
        strVIP_OA1nm = Format(OA1_ipRNG / C.NM_TO_FT, "##0.0")
        strVIP_OA1elv = CStr(intOA1elv)

        Dim OA2_IP_BRG As Double = Bearing(decOrig_IP(0), decOrig_IP(1), dblOA2(0), dblOA2(1))
        strVIP_OA2brg = Format(OA2_IP_BRG * C.RTD, "##0.0")
        Dim OA2_ipRNG As Integer = Distance(decOrig_IP(0), decOrig_IP(1), dblOA2(0), dblOA2(1))
        strVIP_OA2rng = CStr(OA2_ipRNG)
        strVIP_OA2nm = Format(OA2_ipRNG / C.NM_TO_FT, "##0.0")
        strVIP_OA2elv = CStr(intOA2elv)
    End Sub

    ''' <summary>
    ''' Returns the bearing from Begin to End in radians, clockwise from north. If the text of any
    ''' argument is exactly "0.000000", it is taken as unset and 0 is returned.
    ''' </summary>
    Public Function Bearing(ByVal BeginN As String, ByVal BeginE As String, ByVal EndN As String, ByVal EndE As String) As Double
        If BeginN = "0.000000" Then Return 0
        If BeginE = "0.000000" Then Return 0
        If EndN = "0.000000" Then Return 0
        If EndE = "0.000000" Then Return 0
        Dim DN1_2 As Double = CDbl(EndN) - CDbl(BeginN) 'DeltaN
        Dim DE1_2 As Double = CDbl(EndE) - CDbl(BeginE) 'DeltaE
        Dim Bearing1_2 As Double
        If DN1_2 > 0 Then
            If DE1_2 > 0 Then
                Return Math.Atan(Math.Abs(DE1_2 / DN1_2))
            Else
                Bearing1_2 = 270.0 + Math.Atan(Math.Abs(DN1_2 / DE1_2)) * C.RTD
            End If
        Else
            If DE1_2 > 0 Then
                Bearing1_2 = 90.0 + Math.Atan(Math.Abs(DN1_2 / DE1_2)) * C.RTD
            Else
                Bearing1_2 = 180.0 + Math.Atan(Math.Abs(DE1_2) / Math.Abs(DN1_2)) * C.RTD
            End If
        End If
        Return Bearing1_2 * C.DTR
    End Function

    ''' <summary>
    ''' Straight-line distance in the same units as the coordinates, rounded to whole units.
    ''' </summary>
    Public Function Distance(ByVal BeginN As String, ByVal BeginE As String, ByVal EndN As String, ByVal EndE As String) As Integer
        Dim DN1_2 As Double = Math.Abs(CDbl(EndN) - CDbl(BeginN))
        Dim DE1_2 As Double = Math.Abs(CDbl(EndE) - CDbl(BeginE))
        Return CInt(Math.Sqrt((DN1_2 ^ 2) + (DE1_2 ^ 2)))
    End Function

    ''' <summary>
    ''' Moves north by Dist along Brg (radians from north). A zero start coordinate on either axis
    ''' means unset and yields 0, and a Dist of 0 returns the start unchanged.
    ''' </summary>
    Public Function NewPos_N(ByVal BeginN As Double, ByVal BeginE As Double, ByVal Brg As Double, ByVal Dist As Integer) As Double
        If BeginN = 0 Then Return 0
        If BeginE = 0 Then Return 0
        If Dist = 0 Then Return BeginN
        Return BeginN + Math.Cos(Brg) * Dist
    End Function

    ''' <summary>
    ''' East counterpart of NewPos_N, with the same zero rules.
    ''' </summary>
    Public Function NewPos_E(ByVal BeginN As Double, ByVal BeginE As Double, ByVal Brg As Double, ByVal Dist As Integer) As Double
        If BeginN = 0 Then Return 0
        If BeginE = 0 Then Return 0
        If Dist = 0 Then Return BeginE
        Return BeginE + Math.Sin(Brg) * Dist
    End Function

End Class
