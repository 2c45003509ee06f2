' Turns a gross weight and drag index into a combat ceiling in feet, and a drag index into two
' fixed text climb schedules. The ceiling comes from quadratic curves in weight (thousands of
' pounds) at drag indexes 0, 100, 200, 300 and 400, with straight-line blending between
' neighbouring curves. The three functions share no state and can be called in any order.
Partial Public Class clsGE100
#Region "Procedures and Functions"
    Public Function CombatCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Integer) As Double
        ' Assigning back to the Integer parameter rounds the weight to whole thousands of pounds
        ' before any curve runs; halves go to the even number, so 30500 becomes 30 and 31500
        ' becomes 32.
        GrossWeight = GrossWeight / 1000
        ' Double storage keeps each step's fraction; the value is rounded to whole thousands of
        ' feet on return, so the result is always a multiple of 1000. For example, 30000 lb at
        ' drag index 0 gives 43.2, rounded to 43, returned as 43000.
        Dim Ceiling As Double
        If DragIndex = 0 Then
            Ceiling = 0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241
        ElseIf DragIndex > 0 And DragIndex < 100 Then
            ' Between two tabulated drag indexes the ceiling is linear in drag. For example, at
            ' 30000 lb and drag 50 the 100 curve gives 39.676 and the 0 curve 43.2, so the result
            ' is 43.2 + (-3.524 / 100) * 50 = 41.438, returned as 41000.
            Ceiling = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083 - (0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241)
            ' Spreads the gap between the two neighbouring drag curves over 100 drag units.
            Ceiling = Ceiling / 100
            Ceiling = 0.0007 * GrossWeight ^ 2 - 0.8557 * GrossWeight + 68.241 + Ceiling * DragIndex
        ElseIf DragIndex = 100 Then
            Ceiling = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083
        ElseIf DragIndex > 100 And DragIndex < 200 Then
            Ceiling = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979 - (0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083)
            Ceiling = Ceiling / 100
            Ceiling = 0.008 * GrossWeight ^ 2 - 1.1869 * GrossWeight + 68.083 + Ceiling * (DragIndex - 100)
        ElseIf DragIndex = 200 Then
            Ceiling = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            Ceiling = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248 - (0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979)
            Ceiling = Ceiling / 100
            Ceiling = 0.0074 * GrossWeight ^ 2 - 1.1316 * GrossWeight + 62.979 + Ceiling * (DragIndex - 200)
        ElseIf DragIndex = 300 Then
            Ceiling = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            Ceiling = 0.0062 * GrossWeight ^ 2 - 1.0597 * GrossWeight + 56.152 - (0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248)
            Ceiling = Ceiling / 100
            Ceiling = 0.0072 * GrossWeight ^ 2 - 1.1424 * GrossWeight + 60.248 + Ceiling * (DragIndex - 300)
        Else
            Ceiling = 0.0062 * GrossWeight ^ 2 - 1.0597 * GrossWeight + 56.152
        End If
        CombatCeiling = CInt(Ceiling) * 1000
    End Function
    ''' <summary>
    ''' Chooses a fixed text pair by drag band. Each band includes its upper bound, zero has its own
    ''' entry, and the band above 200 is 100 units wide instead of 50. For example, drag 120 returns
    ''' "390 / 0.82".
    ''' </summary>
    Public Function ClimbScheduleMIL(ByVal DragIndex As Integer) As String
        If DragIndex = 0 Then
            ClimbScheduleMIL = "470 / 0.90"
        ElseIf DragIndex > 0 And DragIndex <= 50 Then
            ClimbScheduleMIL = "435 / 0.90"
        ElseIf DragIndex > 50 And DragIndex <= 100 Then
            ClimbScheduleMIL = "410 / 0.85"
        ElseIf DragIndex > 100 And DragIndex <= 150 Then
            ClimbScheduleMIL = "390 / 0.82"
        ElseIf DragIndex > 150 And DragIndex <= 200 Then
            ClimbScheduleMIL = "365 / 0.82"
        ElseIf DragIndex > 200 And DragIndex <= 300 Then
            ClimbScheduleMIL = "340 / 0.73"
        Else
            ClimbScheduleMIL = "320 / 0.67"
        End If
    End Function
    ''' <summary>
    ''' Uses the same drag bands as ClimbScheduleMIL, so both schedules for one drag index come from
    ''' matching bands.
    ''' </summary>
    Public Function ClimbScheduleAB(ByVal DragIndex As Integer) As String
        If DragIndex = 0 Then
            ClimbScheduleAB = "590 / 0.95"
        ElseIf DragIndex > 0 And DragIndex <= 50 Then
            ClimbScheduleAB = "580 / 0.92"
        ElseIf DragIndex > 50 And DragIndex <= 100 Then
            ClimbScheduleAB = "580 / 0.90"
        ElseIf DragIndex > 100 And DragIndex <= 150 Then
            ClimbScheduleAB = "565 / 0.90"
        ElseIf DragIndex > 150 And DragIndex <= 200 Then
            ClimbScheduleAB = "550 / 0.90"
        ElseIf DragIndex > 200 And DragIndex <= 300 Then
            ClimbScheduleAB = "515 / 0.88"
        Else
            ClimbScheduleAB = "480 / 0.85"
        End If
    End Function
#End Region
End Class
