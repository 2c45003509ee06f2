Partial Public Class clsGE129

#Region "Sea Level GE129 Functions"

#Region "CEILING"

    'Returns combat ceiling
    Function CombatCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Integer) As Double
        ' Double, so each step, including the per-unit slope after the division by 100, keeps its
        ' fraction until the value is rounded on return.
        Dim CombatCeilingFeet As Double

        ' Integer division result goes back into an Integer, so weight is rounded to whole
        ' thousands (25500 becomes 26, 24500 becomes 24 under VB banker's rounding) before any
        ' curve is evaluated.
        GrossWeight = GrossWeight / 1000

        'Look up combat ceiling
        If DragIndex = 0 Then
            ' Charted lines are quadratics in weight (thousands of lb) giving ceiling in thousands
            ' of feet, one per drag index 0, 100, 200, 300 and 400.
            CombatCeilingFeet = 0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241
        ElseIf (DragIndex > 0) And (DragIndex < 100) Then
            ' The next three lines interpolate linearly in drag between the 0 and 100 curves. This
            ' line takes the gap between the two curves at this weight, the following line turns
            ' it into a change per drag unit, and the third adds that change times DragIndex to
            ' the 0 curve. Example at weight 30: the 0 curve gives 43.2 and the 100 curve 39.676,
            ' so the gap is -3.524. The slope is -0.03524, and DragIndex 50 gives 41.438, returned
            ' as 41000.
            CombatCeilingFeet = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083 - (0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241)
            ' The divisor is the drag spacing between the two charted curves. If a curve were
            ' added or moved, this divisor and the offset subtracted from DragIndex would both
            ' have to match the new spacing.
            CombatCeilingFeet /= 100
            CombatCeilingFeet = 0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241 + (CombatCeilingFeet * DragIndex)
        ElseIf DragIndex = 100 Then
            ' Exact curve values need their own branch because the neighbouring ranges use strict
            ' < and >. Here an unmatched value would not return 0; it would drop to the final Else
            ' and silently take the 400 curve.
            CombatCeilingFeet = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083
        ElseIf (DragIndex > 100) And (DragIndex < 200) Then
            CombatCeilingFeet = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979 - (0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083)
            CombatCeilingFeet /= 100
            ' Subtracting 100 measures drag from the lower curve, so the multiplier stays between
            ' 1 and 99. Example at weight 30: 39.676 + (-3.985 / 100) × 50 = 37.6835, returned as
            ' 38000.
            CombatCeilingFeet = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083 + (CombatCeilingFeet * (DragIndex - 100))
        ElseIf DragIndex = 200 Then
            CombatCeilingFeet = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979
        ElseIf (DragIndex > 200) And (DragIndex < 300) Then
            ' The line continuation only splits the subtracted 200 curve; the expression is the
            ' same form as the other bands. At weight 30 the 300 curve gives 32.456 against 35.691
            ' on the 200 curve.
            CombatCeilingFeet = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248 - (0.0074 * GrossWeight ^ 2 - 1.1316 * _
                                GrossWeight + 62.979)
            CombatCeilingFeet /= 100
            ' Example at weight 30 and DragIndex 250: 35.691 + (-3.235 / 100) × 50 = 34.0735,
            ' returned as 34000.
            CombatCeilingFeet = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979 + (CombatCeilingFeet * (DragIndex - 200))
        ElseIf DragIndex = 300 Then
            CombatCeilingFeet = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248
        ElseIf (DragIndex > 300) And (DragIndex < 400) Then
            CombatCeilingFeet = 0.0062 * GrossWeight ^ 2 - 1.0597 * GrossWeight + 56.152 - (0.0072 * GrossWeight ^ 2 - 1.1424 * _
                                GrossWeight + 60.248)
            CombatCeilingFeet /= 100
            ' Example at weight 30 and DragIndex 350: 32.456 + ((29.941 - 32.456) / 100) × 50 =
            ' 31.1985, returned as 31000.
            CombatCeilingFeet = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248 + (CombatCeilingFeet * (DragIndex - 300))
        Else
            ' Drag index 400 and above, and any negative value, land here and use the 400 line
            ' unchanged.
            CombatCeilingFeet = 0.0062 * GrossWeight ^ 2 - 1.0597 * GrossWeight + 56.152
        End If
        ' Converts thousands of feet to feet; since the value is rounded to an Integer first, the
        ' result is always a whole multiple of 1000.
        Return CInt(CombatCeilingFeet) * 1000

    End Function

    'Returns climb schedule
    Public Function ClimbScheduleMIL(ByVal DragIndex As Integer) As String
        'set default climb schedule out of combat ceiling
        If DragIndex = 0 Then
            ' The result is fixed text with two numbers separated by " / "; nothing here parses or
            ' computes it. Each band includes its upper bound, so DragIndex 50 gives the second
            ' string and 51 gives the third.
            Return "470 / 0.90"
        ElseIf ((DragIndex > 0) And (DragIndex <= 50)) Then
            Return "435 / 0.90"
        ElseIf ((DragIndex > 50) And (DragIndex <= 100)) Then
            Return "410 / 0.85"
        ElseIf ((DragIndex > 100) And (DragIndex <= 150)) Then
            Return "390 / 0.82"
        ElseIf ((DragIndex > 150) And (DragIndex <= 200)) Then
            Return "365 / 0.82"
        ElseIf ((DragIndex > 200) And (DragIndex <= 300)) Then
            ' This band spans 100 drag units, while the bands below it span 50.
            Return "340 / 0.73"
        Else
            ' Anything above 300 lands here, and so does any negative DragIndex, because no
            ' earlier test accepts it.
            Return "320 / 0.67"
        End If

    End Function

    'Returns climb schedule
    Public Function ClimbScheduleAB(ByVal DragIndex As Integer) As String
        'set default climb schedule out of combat ceiling
        If DragIndex = 0 Then
            ' The band limits are the same as in ClimbScheduleMIL, so a given drag index falls in
            ' the same band in both functions. Only the returned strings differ, and neither
            ' function calls the other.
            Return "590 / 0.95"
        ElseIf ((DragIndex > 0) And (DragIndex <= 50)) Then
            Return "580 / 0.92"
        ElseIf ((DragIndex > 50) And (DragIndex <= 100)) Then
            ' This band and the one below share the same first number and differ only in the
            ' second.
            Return "580 / 0.90"
        ElseIf ((DragIndex > 100) And (DragIndex <= 150)) Then
            Return "565 / 0.90"
        ElseIf ((DragIndex > 150) And (DragIndex <= 200)) Then
            Return "550 / 0.90"
        ElseIf ((DragIndex > 200) And (DragIndex <= 300)) Then
            Return "515 / 0.88"
        Else
            ' As in the other schedule, drag indexes above 300 and negative values both return
            ' this last string.
            Return "480 / 0.85"
        End If

    End Function

#End Region

#Region "MIL CLIMBOUT TIME TABLE"

    ''' <summary>
    ''' Interpolates linearly in altitude between temperature curves charted every 2000 ft. Example:
    ''' 15 C at 1000 ft gives 5.239 at sea level and 8.3345 at 2000 ft, so 5.239 + 3.0955 / 2000 *
    ''' 1000 = 6.787.
    ''' </summary>
    Private Function MilClimboutBaseIndex(ByVal TakeoffAlt As Double, ByVal TempC As Integer) As Double
        ' BaseIndex starts at 0 and there is no final Else, so a negative TakeoffAlt or a NaN
        ' matches no branch and returns 0.
        Dim BaseIndex As Double
        'Calculate Takeoff Base Index
        If (TakeoffAlt = 0) Then
            ' TempC is an Integer, but ^ works in Double, so the curves accept any integer
            ' temperature without truncation.
            BaseIndex = 0.0026 * TempC ^ 2 + 0.1031 * TempC + 3.1075
        ElseIf (TakeoffAlt > 0) And (TakeoffAlt < 2000) Then
            BaseIndex = 0.0023 * TempC ^ 2 + 0.1328 * TempC + 5.825 - (0.0026 * TempC ^ 2 + 0.1031 * TempC + 3.1075)
            BaseIndex /= 2000
            BaseIndex = 0.0026 * TempC ^ 2 + 0.1031 * TempC + 3.1075 + BaseIndex * TakeoffAlt
        ElseIf TakeoffAlt = 2000 Then
            BaseIndex = 0.0023 * TempC ^ 2 + 0.1328 * TempC + 5.825
        ElseIf (TakeoffAlt > 2000) And (TakeoffAlt < 4000) Then
            ' Example at 15 C and 3000 ft: the 4000 ft curve gives 11.7524, the 2000 ft curve
            ' gives 8.3345, and 8.3345 + 3.4179 / 2000 × 1000 = 10.04345.
            BaseIndex = 0.0021 * TempC ^ 2 + 0.1524 * TempC + 8.9939 - (0.0023 * TempC ^ 2 + 0.1328 * TempC + 5.825)
            BaseIndex /= 2000
            BaseIndex = 0.0023 * TempC ^ 2 + 0.1328 * TempC + 5.825 + BaseIndex * (TakeoffAlt - 2000)
        ElseIf TakeoffAlt = 4000 Then
            BaseIndex = 0.0021 * TempC ^ 2 + 0.1524 * TempC + 8.9939
        ElseIf (TakeoffAlt > 4000) And (TakeoffAlt < 6000) Then
            BaseIndex = 0.0018 * TempC ^ 2 + 0.1729 * TempC + 12.439 - (0.0021 * TempC ^ 2 + 0.1524 * TempC + 8.9939)
            BaseIndex /= 2000
            BaseIndex = 0.0021 * TempC ^ 2 + 0.1524 * TempC + 8.9939 + BaseIndex * (TakeoffAlt - 4000)
        ElseIf TakeoffAlt = 6000 Then
            BaseIndex = 0.0018 * TempC ^ 2 + 0.1729 * TempC + 12.439
        ElseIf (TakeoffAlt > 6000) And (TakeoffAlt < 8000) Then
            BaseIndex = 0.0017 * TempC ^ 2 + 0.1685 * TempC + 15.929 - (0.0018 * TempC ^ 2 + 0.1729 * TempC + 12.439)
            BaseIndex /= 2000
            BaseIndex = 0.0018 * TempC ^ 2 + 0.1729 * TempC + 12.439 + BaseIndex * (TakeoffAlt - 6000)
        ElseIf (TakeoffAlt >= 8000) Then
            ' From 8000 ft up, the 8000 ft curve is used unchanged. Nothing is extrapolated above
            ' it.
            BaseIndex = 0.0017 * TempC ^ 2 + 0.1685 * TempC + 15.929
        End If

        ' The index is returned unrounded, and its fraction is kept.
        Return BaseIndex
    End Function

    ''' <summary>
    ''' GrossWeight is in pounds; curves are charted every 4000 lb from 16000 to 48000, hence the
    ''' division by 4 in each interpolated band.
    ''' </summary>
    Public Function MilClimboutFuelIndex(ByVal BaseIndex As Double, ByVal GrossWeight As Double) As Double
        Dim Output As Double

        ' GrossWeight is a Double here, so the division keeps fractional thousands. 18000 becomes
        ' 18 and 18500 becomes 18.5, unlike the Integer rounding in CombatCeiling.
        GrossWeight /= 1000

        ' Exact equality on a Double only hits whole multiples of 4000 lb; other weights go
        ' through interpolation.
        If GrossWeight = 16 Then
            Output = 0.0012 * BaseIndex ^ 2 + 0.0307 * BaseIndex + 2.4877
        ElseIf (GrossWeight > 16) And (GrossWeight < 20) Then
            Output = 0.0012 * BaseIndex ^ 2 + 0.0498 * BaseIndex + 3.1153 - (0.0012 * BaseIndex ^ 2 + 0.0307 * BaseIndex + 2.4877)
            Output /= 4
            ' Example with BaseIndex 5.239 at 18000 lb: the 16 curve gives 2.6815 and the 20 curve
            ' gives 3.4091. Adding a quarter of the 0.7277 gap for each 1000 lb gives 2.6815 +
            ' 0.3638 = 3.0453.
            Output = 0.0012 * BaseIndex ^ 2 + 0.0307 * BaseIndex + 2.4877 + Output * (GrossWeight - 16)
        ElseIf GrossWeight = 20 Then
            Output = 0.0012 * BaseIndex ^ 2 + 0.0498 * BaseIndex + 3.1153
        ElseIf (GrossWeight > 20) And (GrossWeight < 24) Then
            Output = 0.0014 * BaseIndex ^ 2 + 0.0676 * BaseIndex + 3.8144 - (0.0012 * BaseIndex ^ 2 + 0.0498 * BaseIndex + 3.1153)
            Output /= 4
            Output = 0.0012 * BaseIndex ^ 2 + 0.0498 * BaseIndex + 3.1153 + Output * (GrossWeight - 20)
        ElseIf GrossWeight = 24 Then
            Output = 0.0014 * BaseIndex ^ 2 + 0.0676 * BaseIndex + 3.8144
        ElseIf (GrossWeight > 24) And (GrossWeight < 28) Then
            Output = 0.0017 * BaseIndex ^ 2 + 0.0896 * BaseIndex + 4.5503 - (0.0014 * BaseIndex ^ 2 + 0.0676 * BaseIndex + 3.8144)
            Output /= 4
            Output = 0.0014 * BaseIndex ^ 2 + 0.0676 * BaseIndex + 3.8144 + Output * (GrossWeight - 24)
        ElseIf GrossWeight = 28 Then
            Output = 0.0017 * BaseIndex ^ 2 + 0.0896 * BaseIndex + 4.5503
        ElseIf (GrossWeight > 28) And (GrossWeight < 32) Then
            Output = 0.0034 * BaseIndex ^ 2 + 0.0789 * BaseIndex + 5.4474 - (0.0017 * BaseIndex ^ 2 + 0.0896 * BaseIndex + 4.5503)
            Output /= 4
            Output = 0.0017 * BaseIndex ^ 2 + 0.0896 * BaseIndex + 4.5503 + Output * (GrossWeight - 28)
        ElseIf GrossWeight = 32 Then
            Output = 0.0034 * BaseIndex ^ 2 + 0.0789 * BaseIndex + 5.4474
        ElseIf (GrossWeight > 32) And (GrossWeight < 36) Then
            Output = 0.0027 * BaseIndex ^ 2 + 0.1344 * BaseIndex + 6.1985 - (0.0034 * BaseIndex ^ 2 + 0.0789 * BaseIndex + 5.4474)
            Output /= 4
            Output = 0.0034 * BaseIndex ^ 2 + 0.0789 * BaseIndex + 5.4474 + Output * (GrossWeight - 32)
        ElseIf GrossWeight = 36 Then
            Output = 0.0027 * BaseIndex ^ 2 + 0.1344 * BaseIndex + 6.1985
        ElseIf (GrossWeight > 36) And (GrossWeight < 40) Then
            Output = 0.0046 * BaseIndex ^ 2 + 0.1478 * BaseIndex + 7.0854 - (0.0027 * BaseIndex ^ 2 + 0.1344 * BaseIndex + 6.1985)
            Output /= 4
            Output = 0.0027 * BaseIndex ^ 2 + 0.1344 * BaseIndex + 6.1985 + Output * (GrossWeight - 36)
        ElseIf GrossWeight = 40 Then
            Output = 0.0046 * BaseIndex ^ 2 + 0.1478 * BaseIndex + 7.0854
        ElseIf (GrossWeight > 40) And (GrossWeight < 44) Then
            Output = 0.0036 * BaseIndex ^ 2 + 0.2249 * BaseIndex + 7.974 - (0.0046 * BaseIndex ^ 2 + 0.1478 * BaseIndex + 7.0854)
            Output /= 4
            Output = 0.0046 * BaseIndex ^ 2 + 0.1478 * BaseIndex + 7.0854 + Output * (GrossWeight - 40)
        ElseIf GrossWeight = 44 Then
            Output = 0.0036 * BaseIndex ^ 2 + 0.2249 * BaseIndex + 7.974
        ElseIf (GrossWeight > 44) And (GrossWeight < 48) Then
            Output = 0.0021 * BaseIndex ^ 2 + 0.3014 * BaseIndex + 9.006 - (0.0036 * BaseIndex ^ 2 + 0.2249 * BaseIndex + 7.974)
            Output /= 4
            Output = 0.0036 * BaseIndex ^ 2 + 0.2249 * BaseIndex + 7.974 + Output * (GrossWeight - 44)
        Else
            ' Besides 48000 lb and heavier, this Else also catches weights below 16000 lb and NaN.
            ' All of them get the 48 curve, because every earlier test needs 16 or more.
            Output = 0.0021 * BaseIndex ^ 2 + 0.3014 * BaseIndex + 9.006
        End If
        ' Unlike MilClimboutFuelUsed, this result is returned without rounding.
        Return Output

    End Function

    ''' <summary>
    ''' Curves are charted at fuel index 3, 5, 7, 9, 11 and 13, with a step of 2 between them.
    ''' </summary>
    Private Function MilClimboutFuelUsed(ByVal DragIndex As Double, ByVal FuelIndex As Double) As Double
        Dim Output As Double

        ' Below the first charted curve the value is scaled linearly from zero. Example: drag
        ' index 0 and fuel index 1.5 give 152 / 3 * 1.5 = 76.
        If FuelIndex < 3 Then
            ' Every FuelIndex below 3 comes here, including 0, which gives 0, and negative values,
            ' which give a negative result in proportion.
            Output = 0.0005 * DragIndex ^ 2 - 0.29 * DragIndex + 152
            Output /= 3
            Output *= FuelIndex
        ElseIf FuelIndex = 3 Then
            Output = 0.0005 * DragIndex ^ 2 - 0.29 * DragIndex + 152
        ElseIf FuelIndex > 3 And FuelIndex < 5 Then
            Output = 0.0001 * DragIndex ^ 2 - 0.1771 * DragIndex + 248.86 - (0.0005 * DragIndex ^ 2 - 0.29 * DragIndex + 152)
            Output /= 2
            ' Example at drag index 0 and fuel index 4: 152 + (248.86 - 152) / 2 × 1 = 200.43,
            ' which rounds to 200.
            Output = 0.0005 * DragIndex ^ 2 - 0.29 * DragIndex + 152 + Output * (FuelIndex - 3)
        ElseIf FuelIndex = 5 Then
            Output = 0.0001 * DragIndex ^ 2 - 0.1771 * DragIndex + 248.86
        ElseIf FuelIndex > 5 And FuelIndex < 7 Then
            Output = 0.0002 * DragIndex ^ 2 - 0.1757 * DragIndex + 348.29 - (0.0001 * DragIndex ^ 2 - 0.1771 * DragIndex + 248.86)
            Output /= 2
            Output = 0.0001 * DragIndex ^ 2 - 0.1771 * DragIndex + 248.86 + Output * (FuelIndex - 5)
        ElseIf FuelIndex = 7 Then
            Output = 0.0002 * DragIndex ^ 2 - 0.1757 * DragIndex + 348.29
        ElseIf FuelIndex > 7 And FuelIndex < 9 Then
            Output = 0.0006 * DragIndex ^ 2 - 0.2486 * DragIndex + 449.43 - (0.0002 * DragIndex ^ 2 - 0.1757 * DragIndex + 348.29)
            Output /= 2
            Output = 0.0002 * DragIndex ^ 2 - 0.1757 * DragIndex + 348.29 + Output * (FuelIndex - 7)
        ElseIf FuelIndex = 9 Then
            Output = 0.0006 * DragIndex ^ 2 - 0.2486 * DragIndex + 449.43
        ElseIf FuelIndex > 9 And FuelIndex < 11 Then
            Output = 0.0013 * DragIndex ^ 2 - 0.4436 * DragIndex + 552.43 - (0.0006 * DragIndex ^ 2 - 0.2486 * DragIndex + 449.43)
            Output /= 2
            Output = 0.0006 * DragIndex ^ 2 - 0.2486 * DragIndex + 449.43 + Output * (FuelIndex - 9)
        ElseIf FuelIndex = 11 Then
            Output = 0.0013 * DragIndex ^ 2 - 0.4436 * DragIndex + 552.43
        ElseIf FuelIndex > 11 And FuelIndex < 13 Then
            Output = 0.0021 * DragIndex ^ 2 - 0.6171 * DragIndex + 659.86 - (0.0013 * DragIndex ^ 2 - 0.4436 * DragIndex + 552.43)
            Output /= 2
            Output = 0.0013 * DragIndex ^ 2 - 0.4436 * DragIndex + 552.43 + Output * (FuelIndex - 11)
        Else
            ' FuelIndex 13 and above, and NaN, take the 13 curve unchanged.
            Output = 0.0021 * DragIndex ^ 2 - 0.6171 * DragIndex + 659.86
        End If

        ' Math.Round with no mode rounds halves to even, so 76.5 becomes 76.
        Return Math.Round(Output, 0)
    End Function


#End Region





#End Region


End Class
