' Estimates a combat ceiling from gross weight and drag index, and picks a climb-schedule string
' for a drag index under two settings. CombatCeiling evaluates five quadratic curves in thousands
' of pounds, one each at drag 0, 100, 200, 300 and 400, and interpolates linearly between the two
' curves that bracket the index. The two schedule functions share the same band limits and keep no
' state, so they can be called in any order.
Partial Public Class clsPW229

    Public Function CombatCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Integer) As Double
        ' Assigning the quotient back to the Integer parameter rounds the weight to the nearest
        ' whole thousand pounds, with ties going to even, so 42,500 becomes 42 and 42,600 becomes
        ' 43.
        GrossWeight = GrossWeight / 1000
        ' Held as a Double, so each step keeps its fraction until the value is rounded on return.
        Dim CombatCeilingFeet As Double
        ' Exact multiples of 100 use one curve directly, and indexes in between blend the curves
        ' below and above. Negative indexes and any at or above 400 fall through to the last
        ' curve.
        If DragIndex = 0 Then
            CombatCeilingFeet = 0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241
        ElseIf DragIndex > 0 And DragIndex < 100 Then
            ' The first step finds the gap between the upper and lower curves at this weight. For
            ' example, at 40 (thousand) the drag-0 curve gives 35.133 and the drag-100 curve gives
            ' 33.407, so the gap is -1.726.
            CombatCeilingFeet = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083 - (0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241)
            ' Spreads the gap between the two neighbouring drag curves over 100 drag units; the
            ' Double keeps its fractional value.
            CombatCeilingFeet = CombatCeilingFeet / 100
            ' Continuing the example at drag 50: 35.133 + (-0.01726 * 50) = 34.27, so the function
            ' returns 34000.
            CombatCeilingFeet = 0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241 + CombatCeilingFeet * DragIndex
        ElseIf DragIndex = 100 Then
            CombatCeilingFeet = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083
        ElseIf DragIndex > 100 And DragIndex < 200 Then
            ' Each higher band follows the same pattern, with the index offset by the band's lower
            ' multiple of 100 before the per-unit gap is scaled.
            CombatCeilingFeet = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979 - (0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083)
            CombatCeilingFeet = CombatCeilingFeet / 100
            CombatCeilingFeet = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083 + CombatCeilingFeet * (DragIndex - 100)
        ElseIf DragIndex = 200 Then
            CombatCeilingFeet = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            CombatCeilingFeet = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248 - (0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979)
            CombatCeilingFeet = CombatCeilingFeet / 100
            CombatCeilingFeet = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979 + CombatCeilingFeet * (DragIndex - 200)
        ElseIf DragIndex = 300 Then
            CombatCeilingFeet = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            CombatCeilingFeet = 0.0062 * GrossWeight ^ 2 - 1.0597 * GrossWeight + 56.152 - (0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248)
            CombatCeilingFeet = CombatCeilingFeet / 100
            CombatCeilingFeet = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248 + CombatCeilingFeet * (DragIndex - 300)
        Else
            CombatCeilingFeet = 0.0062 * GrossWeight ^ 2 - 1.0597 * GrossWeight + 56.152
        End If
        ' The curves yield thousands of feet, and CInt rounds that to a whole number before it is
        ' scaled. The result is therefore a multiple of 1000 despite the Double return type.
        Return CInt(CombatCeilingFeet) * 1000
    End Function

    ''' <summary>
    ''' Returns "speed/Mach" for the drag band; negative indexes fall in the first band and those
    ''' above 450 reach the Else, which gives the schedule of the highest band.
    ''' </summary>
    Public Function ClimbScheduleMIL(ByVal DragIndex As Integer) As String
        ' Each band includes its upper limit, so 25 gives "445/0.84" and 26 gives "425/0.84".
        If DragIndex <= 25 Then
            ClimbScheduleMIL = "445/0.84"
        ElseIf DragIndex > 25 And DragIndex <= 75 Then
            ClimbScheduleMIL = "425/0.84"
        ElseIf DragIndex > 75 And DragIndex <= 125 Then
            ClimbScheduleMIL = "400/0.84"
        ElseIf DragIndex > 125 And DragIndex <= 175 Then
            ClimbScheduleMIL = "385/0.82"
        ElseIf DragIndex > 175 And DragIndex <= 250 Then
            ClimbScheduleMIL = "365/0.80"
        ElseIf DragIndex > 250 And DragIndex <= 350 Then
            ClimbScheduleMIL = "340/0.75"
        ElseIf DragIndex > 35 And DragIndex <= 450 Then
            ClimbScheduleMIL = "320/0.68"
        Else
            ClimbScheduleMIL = "320/0.68"
        End If
    End Function

    ''' <summary>
    ''' Uses the same band limits as ClimbScheduleMIL with its own "speed/Mach" strings. Negative
    ''' indexes take the first band, and any index above 350 gets "495/0.82".
    ''' </summary>
    Public Function ClimbScheduleAB(ByVal DragIndex As Integer) As String
        If DragIndex <= 25 Then
            ClimbScheduleAB = "590/0.91"
        ElseIf DragIndex > 25 And DragIndex <= 75 Then
            ClimbScheduleAB = "570/0.90"
        ElseIf DragIndex > 75 And DragIndex <= 125 Then
            ClimbScheduleAB = "545/0.90"
        ElseIf DragIndex > 125 And DragIndex <= 175 Then
            ClimbScheduleAB = "545/0.88"
        ElseIf DragIndex > 175 And DragIndex <= 250 Then
            ClimbScheduleAB = "530/0.88"
        ElseIf DragIndex > 250 And DragIndex <= 350 Then
            ClimbScheduleAB = "515/0.85"
        ElseIf DragIndex > 35 And DragIndex <= 450 Then
            ClimbScheduleAB = "495/0.82"
        Else
            ClimbScheduleAB = "495/0.82"
        End If
    End Function

End Class
