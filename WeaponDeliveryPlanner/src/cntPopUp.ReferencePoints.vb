' Computes reference points on a flat north/east grid around a target and an IP, with distances in
' feet, and fills the control's display strings with bearing, heading, range and elevation for
' each point. NewPos_N and NewPos_E project a point from a start position along a bearing in
' radians, clockwise from north, for a whole-number distance. Bearing and Distance measure between
' two positions passed as text. FixedPoints places Map, AOD, Apex, OA1 and OA2 from the target.
' VRP_Type1 or VRP_Type2 places a VRP and its PUP point, writing the same strVRP fields and
' dblVRP, and VIP_Type1 or VIP_Type2 then measures from the IP. The VIP routines read OA1, OA2 and
' the PUP array of the matching type, so FixedPoints and the matching VRP routine must run first,
' and whichever type runs last leaves its values in the shared fields.
Imports System.Drawing.Drawing2D
Partial Public Class cntPopUp
    Inherits UserControl


#Region "Variables"

#End Region


    ''' <summary>
    ''' Projects each fixed point from decOrig_TGT, so the bearings in radians and the distances
    ''' must already be set. A zero target north or east gives 0 for every coordinate, and a zero
    ''' distance leaves a point on the target.
    ''' </summary>
    Private Sub FixedPoints()
        Map.X = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), dblAttackBrgRad, intMAP)
        Map.Y = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), dblAttackBrgRad, intMAP)
        AOD.X = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), dblAttackHeadingRad, intAimOffDist)
        AOD.Y = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), dblAttackHeadingRad, intAimOffDist)
        ' Apex lies halfway between the MAP and PDP distances, and the result is rounded to a
        ' whole number when stored: 10001 and 20000 give 15000.5, which is stored as 15000 (round
        ' half to even).
        Dim Length As Integer = ((intMAP + intPDPtoTargetDist) / 2)
        Apex.X = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), dblApexbrgRad, Length)
        Apex.Y = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), dblApexbrgRad, Length)
        OA1.X = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), dblOA1toTGTbrgRad, intPDPtoTargetDist)
        OA1.Y = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), dblOA1toTGTbrgRad, intPDPtoTargetDist)
        ' strVRP_OA2rng is text and is converted to the Integer distance parameter on this call,
        ' so it must hold numeric text.
        OA2.X = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), dblOA2toTGTbrgRad, strVRP_OA2rng)
        OA2.Y = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), dblOA2toTGTbrgRad, strVRP_OA2rng)
    End Sub


    ''' <summary>
    ''' Returns the bearing from the begin point to the end point in radians, clockwise from north
    ''' over 0 to 2π. It takes the arctangent of the deltas inside one quadrant and adds that
    ''' quadrant's base angle. If any argument's text is exactly "0.000000" the result is 0.
    ''' </summary>
    Public Function Bearing(ByVal BeginN As String, ByVal BeginE As String, ByVal EndN As String, ByVal EndE As String) As Double
        If BeginN = "0.000000" Then
            Bearing = 0
        ElseIf BeginE = "0.000000" Then
            Bearing = 0
        ElseIf EndN = "0.000000" Then
            Bearing = 0
        ElseIf EndE = "0.000000" Then
            Bearing = 0
        Else
            Dim DN1_2 As Double 'DeltaN
            Dim DE1_2 As Double 'DeltaE
            ' The mixed text subtraction converts both operands to numbers. A positive DN1_2 means
            ' the end point is north of the begin point, and a positive DE1_2 means it is east.
            DN1_2 = EndN - BeginN
            DE1_2 = EndE - BeginE
            Dim Northern As Boolean
            Dim Eastern As Boolean
            Dim Bearing1_2rad As Double
            Dim Bearing1_2 As Double
            ' Northern is True when the end is level or south (DN1_2 <= 0), and Eastern is True
            ' when it is level or west (DE1_2 <= 0), so the flags mark the south and west halves.
            If DN1_2 > 0 Then
                Northern = False
            Else
                Northern = True
            End If
            If DE1_2 > 0 Then
                Eastern = False
            Else
                Eastern = True
            End If

            ' South-west quadrant: the angle from south toward west plus 180 degrees, so DN1_2 =
            ' -100 and DE1_2 = -100 give atan(1) = 45, which becomes 225 degrees. When both deltas
            ' are zero, 0/0 makes the result NaN.
            If Northern = True Then
                If Eastern = True Then
                    Bearing1_2rad = Math.Atan(Math.Abs(DE1_2) / Math.Abs(DN1_2))
                    Bearing1_2 = Bearing1_2rad * C.RTD
                    Bearing1_2 = 180.0 + Bearing1_2
                    Bearing1_2rad = Bearing1_2 * C.DTR
                ElseIf Eastern = False Then
                    Bearing1_2rad = Math.Atan(Math.Abs(DN1_2 / DE1_2))
                    Bearing1_2 = Bearing1_2rad * C.RTD
                    Bearing1_2 = 90.0 + Bearing1_2
                    Bearing1_2rad = Bearing1_2 * C.DTR
                End If
            ElseIf Northern = False Then
                ' North-west quadrant: the angle from west toward north plus 270 degrees, so DN1_2
                ' = 100 and DE1_2 = -100 give 315. Due north (DE1_2 = 0) divides by zero, and atan
                ' of infinity is 90 degrees, so the result is 360 degrees (2π) rather than 0.
                If Eastern = True Then
                    Bearing1_2rad = Math.Atan(Math.Abs(DN1_2 / DE1_2))
                    Bearing1_2 = Bearing1_2rad * C.RTD
                    Bearing1_2 = 270.0 + Bearing1_2
                    Bearing1_2rad = Bearing1_2 * C.DTR
                ElseIf Eastern = False Then
                    Bearing1_2rad = Math.Atan(Math.Abs(DE1_2 / DN1_2))
                End If
            End If
            Bearing = Bearing1_2rad
        End If
    End Function
    ''' <summary>
    ''' Straight-line grid distance: deltas of 300 and 400 give 500. Storing the square root in an
    ''' Integer rounds it to a whole number, so the one-decimal Math.Round after it leaves the value
    ''' unchanged. Text arguments are converted by the subtraction.
    ''' </summary>
    Public Function Distance(ByVal BeginN As String, ByVal BeginE As String, ByVal EndN As String, ByVal EndE As String) As Integer
        Dim DN1_2 As Double
        DN1_2 = Math.Abs(EndN - BeginN)
        Dim DE1_2 As Double
        DE1_2 = Math.Abs(EndE - BeginE)
        Dim Distance1_2 As Integer
        Distance1_2 = Math.Sqrt((DN1_2 ^ 2) + (DE1_2 ^ 2))
        Distance1_2 = Math.Round(Distance1_2, 1)
        Return Distance1_2

    End Function
    ''' <summary>
    ''' Northing reached by moving Dist along Brg: BeginN + cos(Brg) * Dist, so 1000 with Brg = π/3
    ''' and Dist = 2000 gives 2000. A zero begin north or east returns 0, because the "0.000000"
    ''' text converts to 0.0. A zero Dist returns BeginN unchanged, and because Dist is an Integer,
    ''' fractional distances are rounded on the call.
    ''' </summary>
    Public Function NewPos_N(ByVal BeginN As Double, ByVal BeginE As Double, ByVal Brg As Double, ByVal Dist As Integer) As Double
        If BeginN = 0 Then
            NewPos_N = "0.000000"
        ElseIf BeginE = 0 Then
            NewPos_N = "0.000000"
        Else
            If Dist = 0 Then
                NewPos_N = BeginN
            Else
                Dim DN1_2 As Double
                DN1_2 = (Math.Cos(Brg) * Dist)
                NewPos_N = (BeginN + DN1_2)
            End If
        End If
    End Function
    ''' <summary>
    ''' Easting counterpart using the sine, with the same zero rules: BeginE 5000, Brg π/2 and Dist
    ''' 1000 give 6000. Callers pair it with NewPos_N, passing the same arguments, to get one point.
    ''' </summary>
    Public Function NewPos_E(ByVal BeginN As Double, ByVal BeginE As Double, ByVal Brg As Double, ByVal Dist As Integer) As Double
        If BeginN = 0 Then
            NewPos_E = "0.000000"
        ElseIf BeginE = 0 Then
            NewPos_E = "0.000000"
        Else
            If Dist = 0 Then
                NewPos_E = BeginE
            Else
                Dim DE1_2 As Double
                DE1_2 = (Math.Sin(Brg) * Dist)
                NewPos_E = (BeginE + DE1_2)
            End If
        End If
    End Function


    ''' <summary>
    ''' Places the type 1 VRP and its PUP point on one line from the target, along the reciprocal of
    ''' the VRP heading, at TypeFt and intActionToTgt respectively, and writes their display
    ''' strings.
    ''' </summary>
    Private Sub VRP_Type1()
        Dim Angle1VRP As Double
        Dim Angle2VRP As Double
        Dim DiffAngle As Integer
        ' The heading adds the angle off and subtracts the offset, or the reverse, depending on
        ' blnTurn. Attack heading 90, angle off 30 and offset 10 give 110 when blnTurn is 0 and 70
        ' in the other branch. Each wrap adds or subtracts 360 only once, so only values within
        ' one turn of the range end up in 0 to 360.
        If blnTurn = 0 Then
            Angle1VRP = (intAttackHeadingDeg + dblAngleOffDeg) - dblOffsetAngleDeg  'VRP heading
            If Angle1VRP >= 0 And Angle1VRP < 360 Then

            ElseIf Angle1VRP < 0 Then
                Angle1VRP = Angle1VRP + 360
            ElseIf Angle1VRP >= 360 Then
                Angle1VRP = Angle1VRP - 360
            End If
            ' Angle2VRP is the reciprocal of the heading (110 gives 290) and becomes the bearing
            ' from the target to the VRP.
            Angle2VRP = Angle1VRP + 180
            If Angle2VRP >= 0 And Angle2VRP < 360 Then

            ElseIf Angle2VRP < 0 Then
                Angle2VRP = Angle2VRP + 360
            ElseIf Angle2VRP >= 360 Then
                Angle2VRP = Angle2VRP - 360
            End If
            If dblPullHeading > Angle1VRP Then
                DiffAngle = dblPullHeading - Angle1VRP
            ElseIf dblPullHeading < Angle1VRP Then
                DiffAngle = Angle1VRP - dblPullHeading
            End If
            Dim RadianAngle As Double
            RadianAngle = 0.01745329251994329576923690768489 * DiffAngle

        ElseIf blnTurn = True Then
            Angle1VRP = (intAttackHeadingDeg - dblAngleOffDeg) + dblOffsetAngleDeg
            If Angle1VRP >= 0 And Angle1VRP < 360 Then

            ElseIf Angle1VRP < 0 Then
                Angle1VRP = Angle1VRP + 360
            ElseIf Angle1VRP >= 360 Then
                Angle1VRP = Angle1VRP - 360
            End If
            Angle2VRP = Angle1VRP + 180
            If Angle2VRP >= 0 And Angle2VRP < 360 Then

            ElseIf Angle2VRP < 0 Then
                Angle2VRP = Angle2VRP + 360
            ElseIf Angle2VRP >= 360 Then
                Angle2VRP = Angle2VRP - 360
            End If
            If dblPullHeading > Angle1VRP Then
                DiffAngle = dblPullHeading - Angle1VRP
            ElseIf dblPullHeading < Angle1VRP Then
                DiffAngle = Angle1VRP - dblPullHeading
            End If
            Dim RadianAngle As Double
            RadianAngle = 0.01745329251994329576923690768489 * DiffAngle
        End If

        Dim VRPbrg As Double  'VRP Brg
        Dim VRPbrg_rad As Double
        ' Using the reciprocal as the bearing places the VRP so that flying Angle1VRP from it
        ' leads to the target.
        VRPbrg = Angle2VRP
        VRPbrg_rad = VRPbrg * C.DTR
        Dim VRPNm As Double
        VRPNm = intActionToTgt / C.NM_TO_FT 'convert feet to nm

        Dim TypeFt As Integer
        Dim TypeNm As Double

        ' Case 0 doubles intActionToTgt, and cases 1 to 5 add 1 to 5 nautical miles in feet, so
        ' intActionToTgt = 12000 with case 0 gives TypeFt = 24000. Any other switch value leaves
        ' TypeFt and TypeNm at 0, which puts the VRP on the target.
        Select Case intVIPtoPUPswitch
            Case 0 '2 NM
                TypeFt = intActionToTgt * 2
                TypeNm = TypeFt / C.NM_TO_FT
            Case 1 '3 NM
                TypeFt = intActionToTgt + (1 * C.NM_TO_FT)
                TypeNm = TypeFt / C.NM_TO_FT
            Case 2 '4NM
                TypeFt = intActionToTgt + (2 * C.NM_TO_FT)
                TypeNm = TypeFt / C.NM_TO_FT
            Case 3 '5NM
                TypeFt = intActionToTgt + (3 * C.NM_TO_FT)
                TypeNm = TypeFt / C.NM_TO_FT
            Case 4 '6NM
                TypeFt = intActionToTgt + (4 * C.NM_TO_FT)
                TypeNm = TypeFt / C.NM_TO_FT
            Case 5 '7NM
                TypeFt = intActionToTgt + (5 * C.NM_TO_FT)
                TypeNm = TypeFt / C.NM_TO_FT
        End Select


        strVRPbrg = Format(VRPbrg, "##0.0")
        strVRPhdg = Format(Angle1VRP, "##0.0")
        ' Range and elevation fields take the raw integers converted to text, while bearing,
        ' heading and nautical-mile fields are formatted to one decimal.
        strVRPrng = TypeFt
        strVRPnm = Format(TypeNm, "##0.0")
        strVRPelv = intIngressAlt
        strVRP_PUPbrg = Format(VRPbrg, "##0.0")
        strVRP_PUPhdg = Format(Angle1VRP, "##0.0")
        strVRP_PUPrng = intActionToTgt
        strVRP_PUPnm = Format(VRPNm, "##0.0")
        strVRP_PUPelv = intIngressAlt

        ' dblVRP keeps a copy of this point and is also written by VRP_Type2, so it holds
        ' whichever type ran last.
        dblT1_VRP(0) = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), VRPbrg_rad, TypeFt)
        dblT1_VRP(1) = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), VRPbrg_rad, TypeFt)

        dblVRP(0) = dblT1_VRP(0)
        dblVRP(1) = dblT1_VRP(1)

        Dim VIPbrg As Double
        Dim VIPbrg_rad As Double
        VIPbrg = Angle2VRP
        VIPbrg_rad = VIPbrg * C.DTR
        ' The PUP point uses the same bearing but the distance intActionToTgt, so for positive
        ' distances it lies between the VRP and the target.
        dblT1_VRPPUP(0) = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), VIPbrg_rad, intActionToTgt)
        dblT1_VRPPUP(1) = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), VIPbrg_rad, intActionToTgt)
    End Sub
    ''' <summary>
    ''' Builds the type 2 points from right triangles whose legs run along the pull-up line and
    ''' across it by intExtraToTgt. The hypotenuse gives the range from the target, and the leg
    ''' ratio gives the angle turned off dblPullHeading. It also updates the shared field
    ''' intIngressAltDist.
    ''' </summary>
    Private Sub VRP_Type2()
        'VRPs to Tgt
        intIngressAltDist = intIngressAlt / Math.Tan(dblClimbAngleRad)
        Dim dblVRPAngleDeg As Double
        Dim VRPtoTgtDistIntermediate As Integer
        Dim VRP2Angle As Double
        Dim Brg2Angle As Double
        Dim Brg2 As Double
        Dim VRP2FromPDPtoTgt As Integer
        Dim VRP2PDPtoTgtdistanceInt1 As Integer
        Dim VRP2PDPtoTgtdistanceInt2 As Integer
        Dim VRPAngle As Double
        Dim VRPIngressDist As Integer
        Dim dblVRP_VIP_NM As Double
        Dim dAlpha As Double
        VRP2PDPtoTgtdistanceInt1 = intPupToPDP - intIngressAltDist
        ' All three cases add intPDPtoExtraDist, so the result does not depend on the angle off.
        ' Only a NaN angle matches no case, and it leaves the leg at 0.
        Select Case dblAngleOffDeg
            Case Is < 90
                VRP2PDPtoTgtdistanceInt2 = VRP2PDPtoTgtdistanceInt1 + intPDPtoExtraDist
            Case 90
                VRP2PDPtoTgtdistanceInt2 = VRP2PDPtoTgtdistanceInt1 + intPDPtoExtraDist
            Case Is > 90
                VRP2PDPtoTgtdistanceInt2 = VRP2PDPtoTgtdistanceInt1 + intPDPtoExtraDist
        End Select
        ' First triangle: legs of 4000 and 3000 give 5000 and 36.87 degrees. The angle is
        ' subtracted from dblPullHeading when blnTurn is 0, added otherwise, and the result is
        ' wrapped once into 0 to 360.
        VRPtoTgtDistIntermediate = Math.Sqrt((VRP2PDPtoTgtdistanceInt2 ^ 2) + (intExtraToTgt ^ 2))
        dAlpha = Math.Atan(intExtraToTgt / VRP2PDPtoTgtdistanceInt2)
        VRPAngle = dAlpha * 180 / Math.PI
        If blnTurn = 0 Then
            dblVRPAngleDeg = dblPullHeading - VRPAngle
            If dblVRPAngleDeg >= 0 And dblVRPAngleDeg < 360 Then

            ElseIf dblVRPAngleDeg < 0 Then
                dblVRPAngleDeg = 360 + dblVRPAngleDeg
            ElseIf dblVRPAngleDeg >= 360 Then
                dblVRPAngleDeg = dblVRPAngleDeg - 360
            End If

        ElseIf blnTurn = True Then
            dblVRPAngleDeg = dblPullHeading + VRPAngle
            If dblVRPAngleDeg >= 0 And dblVRPAngleDeg < 360 Then

            ElseIf dblVRPAngleDeg < 0 Then
                dblVRPAngleDeg = 360 + dblVRPAngleDeg
            ElseIf dblVRPAngleDeg >= 360 Then
                dblVRPAngleDeg = dblVRPAngleDeg - 360
            End If
        End If
        ' VRP2Angle is the reciprocal of that heading and serves as the bearing from the target to
        ' the intermediate point, so a heading of 53.1 gives 233.1.
        VRP2Angle = dblVRPAngleDeg - 180
        If VRP2Angle >= 0 And VRP2Angle < 360 Then

        ElseIf VRP2Angle < 0 Then
            VRP2Angle = VRP2Angle + 360
        ElseIf VRP2Angle >= 360 Then
            VRP2Angle = VRP2Angle - 360
        End If

        'VRP only

        Select Case intVIPtoPUPswitch
            Case 0 '2 NM
                ' Along-line leg of the VRP triangle: case 0 adds the shortened leg twice, and
                ' cases 1 to 5 add 1 to 5 nautical miles in feet. An unmatched switch leaves it at
                ' 0, and the arctangent below then gives 90 degrees for a positive intExtraToTgt.
                VRP2FromPDPtoTgt = 2 * VRP2PDPtoTgtdistanceInt1 + intPDPtoExtraDist
            Case 1 '3 NM
                VRP2FromPDPtoTgt = VRP2PDPtoTgtdistanceInt1 + (1 * C.NM_TO_FT) + intPDPtoExtraDist
            Case 2 '4 NM
                VRP2FromPDPtoTgt = VRP2PDPtoTgtdistanceInt1 + (2 * C.NM_TO_FT) + intPDPtoExtraDist
            Case 3 '5 NM
                VRP2FromPDPtoTgt = VRP2PDPtoTgtdistanceInt1 + (3 * C.NM_TO_FT) + intPDPtoExtraDist
            Case 4 '6 NM
                VRP2FromPDPtoTgt = VRP2PDPtoTgtdistanceInt1 + (4 * C.NM_TO_FT) + intPDPtoExtraDist
            Case 5 '7 NM
                VRP2FromPDPtoTgt = VRP2PDPtoTgtdistanceInt1 + (5 * C.NM_TO_FT) + intPDPtoExtraDist

        End Select

        Select Case intVIPtoPUPswitch
            Case 0 '2 NM
                VRPIngressDist = 3 * C.NM_TO_FT
                dblVRP_VIP_NM = 3
            Case 1 '3 NM
                VRPIngressDist = 1 * C.NM_TO_FT
                dblVRP_VIP_NM = 1
            Case 2 '4 NM
                VRPIngressDist = 2 * C.NM_TO_FT
                dblVRP_VIP_NM = 2
            Case 3 '5 NM
                VRPIngressDist = 3 * C.NM_TO_FT
                dblVRP_VIP_NM = 3
            Case 4 '6 NM
                VRPIngressDist = 4 * C.NM_TO_FT
                dblVRP_VIP_NM = 4
            Case 5 '7 NM
                VRPIngressDist = 5 * C.NM_TO_FT
                dblVRP_VIP_NM = 5
        End Select

        Dim VRP2PDPtoTgtDistance As Integer
        Dim dAlphaTgt As Double
        ' The second triangle shares the same cross leg, so legs of 8000 and 6000 give a VRP range
        ' of 10000 and an angle of 36.87 degrees.
        VRP2PDPtoTgtDistance = Math.Sqrt((VRP2FromPDPtoTgt ^ 2) + (intExtraToTgt ^ 2))
        dAlphaTgt = Math.Atan(intExtraToTgt / VRP2FromPDPtoTgt)
        Dim VRP2AngleTgt As Double
        VRP2AngleTgt = dAlphaTgt * 180 / Math.PI

        ' Brg2Angle is taken from the unwrapped Brg2 and wrapped on its own, and Brg2 is wrapped
        ' afterwards. Pull heading 10, angle 30 and blnTurn 0 give Brg2 = -20, which yields
        ' Brg2Angle 160 and Brg2 340.
        If blnTurn = 0 Then
            Brg2 = dblPullHeading - VRP2AngleTgt
            Brg2Angle = Brg2 - 180
            If Brg2Angle >= 0 And Brg2Angle < 360 Then

            ElseIf Brg2Angle < 0 Then
                Brg2Angle = Brg2Angle + 360
            ElseIf Brg2Angle >= 360 Then
                Brg2Angle = Brg2Angle - 360
            End If
        ElseIf blnTurn = True Then
            Brg2 = dblPullHeading + VRP2AngleTgt
            Brg2Angle = Brg2 - 180
            If Brg2Angle >= 0 And Brg2Angle < 360 Then

            ElseIf Brg2Angle < 0 Then
                Brg2Angle = Brg2Angle + 360
            ElseIf Brg2Angle >= 360 Then
                Brg2Angle = Brg2Angle - 360
            End If
        End If
        If Brg2 < 0 Then
            Brg2 = Brg2 + 360
        ElseIf Brg2 >= 360 Then
            Brg2 = Brg2 - 360
        End If


        Dim DistVRPtoTgtToNM As Double
        Dim distToTgtNM As Double
        DistVRPtoTgtToNM = (VRPtoTgtDistIntermediate / C.NM_TO_FT)
        distToTgtNM = (VRP2PDPtoTgtDistance / C.NM_TO_FT)

        ' The VRP rows show the second triangle and the PUP rows show the first. dblPullBrg is not
        ' computed here, so it must be set beforehand.
        strVRP_PullBrg = Format(dblPullBrg, "##0.0")
        strVRPbrg = Format(Brg2Angle, "##0.0")
        strVRPhdg = Format(Brg2, "##0.0")
        strVRPrng = VRP2PDPtoTgtDistance
        strVRPnm = Format(distToTgtNM, "##0.0")
        strVRPelv = intIngressAlt
        strVRP_PUPbrg = Format(VRP2Angle, "##0.0")
        strVRP_PUPhdg = Format(dblVRPAngleDeg, "##0.0")
        strVRP_PUPrng = VRPtoTgtDistIntermediate
        strVRP_PUPnm = Format(DistVRPtoTgtToNM, "##0.0")
        strVRP_PUPelv = intIngressAlt

        Dim VRP2Brg_rad As Double
        ' Both points are projected from the target along reciprocal bearings, so flying Brg2 from
        ' the VRP, or dblVRPAngleDeg from the intermediate point, leads to the target.
        VRP2Brg_rad = Brg2Angle * C.DTR
        'first point of Intermediat Run - 1st waypoint
        dblT2_VRP(0) = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), VRP2Brg_rad, VRP2PDPtoTgtDistance)
        dblT2_VRP(1) = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), VRP2Brg_rad, VRP2PDPtoTgtDistance)
        'VIP
        dblVRP(0) = dblT2_VRP(0)
        dblVRP(1) = dblT2_VRP(1)
        Dim VRP2PUPBrg_rad As Double
        VRP2PUPBrg_rad = VRP2Angle * C.DTR
        ' VIP_Type2 reads this intermediate point through dblT2_VIPPUP.
        dblT2_VRPPUP(0) = NewPos_N(decOrig_TGT(0), decOrig_TGT(1), VRP2PUPBrg_rad, VRPtoTgtDistIntermediate)
        dblT2_VRPPUP(1) = NewPos_E(decOrig_TGT(0), decOrig_TGT(1), VRP2PUPBrg_rad, VRPtoTgtDistIntermediate)

    End Sub

    ''' <summary>
    ''' Measures from the IP to the target, the type 1 PUP point, OA1 and OA2 with Bearing and
    ''' Distance, and writes the results as strings. OA1 and OA2 come from FixedPoints and
    ''' dblT1_VRPPUP comes from VRP_Type1, so both must run first. The strVIP fields are shared with
    ''' VIP_Type2.
    ''' </summary>
    Private Sub VIP_Type1()
        dblT1_VIPPUP(0) = dblT1_VRPPUP(0)
        dblT1_VIPPUP(1) = dblT1_VRPPUP(1)
        Dim VIPbrg As Double 'get brg to tgt
        ' Double coordinates reach Bearing in their text form. The radian result is converted to
        ' degrees for display, and the radian value is kept for the projection at the end.
        VIPbrg = Bearing(decOrig_IP(0), decOrig_IP(1), decOrig_TGT(0), decOrig_TGT(1))
        strVIPbrg = Format((VIPbrg * C.RTD), "##0.0")
        Dim VIPrng As Integer 'get distance to tgt
        VIPrng = Distance(decOrig_IP(0), decOrig_IP(1), decOrig_TGT(0), decOrig_TGT(1))
        strVIPrng = VIPrng
        strVIPnm = Format((VIPrng / C.NM_TO_FT), "##0.0")
        strVIPelv = intIngressAlt
        Dim DifVIPAngle1 As Double
        ' The heading is the reciprocal of the bearing, taken from the one-decimal text in
        ' strVIPbrg. Only a negative result needs wrapping because the bearing lies in 0 to 360,
        ' so 45.0 gives -135 and then 225.
        DifVIPAngle1 = strVIPbrg - 180
        If DifVIPAngle1 < 0 Then
            DifVIPAngle1 = DifVIPAngle1 + 360
        End If
        strVIPhdg = Format(DifVIPAngle1, "##0.0")
        Dim VIP_PUPBRG As Double 'get brg to PUP
        VIP_PUPBRG = Bearing(decOrig_IP(0), decOrig_IP(1), dblT1_VIPPUP(0), dblT1_VIPPUP(1))
        strVIP_PUPbrg = Format((VIP_PUPBRG * C.RTD), "##0.0")
        Dim VIPRANGE As Integer 'get distance to PUP
        VIPRANGE = Distance(decOrig_IP(0), decOrig_IP(1), dblT1_VIPPUP(0), dblT1_VIPPUP(1))
        strVIP_PUPrng = VIPRANGE
        strVIP_PUPnm = Format((VIPRANGE / C.NM_TO_FT), "##0.0")
        strVIP_PUPelv = intIngressAlt
        Dim DifVIPAngle2 As Double
        DifVIPAngle2 = strVIP_PUPbrg - 180
        If DifVIPAngle2 < 0 Then
            DifVIPAngle2 = DifVIPAngle2 + 360
        End If
        strVIP_PUPhdg = Format(DifVIPAngle2, "##0.0")

        'OA1
        Dim OA1_IP_BRG As Double    'get brg to OA1
        OA1_IP_BRG = Bearing(decOrig_IP(0), decOrig_IP(1), OA1.X, OA1.Y)
        strVIP_OA1brg = Format((OA1_IP_BRG * C.RTD), "##0.0")
        Dim OA1_ipRNG As Integer 'get distance to OA1
        OA1_ipRNG = Distance(decOrig_IP(0), decOrig_IP(1), OA1.X, OA1.Y)
        strVIP_OA1rng = OA1_ipRNG
        strVIP_OA1nm = Format((OA1_ipRNG / C.NM_TO_FT), "##0.0")
        strVIP_OA1elv = intPullDownAlt
        Dim DifVIP_OA1Angle As Double
        DifVIP_OA1Angle = strVIP_OA1brg - 180
        If DifVIP_OA1Angle < 0 Then
            DifVIP_OA1Angle = DifVIP_OA1Angle + 360
        End If
        strVIP_OA1hdg = Format(DifVIP_OA1Angle, "##0.0")

        'OA2
        Dim OA2_IP_BRG As Double    'get brg to OA2 from book
        ' OA2 gets a bearing and a range but no nautical-mile value, and its elevation is set to
        ' 0.
        OA2_IP_BRG = Bearing(decOrig_IP(0), decOrig_IP(1), OA2.X, OA2.Y)
        strVIP_OA2brg = Format((OA2_IP_BRG * C.RTD), "##0.0")
        Dim OA2_ipRNG As Integer 'get distance to OA2 from book
        OA2_ipRNG = Distance(decOrig_IP(0), decOrig_IP(1), OA2.X, OA2.Y)
        strVIP_OA2rng = OA2_ipRNG
        strVIP_OA2elv = 0

        ' Moving from the IP along its bearing to the target by the whole-number range lands back
        ' on the target, within the rounding of that range. A zero IP north or east gives 0.
        dblT1_VIP(0) = NewPos_N(decOrig_IP(0), decOrig_IP(1), VIPbrg, VIPrng)
        dblT1_VIP(1) = NewPos_E(decOrig_IP(0), decOrig_IP(1), VIPbrg, VIPrng)
    End Sub
    ''' <summary>
    ''' Makes the same measurements as VIP_Type1, but the PUP point is the type 2 intermediate point
    ''' from dblT2_VRPPUP and the projected target goes to dblT2_VIP, so VRP_Type2 must run first.
    ''' </summary>
    Private Sub VIP_Type2()
        dblT2_VIPPUP(0) = dblT2_VRPPUP(0)
        dblT2_VIPPUP(1) = dblT2_VRPPUP(1)
        Dim VIPbrg As Double 'get brg to tgt
        VIPbrg = Bearing(decOrig_IP(0), decOrig_IP(1), decOrig_TGT(0), decOrig_TGT(1))
        strVIPbrg = Format((VIPbrg * C.RTD), "##0.0")
        Dim VIPrng As Integer 'get distance to tgt
        VIPrng = Distance(decOrig_IP(0), decOrig_IP(1), decOrig_TGT(0), decOrig_TGT(1))
        strVIPrng = VIPrng
        strVIPnm = Format((VIPrng / C.NM_TO_FT), "##0.0")
        strVIPelv = intIngressAlt
        Dim DifVIPAngle1 As Double
        DifVIPAngle1 = strVIPbrg - 180
        If DifVIPAngle1 < 0 Then
            DifVIPAngle1 = DifVIPAngle1 + 360
        End If
        strVIPhdg = Format(DifVIPAngle1, "##0.0")
        Dim VIP_PUPBRG As Double 'get brg to PUP
        VIP_PUPBRG = Bearing(decOrig_IP(0), decOrig_IP(1), dblT2_VIPPUP(0), dblT2_VIPPUP(1))
        strVIP_PUPbrg = Format((VIP_PUPBRG * C.RTD), "##0.0")
        Dim VIPRANGE As Integer 'get distance to PUP
        VIPRANGE = Distance(decOrig_IP(0), decOrig_IP(1), dblT2_VIPPUP(0), dblT2_VIPPUP(1))
        strVIP_PUPrng = VIPRANGE
        strVIP_PUPnm = Format((VIPRANGE / C.NM_TO_FT), "##0.0")
        strVIP_PUPelv = intIngressAlt
        Dim DifVIPAngle2 As Double
        DifVIPAngle2 = strVIP_PUPbrg - 180
        If DifVIPAngle2 < 0 Then
            DifVIPAngle2 = DifVIPAngle2 + 360
        End If
        strVIP_PUPhdg = Format(DifVIPAngle2, "##0.0")
        'OA1

        Dim OA1_IP_BRG As Double    'get brg to OA1
        OA1_IP_BRG = Bearing(decOrig_IP(0), decOrig_IP(1), OA1.X, OA1.Y)
        strVIP_OA1brg = Format((OA1_IP_BRG * C.RTD), "##0.0")
        Dim OA1_ipRNG As Integer 'get distance to OA1
        OA1_ipRNG = Distance(decOrig_IP(0), decOrig_IP(1), OA1.X, OA1.Y)
        strVIP_OA1rng = OA1_ipRNG
        strVIP_OA1nm = Format((OA1_ipRNG / C.NM_TO_FT), "##0.0")
        strVIP_OA1elv = intPullDownAlt
        Dim DifVIP_OA1Angle As Double
        DifVIP_OA1Angle = strVIP_OA1brg - 180
        If DifVIP_OA1Angle < 0 Then
            DifVIP_OA1Angle = DifVIP_OA1Angle + 360
        End If
        strVIP_OA1hdg = Format(DifVIP_OA1Angle, "##0.0")
        'OA2
        Dim OA2_IP_BRG As Double    'get brg to OA2 from book
        OA2_IP_BRG = Bearing(decOrig_IP(0), decOrig_IP(1), OA2.X, OA2.Y)
        strVIP_OA2brg = Format((OA2_IP_BRG * C.RTD), "##0.0")
        Dim OA2_ipRNG As Integer 'get distance to OA2 from book
        OA2_ipRNG = Distance(decOrig_IP(0), decOrig_IP(1), OA2.X, OA2.Y)
        strVIP_OA2rng = OA2_ipRNG
        strVIP_OA2elv = 0

        'Target
        dblT2_VIP(0) = NewPos_N(decOrig_IP(0), decOrig_IP(1), VIPbrg, VIPrng)
        dblT2_VIP(1) = NewPos_E(decOrig_IP(0), decOrig_IP(1), VIPbrg, VIPrng)
    End Sub

End Class
