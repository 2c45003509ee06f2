' Computes a reference point from the attack bearing, angle-off, turn and offset-aimpoint
' distances, then derives ranges and bearings from it to the grid origin, the pull-up point and
' both offset aimpoints, and shows the results on the control's labels. VRP leaves the point in
' the shared fields intIP_VIP_X and intIP_VIP_Y, in a grid where X comes from the cosine of a
' bearing (north) and Y from the sine (east), so it must run before VIP, which reads them with the
' PUP, OA1 and OA2 grid fields. Results pass between methods as fields of the partial class,
' mostly preformatted strings, which FillLabelsBMS or FillLabelsAF display, choosing IP-based or
' VRP-based strings by blnRef. None zeroes the offset-aimpoint outputs, and SightDepression tests
' the release sight depression against a 260 milliradian limit.
#Region "Imports"
#Region "Option Statements"
Option Strict On
Option Explicit On
Option Infer Off
#End Region
Imports System
#End Region 'Imports
Partial Public Class cntTOSS
    Inherits System.Windows.Forms.UserControl

#Region "Attributes"
#Region "Constant"
#End Region 'Constant
#Region "Private"
#Region "Variable Data"
#Region "Angles"
#End Region 'Angles
#Region "Elevations"
#End Region 'Elevations
#Region "Objective Area"
#End Region 'Objective Area
#Region "Random Variables"
#End Region 'Random Variables
#Region "Distance"
#End Region 'Distance
#Region "Degrees Variables"
#End Region 'Degrees Variables
#Region "Variable Arrays - Creation"
#End Region 'Variable Arrays - Creation
#Region "Variable Arrays - Segment - String - Geographic"
#End Region 'Variable Arrays - Segment - String - Geographic
#Region "Variable Arrays - Segment - String - Magnetic"
#End Region 'Variable Arrays - Segment - String - Magnetic
#End Region 'Variable Data
#End Region 'Private
#End Region 'Attributes
#Region "Methods"
#Region "Private"
#Region "TOSS"
    ''' <summary>
    ''' Places the reference point with a right triangle: north and east legs from OA1 give the
    ''' range to the target as the hypotenuse, and the triangle's angle turns the attack bearing
    ''' into the point's bearing. Example: intAngleOff 30, intOA1ToTgt 10000, a zero turn term and
    ''' intOA2toVRPPUPfeet 2000 give legs 5000 and 10660, range 11774 ft and inner angle 25.13
    ''' degrees. The leg angle is then 90 - 25.13 - 60 = 4.87, so a Right turn off attack bearing
    ''' 270 gives bearing 265.13 and heading 85.13.
    ''' </summary>
    Private Sub VRP()
#Region "VRP Segment/Pitchout Geometry"
        Dim dblCorrectHeading As Double = CDbl(90 - intAngleOff)
        Dim dblCorrectHeadingRADS As Double = (Math.PI / 180) * dblCorrectHeading
#Region "TOSS -CIP/Loft Release - Left"
        Dim dblOA2ToVRP As Double = CDbl(180 - (180 - intAngleOff)) - dblDiffDeg
        Dim dblOA2ToVRPRADS As Double = (Math.PI / 180) * dblOA2ToVRP
        Dim dblLegAHrzDeg As Double
        Dim dblVrpToVipDeg As Double
        Dim dblVIPToOA2Deg As Double
#End Region 'TOSS -CIP/Loft Release - Left
        ' Abs keeps both legs non-negative whatever the quadrant; the turn offset added to the
        ' east leg, sin(dblTurnRad) times the turn radius, is outside Abs and can be negative.
        Dim intVRPoa1Nfeet As Integer = CInt(Math.Abs(Math.Cos(dblCorrectHeadingRADS) * intOA1ToTgt))
        Dim intVRPoa1Efeet As Integer = CInt(Math.Abs(Math.Sin(dblCorrectHeadingRADS) * intOA1ToTgt) + (Math.Sin(dblTurnRad) * intTurnRadius))
        Dim intVrpTOoa2TotalFeet As Integer
        ' Overwrites the shared field intOA1toVRPfeet with the OA2-to-PUP distance, so any later
        ' reader of intOA1toVRPfeet sees that value.
        intOA1toVRPfeet = intOA2toVRPPUPfeet
        intVrpTOoa2TotalFeet = intVRPoa1Efeet + intOA1toVRPfeet
        ' With turn direction "None" the range and dblVRPnm are not recomputed and keep their
        ' previous values, which the bearing, position and strings below still use.
        If strTurnDirection = "None" Then
        Else
            intVrpToTgt = CInt(Math.Sqrt((intVRPoa1Nfeet ^ 2) + (intVrpTOoa2TotalFeet ^ 2)))
            ' CInt rounds the nautical-mile figure to a whole number.
            dblVRPnm = CInt(CSng(intVrpToTgt / C.NM_TO_FT))
        End If
        ' Both legs zero give 0 here; this keeps 0/0, which is NaN in Double division, out of
        ' Atan.
        If intVRPoa1Nfeet = 0 AndAlso intVrpTOoa2TotalFeet = 0 Then
            dblVrpToVipDeg = 0
        Else
            ' If only the east total is zero, the non-negative north leg over zero is positive
            ' infinity and Atan returns a right angle; Abs on the next line folds a negative east
            ' total into a positive angle.
            dblVrpToVipDeg = Math.Atan(intVRPoa1Nfeet / intVrpTOoa2TotalFeet)
        End If
        dblVIPToOA2Deg = Math.Abs((dblVrpToVipDeg * 180 / Math.PI))
        dblLegAHrzDeg = 90 - dblVIPToOA2Deg - dblCorrectHeading
        ' Right subtracts the leg angle from the attack bearing and Left adds it; any other
        ' direction, "None" included, uses the Right formula.
        If strTurnDirection = "Right" Then
            dblVRPBearingDeg = intAttackBearingDeg - dblLegAHrzDeg
        ElseIf strTurnDirection = "Left" Then
            dblVRPBearingDeg = intAttackBearingDeg + dblLegAHrzDeg
        Else
            dblVRPBearingDeg = intAttackBearingDeg - dblLegAHrzDeg
        End If
        ' One add or subtract of 360 brings the bearing into 0 up to but not including 360 only
        ' when it is off by less than a full turn.
        If dblVRPBearingDeg < 0 Then
            dblVRPBearingDeg += 360
        Else
            If dblVRPBearingDeg >= 360 Then
                dblVRPBearingDeg -= 360
            End If
        End If
        ' The heading is the reciprocal of the bearing, so bearing 265.13 gives heading 85.13.
        dblVRPHeadingDeg = dblVRPBearingDeg - 180
        If dblVRPHeadingDeg < 0 Then
            dblVRPHeadingDeg += 360
        Else
            If dblVRPHeadingDeg >= 360 Then
                dblVRPHeadingDeg -= 360
            End If
        End If
        intVRPelv = intVRPPUPelv
#End Region 'VRP Segment/Pitchout Geometry
        strVRPbrg = Format(dblVRPBearingDeg, "##0.0")
        strVRPrng = CStr(intVrpToTgt)
        strVRPelv = CStr(intVRPelv)
        Dim dblVrpBearingRads As Double = C.DTR * dblVRPBearingDeg
        Dim dblVrpHeadingRads As Double = C.DTR * dblVRPHeadingDeg

        ' Both coordinates start from the target's original position and use the same bearing in
        ' radians and range in feet.
        dblVRP(0) = NewPos_N(CDbl(decOrig_TGT(0)), CDbl(decOrig_TGT(1)), dblVrpBearingRads, intVrpToTgt)
        dblVRP(1) = NewPos_E(CDbl(decOrig_TGT(0)), CDbl(decOrig_TGT(1)), dblVrpBearingRads, intVrpToTgt)
#Region "Calculate VRP Cartesian Coordinates"
        Dim intVRP_Nfeet As Integer = CInt(Math.Abs(Math.Cos(dblVrpBearingRads) * intVrpToTgt))
        Dim intVRP_Efeet As Integer = CInt(Math.Abs(Math.Sin(dblVrpBearingRads) * intVrpToTgt))
        ' Select Case takes the first matching Case, so the exact cardinal bearings are caught
        ' before the inclusive ranges that share their end values; the components are absolute, so
        ' the quadrant sets their signs.
        Select Case dblVRPBearingDeg
            Case 0
                intVRP_X = 0 + intVRP_Nfeet
                intVRP_Y = 0 + 0
            Case 90
                intVRP_X = 0 + 0
                intVRP_Y = 0 + intVRP_Efeet
            Case 180
                intVRP_X = 0 - intVRP_Nfeet
                intVRP_Y = 0 + 0
            Case 270
                intVRP_X = 0 + 0
                intVRP_Y = 0 - intVRP_Efeet
            Case 0 To 90
                intVRP_X = 0 + intVRP_Nfeet
                intVRP_Y = 0 + intVRP_Efeet
            Case 90 To 180
                intVRP_X = 0 - intVRP_Nfeet
                intVRP_Y = 0 + intVRP_Efeet
            Case 180 To 270
                intVRP_X = 0 - intVRP_Nfeet
                intVRP_Y = 0 - intVRP_Efeet
            Case 270 To 360
                intVRP_X = 0 + intVRP_Nfeet
                intVRP_Y = 0 - intVRP_Efeet
        End Select
        ' VIP reads these two fields, so VRP must run first.
        intIP_VIP_X = intVRP_X
        intIP_VIP_Y = intVRP_Y
#End Region 'Calculate VRP Cartesian Coordinates
    End Sub
    ''' <summary>
    ''' Measures from the point stored by VRP to the origin and to the PUP, OA1 and OA2 grid points,
    ''' each as a range in feet and a compass bearing. Each bearing is the arctangent of an absolute
    ''' ratio plus a base of 0, 90, 180 or 270 chosen by the signs of the X (north) and Y (east)
    ''' differences.
    ''' </summary>
    Private Sub VIP()
        ' Negating the stored point gives the vector from it to the origin at 0,0.
        Dim intVipX As Integer = 0 - intIP_VIP_X
        Dim intVipY As Integer = 0 - intIP_VIP_Y
        strIP_VIPrng = CStr(CInt(Math.Sqrt((intVipX ^ 2) + (intVipY ^ 2))))
        strVIPelv = CStr(intIngressHeight)
        Dim dblVipBearingDeg, dblVipOA1BearingDeg, dblVipOA2BearingDeg, dblVipPUPBearingDeg As Double
        ' Example: X -3000 and Y 4000 take the second branch, 90 + atan(3000/4000) = 90 + 36.87 =
        ' 126.87. With X zero and Y positive, Y/0 is infinity and Atan gives 90.
        If intVipY >= 0 Then
            If intVipX >= 0 Then
                dblVipBearingDeg = Math.Atan(Math.Abs(intVipY / intVipX)) * C.RTD
            Else
                dblVipBearingDeg = (90 + Math.Atan(Math.Abs(intVipX / intVipY)) * C.RTD)
            End If
        ElseIf intVipY < 0 Then
            If intVipX >= 0 Then
                dblVipBearingDeg = (270 + Math.Atan(Math.Abs(intVipX / intVipY)) * C.RTD)
            Else
                dblVipBearingDeg = (180 + Math.Atan(Math.Abs(intVipY / intVipX)) * C.RTD)
            End If
        End If
        If dblVipBearingDeg < 0 Then
            dblVipBearingDeg += 360
        Else
            If dblVipBearingDeg >= 360 Then
                dblVipBearingDeg -= 360
            End If
        End If
        Dim dblVipHeadingDeg As Double
        ' The bearing is already below 360 here, so only a negative heading needs wrapping.
        dblVipHeadingDeg = dblVipBearingDeg - 180
        If dblVipHeadingDeg < 0 Then
            dblVipHeadingDeg += 360
        End If
        strIP_VIPbrg = Format(dblVipBearingDeg, "#0.0")
        strIP_VIPhdg = Format(dblVipHeadingDeg, "#0.0")
        'IP-VIP_VIP-PUP Bearing Calculations
        Dim intX3 As Integer = intPUP_X - intIP_VIP_X
        Dim intY3 As Integer = intPUP_Y - intIP_VIP_Y
        ' intX3 and intY3 are the PUP's offset from the stored point; the range is their
        ' hypotenuse rounded to whole feet.
        strIP_VIPPUPrng = CStr(CInt(Math.Sqrt((intX3 ^ 2) + (intY3 ^ 2))))
        strVIP_PUPelv = CStr(intIngressHeight)
        If intY3 >= 0 Then
            If intX3 >= 0 Then
                dblVipPUPBearingDeg = Math.Atan(Math.Abs(intY3 / intX3)) * C.RTD
            Else
                ' intY3 is non-negative in this branch; when it is zero the quotient is infinity,
                ' giving 180 for a point due south.
                dblVipPUPBearingDeg = (90 + (Math.Atan(Math.Abs(intX3) / intY3) * C.RTD))
            End If
        ElseIf intY3 < 0 Then
            If intX3 >= 0 Then
                dblVipPUPBearingDeg = (270 + (Math.Atan(Math.Abs(intX3 / intY3)) * C.RTD))
            Else
                dblVipPUPBearingDeg = (180 + (Math.Atan(Math.Abs(intY3) / Math.Abs(intX3)) * C.RTD))
            End If
        End If
        If dblVipPUPBearingDeg < 0 Then
            dblVipPUPBearingDeg += 360
        End If
        ' This bearing wraps at 360, like the others.
        If dblVipPUPBearingDeg >= 360 Then
            dblVipPUPBearingDeg -= 360
        End If
        strIP_VIPPUPbrg = Format(dblVipPUPBearingDeg, "#0.0")
        'IP-VIP_TO_OA1 Bearing Calculations
        Dim intX As Integer = intOA1_X - intIP_VIP_X
        Dim intY As Integer = intOA1_Y - intIP_VIP_Y
        ' The OA1 leg repeats the quadrant method with OA1's offset from the stored point, and the
        ' OA2 leg below does the same with OA2.
        strIP_VIPOA1rng = CStr(CInt(Math.Sqrt((intX ^ 2) + (intY ^ 2))))
        If intY >= 0 Then
            If intX >= 0 Then
                dblVipOA1BearingDeg = Math.Atan(Math.Abs(intY / intX)) * C.RTD
            Else
                dblVipOA1BearingDeg = (90 + (Math.Atan(Math.Abs(intX) / intY) * C.RTD))
            End If
        ElseIf intY < 0 Then
            If intX >= 0 Then
                dblVipOA1BearingDeg = (270 + (Math.Atan(Math.Abs(intX / intY)) * C.RTD))
            Else
                dblVipOA1BearingDeg = (180 + (Math.Atan(Math.Abs(intY) / Math.Abs(intX)) * C.RTD))
            End If
        End If
        If dblVipOA1BearingDeg < 0 Then
            dblVipOA1BearingDeg += 360
        Else
            If dblVipOA1BearingDeg >= 360 Then
                dblVipOA1BearingDeg -= 360
            End If
        End If
        strIP_VIPOA1brg = Format(dblVipOA1BearingDeg, "#0.0")
        'got oa2 bearing from vip
        Dim intX2 As Integer = intOA2_X - intIP_VIP_X
        Dim intY2 As Integer = intOA2_Y - intIP_VIP_Y
        strIP_VIPOA2rng = CStr(CInt(Math.Sqrt((intX2 ^ 2) + (intY2 ^ 2))))
        If intY2 >= 0 Then
            If intX2 >= 0 Then
                dblVipOA2BearingDeg = Math.Atan(Math.Abs(intY2 / intX2)) * C.RTD
            Else
                dblVipOA2BearingDeg = (90 + (Math.Atan(Math.Abs(intX2) / intY2) * C.RTD))
            End If
        ElseIf intY2 < 0 Then
            If intX2 >= 0 Then
                dblVipOA2BearingDeg = (270 + (Math.Atan(Math.Abs(intX2 / intY2)) * C.RTD))
            Else
                dblVipOA2BearingDeg = (180 + (Math.Atan(Math.Abs(intY2) / Math.Abs(intX2)) * C.RTD))
            End If
        End If
        If dblVipOA2BearingDeg < 0 Then
            dblVipOA2BearingDeg += 360
        Else
            If dblVipOA2BearingDeg >= 360 Then
                dblVipOA2BearingDeg -= 360
            End If
        End If
        strIP_VIPOA2brg = Format(dblVipOA2BearingDeg, "#0.0")
    End Sub
    ''' <summary>
    ''' Sets the offset-aimpoint range and bearing strings and their numeric fields to zero, and
    ''' intVRPelv as well, so labels show zeros and VRP works from a zero OA1 distance rather than
    ''' earlier values.
    ''' </summary>
    Private Sub None()
        strVIP_OA1rng = CStr(0)
        strVIP_OA1brg = CStr(0)
        strIP_VIPOA1rng = CStr(0)
        strIP_VIPOA1brg = CStr(0)
        dblOA1BearingDeg = 0
        intOA1ToTgt = 0
        intOA1elv = 0
        'oa2
        strVIP_OA2rng = CStr(0)
        strVIP_OA2brg = CStr(0)
        strIP_VIPOA2rng = CStr(0)
        strIP_VIPOA2brg = CStr(0)
        dblOA2BearingDeg = 0
        intOA2ToTgt = 0
        intVRPelv = 0
    End Sub
#Region "Refresh Labels"
    ''' <summary>
    ''' With blnRef set, each row shows strIPpoint as its waypoint and the VIP-based strings,
    ''' otherwise the waypoint number from numWaypoint and the VRP-based strings. Each nautical-mile
    ''' label divides the row's feet range by C.NM_TO_FT and shows one decimal; CDbl throws if that
    ''' range string is empty or not numeric, so the strings must be filled first.
    ''' </summary>
    Private Sub FillLabelsBMS()
        lblMAPVal.Text = CStr(intVRPPUPToTgt)
        If blnRef = True Then
            lblVIPwp.Text = strIPpoint
            lblVIPbrg.Text = strVIPbrg
            lblVIPrng.Text = strVIPrng
            lblVIPelv.Text = strVIPelv
            lblVIPnm.Text = Format(CDbl(strVIPrng) / C.NM_TO_FT, "#0.0")
            lblPUPwp.Text = strIPpoint
            lblPUPrng.Text = strVIP_PUPrng
            lblPUPbrg.Text = strVIP_PUPbrg
            lblPUPelv.Text = strVIP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVIP_PUPrng) / C.NM_TO_FT, "#0.0")
            lblOA1wp.Text = strIPpoint
            lblOA1rng.Text = strVIP_OA1rng
            lblOA1brg.Text = strVIP_OA1brg
            ' In this branch the OA1 and OA2 elevation labels show intOA1elv and intOA2elv.
            lblOA1elv.Text = CStr(intOA1elv)
            lblOA1nm.Text = Format(CDbl(strVIP_OA1rng) / C.NM_TO_FT, "#0.0")
            lblOA2wp.Text = strIPpoint
            lblOA2rng.Text = strVIP_OA2rng
            lblOA2brg.Text = strVIP_OA2brg
            lblOA2elv.Text = CStr(intOA2elv)
            lblOA2nm.Text = Format(CDbl(strVIP_OA2rng) / C.NM_TO_FT, "#0.0")
        Else
            lblVIPwp.Text = CStr(numWaypoint.Value)
            lblVIPbrg.Text = strVRPbrg
            lblVIPrng.Text = strVRPrng
            lblVIPelv.Text = strVRPelv
            lblVIPnm.Text = Format(CDbl(strVRPrng) / C.NM_TO_FT, "#0.0")
            lblPUPwp.Text = CStr(numWaypoint.Value)
            lblPUPbrg.Text = strVRP_PUPbrg
            lblPUPrng.Text = strVRP_PUPrng
            lblPUPelv.Text = strVRP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVRP_PUPrng) / C.NM_TO_FT, "#0.0")
            lblOA1wp.Text = CStr(numWaypoint.Value)
            lblOA1brg.Text = strVRP_PUPbrg
            lblOA1rng.Text = strVRP_PUPrng
            lblOA1elv.Text = strVRP_PUPelv
            lblOA1nm.Text = Format(CDbl(strVRP_PUPrng) / C.NM_TO_FT, "#0.0")
            lblOA2wp.Text = CStr(numWaypoint.Value)
            lblOA2brg.Text = strVRP_OA2brg
            lblOA2rng.Text = strVRP_OA2rng
            lblOA2elv.Text = strVRP_OA2elv
            lblOA2nm.Text = Format(CDbl(strVRP_OA2rng) / C.NM_TO_FT, "#0.0")
        End If
    End Sub
    ''' <summary>
    ''' Same layout and preconditions as FillLabelsBMS; in the VRP branch the OA1 row reads the
    ''' strVRP_OA1 strings.
    ''' </summary>
    Private Sub FillLabelsAF()
        lblMAPVal.Text = CStr(intVRPPUPToTgt)
        If blnRef = True Then
            lblVIPwp.Text = strIPpoint
            lblVIPbrg.Text = strVIPbrg
            lblVIPrng.Text = strVIPrng
            lblVIPelv.Text = strVIPelv
            lblVIPnm.Text = Format(CDbl(strVIPrng) / C.NM_TO_FT, "#0.0")
            lblPUPwp.Text = strIPpoint
            lblPUPrng.Text = strVIP_PUPrng
            lblPUPbrg.Text = strVIP_PUPbrg
            lblPUPelv.Text = strVIP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVIP_PUPrng) / C.NM_TO_FT, "#0.0")
            lblOA1wp.Text = strIPpoint
            lblOA1rng.Text = strVIP_OA1rng
            lblOA1brg.Text = strVIP_OA1brg
            lblOA1elv.Text = CStr(intOA1elv)
            lblOA1nm.Text = Format(CDbl(strVIP_OA1rng) / C.NM_TO_FT, "#0.0")
            lblOA2wp.Text = strIPpoint
            lblOA2rng.Text = strVIP_OA2rng
            lblOA2brg.Text = strVIP_OA2brg
            lblOA2elv.Text = CStr(intOA2elv)
            lblOA2nm.Text = Format(CDbl(strVIP_OA2rng) / C.NM_TO_FT, "#0.0")
        Else
            lblVIPwp.Text = CStr(numWaypoint.Value)
            lblVIPbrg.Text = strVRPbrg
            lblVIPrng.Text = strVRPrng
            lblVIPelv.Text = strVRPelv
            lblVIPnm.Text = Format(CDbl(strVRPrng) / C.NM_TO_FT, "#0.0")
            lblPUPwp.Text = CStr(numWaypoint.Value)
            lblPUPbrg.Text = strVRP_PUPbrg
            lblPUPrng.Text = strVRP_PUPrng
            lblPUPelv.Text = strVRP_PUPelv
            lblPUPnm.Text = Format(CDbl(strVRP_PUPrng) / C.NM_TO_FT, "#0.0")
            lblOA1wp.Text = CStr(numWaypoint.Value)
            lblOA1brg.Text = strVRP_OA1brg
            lblOA1rng.Text = strVRP_OA1rng
            lblOA1elv.Text = strVRP_OA1elv
            lblOA1nm.Text = Format(CDbl(strVRP_OA1rng) / C.NM_TO_FT, "#0.0")
            lblOA2wp.Text = CStr(numWaypoint.Value)
            lblOA2brg.Text = strVRP_OA2brg
            lblOA2rng.Text = strVRP_OA2rng
            lblOA2elv.Text = strVRP_OA2elv
            lblOA2nm.Text = Format(CDbl(strVRP_OA2rng) / C.NM_TO_FT, "#0.0")
        End If
    End Sub
#End Region 'Refresh Labels
#Region "Sight Depression"
    ''' <summary>
    ''' Adds the release angle and the angle of release height over bomb range, both in radians, and
    ''' scales by 1000 to milliradians; 260 or more sets the HUD label to NO in red, less to YES in
    ''' lime. Example: 10 degrees (0.1745) plus atan(500/10000) (0.0500) gives 224, so YES; 20
    ''' degrees with 1000 over 10000 gives 449, so NO.
    ''' </summary>
    Private Sub SightDepression()
        Dim dblSightDepression, dblReleaseSight As Double
        Dim intDeclutterSightDepression As Integer
        dblSightDepression = intReleaseAngleDeg * C.DTR
        Try
            ' Integer over Integer yields a Double, so a zero range gives infinity and a large
            ' angle, not an exception; with zero height as well the sum is NaN, CInt throws, and
            ' the empty Catch leaves the label unchanged.
            dblReleaseSight = Math.Atan(intReleaseHeight / intBombRange)
            intDeclutterSightDepression = CInt((dblReleaseSight + dblSightDepression) * 1000)
            If intDeclutterSightDepression >= 260 Then
                Me.lblTargetHUDval.Text = "NO"
                Me.lblTargetHUDval.BackColor = Color.Red
            Else
                Me.lblTargetHUDval.Text = "YES"
                Me.lblTargetHUDval.BackColor = Color.Lime
            End If
        Catch
        End Try
    End Sub
#End Region 'Sight Depression
#End Region 'TOSS
#End Region 'Private
#End Region 'Methods
End Class
