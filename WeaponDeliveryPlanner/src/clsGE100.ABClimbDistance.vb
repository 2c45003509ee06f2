Option Strict Off
Option Explicit On

Imports DorveTo
Partial Public Class clsGE100
    ''' <summary>
    ''' Returns the charted climb distance for a ClimbIndex and a DragIndex, corrected for ISA_Dev.
    ''' ClimbIndex is read on a 0.5 grid from 0 to 13. DragIndex is read on columns at 0, 50, 100,
    ''' 150, 200, 300 and 400. A ClimbIndex between two grid points is blended linearly along the
    ''' climb axis, and a DragIndex between two columns is blended between those columns. A
    ''' ClimbIndex outside 0 to 13 (or NaN), or a DragIndex below 0 or above 400, matches no branch,
    ''' and the function returns 0. A caller therefore gets the same 0 for an input off the chart as
    ''' for ClimbIndex 0.
    ''' </summary>
    Function ABClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Double
        ' Each array holds 27 points. Index i is the chart value at ClimbIndex = i * 0.5, so index
        ' 26 is ClimbIndex 13. The number in each name is the DragIndex at which that array is
        ' read without blending. In VB.NET the single As Double clause types every array in the
        ' list. Every array holds 0 at index 0 and ends in a run of one repeated value, and that
        ' run starts at a different index in each array.
        Dim Dist0(26), Dist50(26), Dist100(26), Dist150(26), Dist200(26), Dist300(26), Dist400(26) As Double
        ' Each branch sets Temp before it is read. In the single-array branches it is the fraction
        ' of the way across a 0.5 ClimbIndex step. In the blended branches it is the fraction of
        ' the way from the lower to the upper DragIndex column, and the climb step goes to
        ' Interpolate as separate arguments.
        Dim Temp As Double
        ' DistIdx keeps its default 0 when no branch below matches, and the ISA step then leaves
        ' that 0 unchanged.
        Dim DistIdx As Double
        'Distance 
        Dist0(0) = 0
        ' Dist0 rises by exactly 2.5 per step, so at DragIndex 0 the distance is 5 times
        ' ClimbIndex up to ClimbIndex 9.5, where it reaches 47.5. Index 16 (ClimbIndex 8) holds
        ' 40.
        Dist0(1) = 2.5
        ' Index 2 is ClimbIndex 1. A ClimbIndex of 1.2 falls in the gap after it, and at DragIndex
        ' 0 it gives 5 + (7.5 - 5) * 0.4 = 6.
        Dist0(2) = 5
        Dist0(3) = 7.5
        Dist0(4) = 10
        ' Index 5 is ClimbIndex 2.5. At that ClimbIndex the seven columns read 12.5, 14.5, 15.8,
        ' 17.5, 19.5, 23.5 and 26.9, so at low ClimbIndex the distance rises from each DragIndex
        ' column to the next.
        Dist0(5) = 12.5
        Dist0(6) = 15
        Dist0(7) = 17.5
        Dist0(8) = 20
        ' Index 9 is ClimbIndex 4.5. The same index across the seven arrays shows how far apart
        ' the columns are at this point on the chart: 22.5 at DragIndex 0 against 50 at DragIndex
        ' 400.
        Dist0(9) = 22.5
        Dist0(10) = 25
        Dist0(11) = 27.5
        Dist0(12) = 30
        Dist0(13) = 32.5
        ' Index 14 is ClimbIndex 7. Dist200 has already reached its top value 57.8 here while
        ' Dist0 is only at 35, so the columns flatten at very different ClimbIndex values and the
        ' space between them changes shape along the climb axis.
        Dist0(14) = 35
        Dist0(15) = 37.5
        Dist0(16) = 40
        Dist0(17) = 42.5
        Dist0(18) = 45
        ' Index 19 is the last point where Dist0 still rises. Its top value 47.5 is the lowest top
        ' value of the seven arrays, so at high ClimbIndex the DragIndex 0 column gives the
        ' shortest distance of all columns.
        Dist0(19) = 47.5
        ' From here to index 26 the value repeats 47.5. Any ClimbIndex from 9.5 to 13 therefore
        ' returns 47.5 at DragIndex 0 before the ISA step.
        Dist0(20) = 47.5
        Dist0(21) = 47.5
        Dist0(22) = 47.5
        Dist0(23) = 47.5
        Dist0(24) = 47.5
        Dist0(25) = 47.5
        ' Index 26 is read alone only when ClimbIndex is exactly 13. A ClimbIndex just below 13
        ' blends index 25 with index 26, and because both hold 47.5 the result is 47.5 either way.
        Dist0(26) = 47.5

        ' Dist50 rises unevenly, by about 2.9 to 4 per step, and reaches 57 at index 17
        ' (ClimbIndex 8.5).
        Dist50(0) = 0
        ' Index 1 is ClimbIndex 0.5. Dist50 starts only 0.4 above Dist0 here, but the space
        ' between the two columns grows to 13 at index 16, where they read 53 and 40.
        Dist50(1) = 2.9
        Dist50(2) = 5.8
        Dist50(3) = 8.7
        ' The rise from index 3 to index 4 is 2.8, the smallest step in Dist50. Later steps are
        ' larger: 3.9 from index 12 to 13 and from 13 to 14, then 4 for each step up to index 17.
        Dist50(4) = 11.5
        Dist50(5) = 14.5
        Dist50(6) = 17.5
        Dist50(7) = 20.8
        Dist50(8) = 24
        ' Index 9 is ClimbIndex 4.5. At DragIndex 50 the value 27.3 is 4.8 above the 22.5 that
        ' Dist0 holds at the same index.
        Dist50(9) = 27.3
        Dist50(10) = 30.5
        Dist50(11) = 33.9
        Dist50(12) = 37.2
        ' Index 13 is 41.1. The step into it is 3.9, up from the 3.3 of the step before, so the
        ' DragIndex 50 curve gets steeper at about ClimbIndex 6.
        Dist50(13) = 41.1
        Dist50(14) = 45
        Dist50(15) = 49
        Dist50(16) = 53
        ' Index 17 is the last rising point of Dist50, 4 above index 16. After this index every
        ' entry repeats this value.
        Dist50(17) = 57
        ' The value 57 repeats from index 17 onward, so ClimbIndex 8.5 to 13 gives 57 at DragIndex
        ' 50.
        Dist50(18) = 57
        Dist50(19) = 57
        Dist50(20) = 57
        Dist50(21) = 57
        Dist50(22) = 57
        Dist50(23) = 57
        Dist50(24) = 57
        Dist50(25) = 57
        ' Index 26 holds 57, the same as Dist150(26). At ClimbIndex 13 the DragIndex 50 and 150
        ' columns therefore agree, and only the DragIndex 100 column between them reads a
        ' different value.
        Dist50(26) = 57

        ' Dist100 reaches its top value 56.5 at index 16 (ClimbIndex 8). This is below the 57 of
        ' Dist50, so at ClimbIndex 8.5 and above the result falls slightly as DragIndex goes from
        ' 50 to 100.
        Dist100(0) = 0
        ' Index 1 is ClimbIndex 0.5. Dist100 starts at 3, only 0.1 above Dist50, but it rises
        ' faster through the middle of the chart and is 2 above Dist50 by index 8 (ClimbIndex 4).
        Dist100(1) = 3
        Dist100(2) = 5.9
        Dist100(3) = 9.2
        Dist100(4) = 12.5
        Dist100(5) = 15.8
        Dist100(6) = 19
        Dist100(7) = 22.5
        ' Index 8 is ClimbIndex 4. Across the seven columns this index reads 20, 24, 26, 29, 32,
        ' 38.5 and 44.2, so at a mid-chart ClimbIndex the distance more than doubles from
        ' DragIndex 0 to DragIndex 400.
        Dist100(8) = 26
        Dist100(9) = 29.8
        Dist100(10) = 33.5
        Dist100(11) = 37.2
        ' Index 12 is ClimbIndex 6, where Dist300 has already reached 59. Dist100 reads 40.8 here,
        ' and the columns between read 45 and 48.2, so at ClimbIndex 6 the result keeps rising
        ' from DragIndex 100 to 300, by 18.2 in total.
        Dist100(12) = 40.8
        Dist100(13) = 44.5
        Dist100(14) = 48.5
        Dist100(15) = 52
        ' The last rise of Dist100 is 4.5, from 52 at index 15, and it is the largest single step
        ' in this array. A ClimbIndex between 7.5 and 8 at DragIndex 100 is blended across this
        ' step.
        Dist100(16) = 56.5
        ' The value 56.5 repeats from index 16 to index 26.
        Dist100(17) = 56.5
        Dist100(18) = 56.5
        Dist100(19) = 56.5
        Dist100(20) = 56.5
        Dist100(21) = 56.5
        Dist100(22) = 56.5
        Dist100(23) = 56.5
        Dist100(24) = 56.5
        Dist100(25) = 56.5
        ' Index 26 is 56.5. Dist50 and Dist150 both read 57 here, so at ClimbIndex 13 the drag
        ' blends on either side of DragIndex 100 both move toward 56.5 as they approach this
        ' column.
        Dist100(26) = 56.5

        ' Dist150 tops out at 57 from index 15 (ClimbIndex 7.5).
        Dist150(0) = 0
        ' Index 1 is ClimbIndex 0.5. Dist150 rises by 3.1, 3.1 and 3.8 over its first three steps,
        ' faster than the 3, 2.9 and 3.3 of Dist100.
        Dist150(1) = 3.1
        Dist150(2) = 6.2
        Dist150(3) = 10
        Dist150(4) = 13.8
        Dist150(5) = 17.5
        Dist150(6) = 21.2
        ' Index 7 is ClimbIndex 3.5. From index 6 to index 10 the rise is 3.9 per step, four steps
        ' in a row, before it becomes 4.1.
        Dist150(7) = 25.1
        Dist150(8) = 29
        Dist150(9) = 32.9
        Dist150(10) = 36.8
        Dist150(11) = 40.9
        Dist150(12) = 45
        ' Index 13 is 48.3, a rise of only 3.3 after two rises of 4.1. The two rises that follow
        ' are 4.2 and 4.5, so this array bends unevenly near its top.
        Dist150(13) = 48.3
        Dist150(14) = 52.5
        ' Index 15 is 57, the same top value as Dist50. For ClimbIndex 8.5 and above the chart
        ' reads 57, 56.5 and 57 at DragIndex 50, 100 and 150, a small dip in the middle column.
        Dist150(15) = 57
        ' The value 57 repeats from index 15 to index 26.
        Dist150(16) = 57
        Dist150(17) = 57
        Dist150(18) = 57
        Dist150(19) = 57
        Dist150(20) = 57
        Dist150(21) = 57
        Dist150(22) = 57
        Dist150(23) = 57
        Dist150(24) = 57
        Dist150(25) = 57
        Dist150(26) = 57

        ' Dist200 tops out at 57.8 from index 14 (ClimbIndex 7).
        Dist200(0) = 0
        ' Index 1 is ClimbIndex 0.5. Dist200 starts at 3.8, 0.7 above Dist150, and that 0.7 is the
        ' whole spread the DragIndex 150 to 200 blend covers at this ClimbIndex.
        Dist200(1) = 3.8
        Dist200(2) = 7.5
        Dist200(3) = 11.5
        Dist200(4) = 15.5
        Dist200(5) = 19.5
        Dist200(6) = 23.5
        Dist200(7) = 27.8
        ' Index 8 is ClimbIndex 4. Dist200 rises by exactly 4 per step from index 2 to index 6 and
        ' again from index 8 to index 10, with steps of 4.3 and 4.2 between those runs.
        Dist200(8) = 32
        Dist200(9) = 36
        Dist200(10) = 40
        Dist200(11) = 44.1
        Dist200(12) = 48.2
        ' Index 13 is 53. The last two rises of Dist200 are both 4.8, the largest steps in this
        ' array.
        Dist200(13) = 53
        ' Index 14 is 57.8, above the 57 of Dist150 and below the 59 of Dist300. At ClimbIndex 7.5
        ' and above the result therefore keeps rising from DragIndex 150 through 200 to 300.
        Dist200(14) = 57.8
        ' The value 57.8 repeats from index 14 to index 26.
        Dist200(15) = 57.8
        Dist200(16) = 57.8
        Dist200(17) = 57.8
        Dist200(18) = 57.8
        Dist200(19) = 57.8
        Dist200(20) = 57.8
        Dist200(21) = 57.8
        Dist200(22) = 57.8
        Dist200(23) = 57.8
        Dist200(24) = 57.8
        Dist200(25) = 57.8
        Dist200(26) = 57.8

        ' Dist300 tops out at 59 from index 12 (ClimbIndex 6), the highest top value of all the
        ' arrays.
        Dist300(0) = 0
        ' Index 1 is ClimbIndex 0.5. Dist300 opens with two rises of 4.5, then 4.8 and 4.7, and
        ' from index 4 to index 8 it rises by exactly 5 per step.
        Dist300(1) = 4.5
        Dist300(2) = 9
        Dist300(3) = 13.8
        Dist300(4) = 18.5
        Dist300(5) = 23.5
        Dist300(6) = 28.5
        Dist300(7) = 33.5
        Dist300(8) = 38.5
        ' Index 9 is ClimbIndex 4.5, where the rise steps up to 5.3 and then 5.2 before it returns
        ' to 5 for the last two steps. ClimbIndex 4.25 at DragIndex 300 gives 38.5 + 5.3 * 0.5 =
        ' 41.15.
        Dist300(9) = 43.8
        Dist300(10) = 49
        Dist300(11) = 54
        ' Index 12 is 59, reached at ClimbIndex 6 after a rise of 5 from 54. Only Dist400 reaches
        ' its top value at a lower index.
        Dist300(12) = 59
        ' The value 59 repeats from index 12 to index 26.
        Dist300(13) = 59
        Dist300(14) = 59
        Dist300(15) = 59
        Dist300(16) = 59
        Dist300(17) = 59
        Dist300(18) = 59
        Dist300(19) = 59
        Dist300(20) = 59
        Dist300(21) = 59
        Dist300(22) = 59
        Dist300(23) = 59
        Dist300(24) = 59
        Dist300(25) = 59
        ' Index 26 is 59. At ClimbIndex 13 the DragIndex 200 to 300 blend therefore runs up from
        ' 57.8 to 59, and the 300 to 400 blend runs down from 59 to 55.8.
        Dist300(26) = 59

        ' Dist400 tops out at 55.8 from index 10 (ClimbIndex 5), below the 59 of Dist300. At
        ' ClimbIndex 6 and above, the result between DragIndex 300 and 400 therefore drops as
        ' DragIndex rises.
        Dist400(0) = 0
        ' Index 1 is ClimbIndex 0.5. Dist400 holds the largest value of the seven arrays at every
        ' index from 1 to 11, here 5 against the 4.5 of Dist300.
        Dist400(1) = 5
        Dist400(2) = 10
        Dist400(3) = 15.5
        Dist400(4) = 21
        ' Index 5 is 26.9, after a rise of 5.9, the largest step in Dist400; the same 5.9 repeats
        ' once more up to 32.8.
        Dist400(5) = 26.9
        Dist400(6) = 32.8
        Dist400(7) = 38.5
        Dist400(8) = 44.2
        Dist400(9) = 50
        ' Index 10 is 55.8, reached at ClimbIndex 5, a lower index than in any other array. From
        ' index 12 on it is below Dist300, so the highest DragIndex column does not give the
        ' highest result at high ClimbIndex.
        Dist400(10) = 55.8
        ' The value 55.8 repeats from index 10 to index 26.
        Dist400(11) = 55.8
        Dist400(12) = 55.8
        Dist400(13) = 55.8
        Dist400(14) = 55.8
        Dist400(15) = 55.8
        Dist400(16) = 55.8
        Dist400(17) = 55.8
        Dist400(18) = 55.8
        Dist400(19) = 55.8
        Dist400(20) = 55.8
        Dist400(21) = 55.8
        Dist400(22) = 55.8
        Dist400(23) = 55.8
        Dist400(24) = 55.8
        Dist400(25) = 55.8
        ' Index 26 is 55.8, the value this function returns for ClimbIndex 13 at DragIndex 400
        ' when ISA_Dev is 0.
        Dist400(26) = 55.8

        ' DragIndex 0 sits exactly on the Dist0 column, so only the ClimbIndex axis is blended.
        ' The chain below tests each grid point with = and each gap with open bounds. Every
        ' multiple of 0.5 is exact in binary, so the = tests do hit, and every value from 0 to 13
        ' lands in exactly one arm.
        If DragIndex = 0 Then
            ' Every array starts at 0, so ClimbIndex 0 returns 0 on every column.
            If ClimbIndex = 0 Then
                ' Negative zero compares equal to 0, so a ClimbIndex of -0.0 also takes this arm.
                ' Any other negative ClimbIndex fails this test and every gap test, because each
                ' gap test requires ClimbIndex above its step start.
                DistIdx = Dist0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Temp is the fraction of the 0.5 step already covered: ClimbIndex 0.2 gives Temp
                ' 0.4.
                Temp = (ClimbIndex - 0) / 0.5
                ' A - (A - B) * Temp equals A + (B - A) * Temp, a straight line between two
                ' adjacent chart points. With Temp 0.4 this gives 0 + 2.5 * 0.4 = 1.
                DistIdx = Dist0(0) - ((Dist0(0) - Dist0(1)) * Temp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 reaches this arm and neither neighbouring gap arm, because those
                ' use strict < and >. Without this arm, ClimbIndex 0.5 would match nothing and the
                ' function would return 0.
                DistIdx = Dist0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Subtracting the step start 0.5 before dividing by the step width keeps Temp
                ' between 0 and 1 inside this gap. ClimbIndex 0.9 gives (0.9 - 0.5) / 0.5, about
                ' 0.8.
                Temp = (ClimbIndex - 0.5) / 0.5
                ' With Temp about 0.8 this gives 2.5 + 2.5 * 0.8, about 4.5. As Temp nears 1 the
                ' result nears Dist0(2), the value the next arm returns, so the curve has no jump
                ' at ClimbIndex 1.
                DistIdx = Dist0(1) - ((Dist0(1) - Dist0(2)) * Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Temp = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.4 gives Temp about 0.8 and 5 + 2.5 * 0.8, about 7.
                DistIdx = Dist0(2) - ((Dist0(2) - Dist0(3)) * Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Temp = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.75 gives Temp exactly 0.5, since both 1.75 and 0.25 are exact in
                ' binary, and 7.5 + 2.5 * 0.5 = 8.75.
                DistIdx = Dist0(3) - ((Dist0(3) - Dist0(4)) * Temp)
            ElseIf ClimbIndex = 2 Then
                DistIdx = Dist0(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Temp = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.1 gives Temp about 0.2 and 10 + 2.5 * 0.2, about 10.5.
                DistIdx = Dist0(4) - ((Dist0(4) - Dist0(5)) * Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Temp = (ClimbIndex - 2.5) / 0.5
                DistIdx = Dist0(5) - ((Dist0(5) - Dist0(6)) * Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist0(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Temp = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.25 gives Temp 0.5 and 15 + (17.5 - 15) * 0.5 = 16.25.
                DistIdx = Dist0(6) - ((Dist0(6) - Dist0(7)) * Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Temp = (ClimbIndex - 3.5) / 0.5
                DistIdx = Dist0(7) - ((Dist0(7) - Dist0(8)) * Temp)
            ElseIf ClimbIndex = 4 Then
                ' The array index read on a grid point is always twice the ClimbIndex tested, so
                ' ClimbIndex 4 reads index 8, which holds 20.
                DistIdx = Dist0(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Temp = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.4 gives Temp about 0.8 and 20 + 2.5 * 0.8, about 22.
                DistIdx = Dist0(8) - ((Dist0(8) - Dist0(9)) * Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Temp = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.75 gives Temp 0.5 and 22.5 + (25 - 22.5) * 0.5 = 23.75.
                DistIdx = Dist0(9) - ((Dist0(9) - Dist0(10)) * Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist0(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Temp = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.25 gives Temp 0.5 and 25 + 2.5 * 0.5 = 26.25.
                DistIdx = Dist0(10) - ((Dist0(10) - Dist0(11)) * Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Temp = (ClimbIndex - 5.5) / 0.5
                DistIdx = Dist0(11) - ((Dist0(11) - Dist0(12)) * Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist0(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Temp = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.25 gives Temp 0.5 and 30 + 2.5 * 0.5 = 31.25.
                DistIdx = Dist0(12) - ((Dist0(12) - Dist0(13)) * Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Temp = (ClimbIndex - 6.5) / 0.5
                DistIdx = Dist0(13) - ((Dist0(13) - Dist0(14)) * Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist0(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Temp = (ClimbIndex - 7) / 0.5
                ' ClimbIndex 7.25 gives Temp 0.5 and 35 + 2.5 * 0.5 = 36.25.
                DistIdx = Dist0(14) - ((Dist0(14) - Dist0(15)) * Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Temp = (ClimbIndex - 7.5) / 0.5
                DistIdx = Dist0(15) - ((Dist0(15) - Dist0(16)) * Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist0(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Temp = (ClimbIndex - 8) / 0.5
                ' ClimbIndex 8.25 gives Temp 0.5 and 40 + 2.5 * 0.5 = 41.25.
                DistIdx = Dist0(16) - ((Dist0(16) - Dist0(17)) * Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Temp = (ClimbIndex - 8.5) / 0.5
                DistIdx = Dist0(17) - ((Dist0(17) - Dist0(18)) * Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist0(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Temp = (ClimbIndex - 9) / 0.5
                ' This is the last gap on the DragIndex 0 column where the result still changes
                ' with ClimbIndex: 9.25 gives Temp 0.5 and 45 + 2.5 * 0.5 = 46.25.
                DistIdx = Dist0(18) - ((Dist0(18) - Dist0(19)) * Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Temp = (ClimbIndex - 9.5) / 0.5
                ' Dist0(19) and Dist0(20) are both 47.5, so every ClimbIndex in this gap returns
                ' 47.5. The same holds for every later gap in this branch.
                DistIdx = Dist0(19) - ((Dist0(19) - Dist0(20)) * Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist0(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Temp = (ClimbIndex - 10) / 0.5
                DistIdx = Dist0(20) - ((Dist0(20) - Dist0(21)) * Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Temp = (ClimbIndex - 10.5) / 0.5
                DistIdx = Dist0(21) - ((Dist0(21) - Dist0(22)) * Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist0(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Temp = (ClimbIndex - 11) / 0.5
                DistIdx = Dist0(22) - ((Dist0(22) - Dist0(23)) * Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Temp = (ClimbIndex - 11.5) / 0.5
                ' Both ends hold 47.5, so Temp does not change the result here. Removing this arm
                ' would still change the output, to 0, for every ClimbIndex strictly between 11.5
                ' and 12.
                DistIdx = Dist0(23) - ((Dist0(23) - Dist0(24)) * Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist0(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Temp = (ClimbIndex - 12) / 0.5
                DistIdx = Dist0(24) - ((Dist0(24) - Dist0(25)) * Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Temp = (ClimbIndex - 12.5) / 0.5
                ' ClimbIndex 12.9 gives Temp about 0.8, and with both ends at 47.5 the result is
                ' 47.5 whatever Temp is.
                DistIdx = Dist0(25) - ((Dist0(25) - Dist0(26)) * Temp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 is the last arm. Any larger ClimbIndex falls through every arm and
                ' leaves DistIdx at 0.
                DistIdx = Dist0(26)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' DragIndex is an Integer, but the VB / operator always returns a Double, so DragIndex
            ' 20 gives Temp 0.4. Integer division with \ would make Temp 0 for every DragIndex
            ' from 1 to 49, and this branch would then return the Dist0 values unchanged.
            Temp = (DragIndex - 0) / 50
            ' No drag blend is needed here because both columns hold 0 at index 0.
            If ClimbIndex = 0 Then
                ' Temp, set once above the inner If, is read by every other arm of this branch and
                ' changed by none of them, so every arm here uses the same drag fraction.
                DistIdx = Dist0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Between grid points both axes vary. The two columns' values at the lower climb
                ' step (Dist0(0), Dist50(0)) and at the upper step (Dist0(1), Dist50(1)) are
                ' passed with the step start 0, the step width 0.5, ClimbIndex, and the drag
                ' fraction Temp. Every blended call in this function keeps this argument order and
                ' moves only the step start and the array indices up by one step.
                DistIdx = Interpolate(0, 0.5, ClimbIndex, Dist0(0), Dist50(0), Dist0(1), Dist50(1), Temp)
            ElseIf ClimbIndex = 0.5 Then
                ' On a grid ClimbIndex only the drag axis is blended. DragIndex 20 at ClimbIndex
                ' 0.5 gives 2.5 + (2.9 - 2.5) * 0.4 = 2.66.
                DistIdx = Dist0(1) + ((Dist50(1) - Dist0(1)) * Temp)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For ClimbIndex between 0.5 and 1 the corner values passed are 2.5 and 2.9 at the
                ' lower climb step and 5 and 5.8 at the upper one.
                DistIdx = Interpolate(0.5, 0.5, ClimbIndex, Dist0(1), Dist50(1), Dist0(2), Dist50(2), Temp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 with DragIndex 20 gives Temp 0.4 and 5 + (5.8 - 5) * 0.4 = 5.32.
                DistIdx = Dist0(2) + ((Dist50(2) - Dist0(2)) * Temp)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' For ClimbIndex between 1 and 1.5 the corner values passed are 5 and 5.8 at the
                ' lower climb step and 7.5 and 8.7 at the upper one.
                DistIdx = Interpolate(1, 0.5, ClimbIndex, Dist0(2), Dist50(2), Dist0(3), Dist50(3), Temp)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 with DragIndex 10 gives Temp 0.2 and 7.5 + (8.7 - 7.5) * 0.2 =
                ' 7.74.
                DistIdx = Dist0(3) + ((Dist50(3) - Dist0(3)) * Temp)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                DistIdx = Interpolate(1.5, 0.5, ClimbIndex, Dist0(3), Dist50(3), Dist0(4), Dist50(4), Temp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 with DragIndex 40 gives Temp 0.8 and 10 + (11.5 - 10) * 0.8 = 11.2.
                DistIdx = Dist0(4) + ((Dist50(4) - Dist0(4)) * Temp)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                DistIdx = Interpolate(2, 0.5, ClimbIndex, Dist0(4), Dist50(4), Dist0(5), Dist50(5), Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist0(5) + ((Dist50(5) - Dist0(5)) * Temp)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                DistIdx = Interpolate(2.5, 0.5, ClimbIndex, Dist0(5), Dist50(5), Dist0(6), Dist50(6), Temp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 with DragIndex 25 gives Temp 0.5 and 15 + (17.5 - 15) * 0.5 =
                ' 16.25.
                DistIdx = Dist0(6) + ((Dist50(6) - Dist0(6)) * Temp)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                DistIdx = Interpolate(3, 0.5, ClimbIndex, Dist0(6), Dist50(6), Dist0(7), Dist50(7), Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist0(7) + ((Dist50(7) - Dist0(7)) * Temp)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                DistIdx = Interpolate(3.5, 0.5, ClimbIndex, Dist0(7), Dist50(7), Dist0(8), Dist50(8), Temp)
            ElseIf ClimbIndex = 4 Then
                ' DragIndex 49, the largest value this branch takes, gives Temp 0.98. At
                ' ClimbIndex 4 that is 20 + (24 - 20) * 0.98 = 23.92, just under the 24 that the
                ' DragIndex 50 branch returns.
                DistIdx = Dist0(8) + ((Dist50(8) - Dist0(8)) * Temp)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                DistIdx = Interpolate(4, 0.5, ClimbIndex, Dist0(8), Dist50(8), Dist0(9), Dist50(9), Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist0(9) + ((Dist50(9) - Dist0(9)) * Temp)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                DistIdx = Interpolate(4.5, 0.5, ClimbIndex, Dist0(9), Dist50(9), Dist0(10), Dist50(10), Temp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 with DragIndex 30 gives Temp 0.6 and 25 + (30.5 - 25) * 0.6 = 28.3.
                DistIdx = Dist0(10) + ((Dist50(10) - Dist0(10)) * Temp)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' For ClimbIndex between 5 and 5.5 the corner values passed are 25 and 30.5 at the
                ' lower climb step and 27.5 and 33.9 at the upper one.
                DistIdx = Interpolate(5, 0.5, ClimbIndex, Dist0(10), Dist50(10), Dist0(11), Dist50(11), Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist0(11) + ((Dist50(11) - Dist0(11)) * Temp)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                DistIdx = Interpolate(5.5, 0.5, ClimbIndex, Dist0(11), Dist50(11), Dist0(12), Dist50(12), Temp)
            ElseIf ClimbIndex = 6 Then
                ' DragIndex 1, the smallest value this branch takes, gives Temp 0.02. At
                ' ClimbIndex 6 that is 30 + (37.2 - 30) * 0.02 = 30.144.
                DistIdx = Dist0(12) + ((Dist50(12) - Dist0(12)) * Temp)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                DistIdx = Interpolate(6, 0.5, ClimbIndex, Dist0(12), Dist50(12), Dist0(13), Dist50(13), Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist0(13) + ((Dist50(13) - Dist0(13)) * Temp)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                DistIdx = Interpolate(6.5, 0.5, ClimbIndex, Dist0(13), Dist50(13), Dist0(14), Dist50(14), Temp)
            ElseIf ClimbIndex = 7 Then
                ' ClimbIndex 7 with DragIndex 20 gives 35 + (45 - 35) * 0.4 = 39.
                DistIdx = Dist0(14) + ((Dist50(14) - Dist0(14)) * Temp)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                DistIdx = Interpolate(7, 0.5, ClimbIndex, Dist0(14), Dist50(14), Dist0(15), Dist50(15), Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist0(15) + ((Dist50(15) - Dist0(15)) * Temp)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                DistIdx = Interpolate(7.5, 0.5, ClimbIndex, Dist0(15), Dist50(15), Dist0(16), Dist50(16), Temp)
            ElseIf ClimbIndex = 8 Then
                ' ClimbIndex 8 with DragIndex 30 gives Temp 0.6 and 40 + (53 - 40) * 0.6 = 47.8.
                DistIdx = Dist0(16) + ((Dist50(16) - Dist0(16)) * Temp)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                DistIdx = Interpolate(8, 0.5, ClimbIndex, Dist0(16), Dist50(16), Dist0(17), Dist50(17), Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist0(17) + ((Dist50(17) - Dist0(17)) * Temp)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                DistIdx = Interpolate(8.5, 0.5, ClimbIndex, Dist0(17), Dist50(17), Dist0(18), Dist50(18), Temp)
            ElseIf ClimbIndex = 9 Then
                ' ClimbIndex 9 with DragIndex 25 gives 45 + (57 - 45) * 0.5 = 51.
                DistIdx = Dist0(18) + ((Dist50(18) - Dist0(18)) * Temp)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                DistIdx = Interpolate(9, 0.5, ClimbIndex, Dist0(18), Dist50(18), Dist0(19), Dist50(19), Temp)
            ElseIf ClimbIndex = 9.5 Then
                ' From this index on both columns are flat, Dist0 at 47.5 and Dist50 at 57, so
                ' every grid arm from ClimbIndex 9.5 to 13 returns 47.5 + 9.5 * Temp. DragIndex 40
                ' gives 47.5 + 9.5 * 0.8 = 55.1.
                DistIdx = Dist0(19) + ((Dist50(19) - Dist0(19)) * Temp)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                DistIdx = Interpolate(9.5, 0.5, ClimbIndex, Dist0(19), Dist50(19), Dist0(20), Dist50(20), Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist0(20) + ((Dist50(20) - Dist0(20)) * Temp)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                DistIdx = Interpolate(10, 0.5, ClimbIndex, Dist0(20), Dist50(20), Dist0(21), Dist50(21), Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist0(21) + ((Dist50(21) - Dist0(21)) * Temp)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                DistIdx = Interpolate(10.5, 0.5, ClimbIndex, Dist0(21), Dist50(21), Dist0(22), Dist50(22), Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist0(22) + ((Dist50(22) - Dist0(22)) * Temp)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                DistIdx = Interpolate(11, 0.5, ClimbIndex, Dist0(22), Dist50(22), Dist0(23), Dist50(23), Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist0(23) + ((Dist50(23) - Dist0(23)) * Temp)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                DistIdx = Interpolate(11.5, 0.5, ClimbIndex, Dist0(23), Dist50(23), Dist0(24), Dist50(24), Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist0(24) + ((Dist50(24) - Dist0(24)) * Temp)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                DistIdx = Interpolate(12, 0.5, ClimbIndex, Dist0(24), Dist50(24), Dist0(25), Dist50(25), Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist0(25) + ((Dist50(25) - Dist0(25)) * Temp)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' All four corner values passed here are from the flat runs, 47.5 and 57 at both
                ' climb steps, so only the drag fraction can move the result in this gap.
                DistIdx = Interpolate(12.5, 0.5, ClimbIndex, Dist0(25), Dist50(25), Dist0(26), Dist50(26), Temp)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 both arrays are in their flat run, so the result is 47.5 + (57
                ' - 47.5) * Temp. DragIndex 20 gives 51.3.
                DistIdx = Dist0(26) + ((Dist50(26) - Dist0(26)) * Temp)
            End If
        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads Dist50 alone. The climb blend below works the same way as
            ' in the DragIndex 0 branch, with Dist50 in place of Dist0.
            If ClimbIndex = 0 Then
                ' ClimbIndex 0 at DragIndex 50 returns 0, and the ISA step leaves a 0 distance at
                ' 0 for any ISA_Dev.
                DistIdx = Dist50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Temp = (ClimbIndex - 0) / 0.5
                ' In this branch Temp is reset in each gap arm to the climb fraction, unlike the
                ' blended branches, where it holds the drag fraction. ClimbIndex 0.4 gives Temp
                ' about 0.8 and 0 + 2.9 * 0.8, about 2.32.
                DistIdx = Dist50(0) - ((Dist50(0) - Dist50(1)) * Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Temp = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives Temp 0.5 and 2.9 + (5.8 - 2.9) * 0.5 = 4.35.
                DistIdx = Dist50(1) - ((Dist50(1) - Dist50(2)) * Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist50(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Temp = (ClimbIndex - 1) / 0.5
                DistIdx = Dist50(2) - ((Dist50(2) - Dist50(3)) * Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Temp = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.75 gives Temp 0.5 and 8.7 + (11.5 - 8.7) * 0.5 = 10.1.
                DistIdx = Dist50(3) - ((Dist50(3) - Dist50(4)) * Temp)
            ElseIf ClimbIndex = 2 Then
                DistIdx = Dist50(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Temp = (ClimbIndex - 2) / 0.5
                DistIdx = Dist50(4) - ((Dist50(4) - Dist50(5)) * Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Temp = (ClimbIndex - 2.5) / 0.5
                DistIdx = Dist50(5) - ((Dist50(5) - Dist50(6)) * Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist50(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Temp = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.25 gives Temp 0.5 and 17.5 + (20.8 - 17.5) * 0.5 = 19.15.
                DistIdx = Dist50(6) - ((Dist50(6) - Dist50(7)) * Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Temp = (ClimbIndex - 3.5) / 0.5
                DistIdx = Dist50(7) - ((Dist50(7) - Dist50(8)) * Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist50(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Temp = (ClimbIndex - 4) / 0.5
                DistIdx = Dist50(8) - ((Dist50(8) - Dist50(9)) * Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Temp = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.75 gives Temp 0.5 and 27.3 + (30.5 - 27.3) * 0.5 = 28.9.
                DistIdx = Dist50(9) - ((Dist50(9) - Dist50(10)) * Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist50(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Temp = (ClimbIndex - 5) / 0.5
                DistIdx = Dist50(10) - ((Dist50(10) - Dist50(11)) * Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Temp = (ClimbIndex - 5.5) / 0.5
                DistIdx = Dist50(11) - ((Dist50(11) - Dist50(12)) * Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist50(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Temp = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.25 gives Temp 0.5 and 37.2 + (41.1 - 37.2) * 0.5 = 39.15.
                DistIdx = Dist50(12) - ((Dist50(12) - Dist50(13)) * Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Temp = (ClimbIndex - 6.5) / 0.5
                DistIdx = Dist50(13) - ((Dist50(13) - Dist50(14)) * Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist50(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Temp = (ClimbIndex - 7) / 0.5
                DistIdx = Dist50(14) - ((Dist50(14) - Dist50(15)) * Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Temp = (ClimbIndex - 7.5) / 0.5
                ' ClimbIndex 7.75 gives Temp 0.5 and 49 + (53 - 49) * 0.5 = 51.
                DistIdx = Dist50(15) - ((Dist50(15) - Dist50(16)) * Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist50(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Temp = (ClimbIndex - 8) / 0.5
                ' ClimbIndex 8.25 gives Temp 0.5 and 53 + (57 - 53) * 0.5 = 55, the last gap in
                ' this branch where the result still changes.
                DistIdx = Dist50(16) - ((Dist50(16) - Dist50(17)) * Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Temp = (ClimbIndex - 8.5) / 0.5
                ' Dist50(17) and Dist50(18) are both 57. From ClimbIndex 8.5 upward, every arm of
                ' this branch returns 57.
                DistIdx = Dist50(17) - ((Dist50(17) - Dist50(18)) * Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist50(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Temp = (ClimbIndex - 9) / 0.5
                DistIdx = Dist50(18) - ((Dist50(18) - Dist50(19)) * Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Temp = (ClimbIndex - 9.5) / 0.5
                DistIdx = Dist50(19) - ((Dist50(19) - Dist50(20)) * Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist50(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Temp = (ClimbIndex - 10) / 0.5
                DistIdx = Dist50(20) - ((Dist50(20) - Dist50(21)) * Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Temp = (ClimbIndex - 10.5) / 0.5
                DistIdx = Dist50(21) - ((Dist50(21) - Dist50(22)) * Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist50(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Temp = (ClimbIndex - 11) / 0.5
                DistIdx = Dist50(22) - ((Dist50(22) - Dist50(23)) * Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Temp = (ClimbIndex - 11.5) / 0.5
                DistIdx = Dist50(23) - ((Dist50(23) - Dist50(24)) * Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist50(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Temp = (ClimbIndex - 12) / 0.5
                DistIdx = Dist50(24) - ((Dist50(24) - Dist50(25)) * Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist50(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Temp = (ClimbIndex - 12.5) / 0.5
                ' ClimbIndex 12.75 returns 57, like every ClimbIndex from 8.5 up on this column.
                DistIdx = Dist50(25) - ((Dist50(25) - Dist50(26)) * Temp)
            ElseIf ClimbIndex = 13 Then
                DistIdx = Dist50(26)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' The drag fraction is measured from column 50 across a 50-wide gap: DragIndex 75
            ' gives 0.5.
            Temp = (DragIndex - 50) / 50
            If ClimbIndex = 0 Then
                ' DragIndex 99 is the largest value this branch takes, giving Temp 0.98; DragIndex
                ' 100 itself goes to the branch below, which reads Dist100 alone.
                DistIdx = Dist50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' This call uses the same argument layout as the DragIndex 0 to 50 branch, with
                ' Dist50 as the lower column and Dist100 as the upper.
                DistIdx = Interpolate(0, 0.5, ClimbIndex, Dist50(0), Dist100(0), Dist50(1), Dist100(1), Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist50(1) + ((Dist100(1) - Dist50(1)) * Temp)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For ClimbIndex between 0.5 and 1 the corner values passed are 2.9 and 3 at the
                ' lower climb step and 5.8 and 5.9 at the upper one, so the two columns are almost
                ' equal here.
                DistIdx = Interpolate(0.5, 0.5, ClimbIndex, Dist50(1), Dist100(1), Dist50(2), Dist100(2), Temp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 with DragIndex 60 gives Temp 0.2 and 5.8 + (5.9 - 5.8) * 0.2 =
                ' 5.82.
                DistIdx = Dist50(2) + ((Dist100(2) - Dist50(2)) * Temp)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                DistIdx = Interpolate(1, 0.5, ClimbIndex, Dist50(2), Dist100(2), Dist50(3), Dist100(3), Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist50(3) + ((Dist100(3) - Dist50(3)) * Temp)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                DistIdx = Interpolate(1.5, 0.5, ClimbIndex, Dist50(3), Dist100(3), Dist50(4), Dist100(4), Temp)
            ElseIf ClimbIndex = 2 Then
                ' DragIndex 75 at ClimbIndex 2 gives 11.5 + (12.5 - 11.5) * 0.5 = 12.
                DistIdx = Dist50(4) + ((Dist100(4) - Dist50(4)) * Temp)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                DistIdx = Interpolate(2, 0.5, ClimbIndex, Dist50(4), Dist100(4), Dist50(5), Dist100(5), Temp)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 with DragIndex 75 gives 14.5 + (15.8 - 14.5) * 0.5 = 15.15.
                DistIdx = Dist50(5) + ((Dist100(5) - Dist50(5)) * Temp)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                DistIdx = Interpolate(2.5, 0.5, ClimbIndex, Dist50(5), Dist100(5), Dist50(6), Dist100(6), Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist50(6) + ((Dist100(6) - Dist50(6)) * Temp)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                DistIdx = Interpolate(3, 0.5, ClimbIndex, Dist50(6), Dist100(6), Dist50(7), Dist100(7), Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist50(7) + ((Dist100(7) - Dist50(7)) * Temp)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                DistIdx = Interpolate(3.5, 0.5, ClimbIndex, Dist50(7), Dist100(7), Dist50(8), Dist100(8), Temp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 with DragIndex 90 gives Temp 0.8 and 24 + (26 - 24) * 0.8 = 25.6.
                DistIdx = Dist50(8) + ((Dist100(8) - Dist50(8)) * Temp)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                DistIdx = Interpolate(4, 0.5, ClimbIndex, Dist50(8), Dist100(8), Dist50(9), Dist100(9), Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist50(9) + ((Dist100(9) - Dist50(9)) * Temp)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                DistIdx = Interpolate(4.5, 0.5, ClimbIndex, Dist50(9), Dist100(9), Dist50(10), Dist100(10), Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist50(10) + ((Dist100(10) - Dist50(10)) * Temp)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                DistIdx = Interpolate(5, 0.5, ClimbIndex, Dist50(10), Dist100(10), Dist50(11), Dist100(11), Temp)
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 with DragIndex 75 gives 33.9 + (37.2 - 33.9) * 0.5 = 35.55.
                DistIdx = Dist50(11) + ((Dist100(11) - Dist50(11)) * Temp)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                DistIdx = Interpolate(5.5, 0.5, ClimbIndex, Dist50(11), Dist100(11), Dist50(12), Dist100(12), Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist50(12) + ((Dist100(12) - Dist50(12)) * Temp)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                DistIdx = Interpolate(6, 0.5, ClimbIndex, Dist50(12), Dist100(12), Dist50(13), Dist100(13), Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist50(13) + ((Dist100(13) - Dist50(13)) * Temp)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                DistIdx = Interpolate(6.5, 0.5, ClimbIndex, Dist50(13), Dist100(13), Dist50(14), Dist100(14), Temp)
            ElseIf ClimbIndex = 7 Then
                ' ClimbIndex 7 with DragIndex 80 gives Temp 0.6 and 45 + (48.5 - 45) * 0.6 = 47.1.
                DistIdx = Dist50(14) + ((Dist100(14) - Dist50(14)) * Temp)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                DistIdx = Interpolate(7, 0.5, ClimbIndex, Dist50(14), Dist100(14), Dist50(15), Dist100(15), Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist50(15) + ((Dist100(15) - Dist50(15)) * Temp)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                DistIdx = Interpolate(7.5, 0.5, ClimbIndex, Dist50(15), Dist100(15), Dist50(16), Dist100(16), Temp)
            ElseIf ClimbIndex = 8 Then
                ' ClimbIndex 8 is the last grid point where moving from DragIndex 50 toward 100
                ' raises the result: DragIndex 75 gives 53 + (56.5 - 53) * 0.5 = 54.75.
                DistIdx = Dist50(16) + ((Dist100(16) - Dist50(16)) * Temp)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ' The corner values passed here are 53 and 56.5 at ClimbIndex 8 and 57 and 56.5 at
                ' ClimbIndex 8.5, so this is the only gap in this branch where the drag difference
                ' changes sign from one climb step to the next.
                DistIdx = Interpolate(8, 0.5, ClimbIndex, Dist50(16), Dist100(16), Dist50(17), Dist100(17), Temp)
            ElseIf ClimbIndex = 8.5 Then
                ' ClimbIndex 8.5 is the first grid point where the drag difference is negative,
                ' 56.5 - 57 = -0.5, so DragIndex 75 gives 56.75 and a higher DragIndex gives less.
                DistIdx = Dist50(17) + ((Dist100(17) - Dist50(17)) * Temp)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                DistIdx = Interpolate(8.5, 0.5, ClimbIndex, Dist50(17), Dist100(17), Dist50(18), Dist100(18), Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist50(18) + ((Dist100(18) - Dist50(18)) * Temp)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                DistIdx = Interpolate(9, 0.5, ClimbIndex, Dist50(18), Dist100(18), Dist50(19), Dist100(19), Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist50(19) + ((Dist100(19) - Dist50(19)) * Temp)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                DistIdx = Interpolate(9.5, 0.5, ClimbIndex, Dist50(19), Dist100(19), Dist50(20), Dist100(20), Temp)
            ElseIf ClimbIndex = 10 Then
                ' At ClimbIndex 10, Dist50(20) is 57 and Dist100(20) is 56.5. DragIndex 75 gives
                ' 56.75, which is less than at DragIndex 50.
                DistIdx = Dist50(20) + ((Dist100(20) - Dist50(20)) * Temp)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                DistIdx = Interpolate(10, 0.5, ClimbIndex, Dist50(20), Dist100(20), Dist50(21), Dist100(21), Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist50(21) + ((Dist100(21) - Dist50(21)) * Temp)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                DistIdx = Interpolate(10.5, 0.5, ClimbIndex, Dist50(21), Dist100(21), Dist50(22), Dist100(22), Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist50(22) + ((Dist100(22) - Dist50(22)) * Temp)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                DistIdx = Interpolate(11, 0.5, ClimbIndex, Dist50(22), Dist100(22), Dist50(23), Dist100(23), Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist50(23) + ((Dist100(23) - Dist50(23)) * Temp)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                DistIdx = Interpolate(11.5, 0.5, ClimbIndex, Dist50(23), Dist100(23), Dist50(24), Dist100(24), Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist50(24) + ((Dist100(24) - Dist50(24)) * Temp)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                DistIdx = Interpolate(12, 0.5, ClimbIndex, Dist50(24), Dist100(24), Dist50(25), Dist100(25), Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist50(25) + ((Dist100(25) - Dist50(25)) * Temp)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                DistIdx = Interpolate(12.5, 0.5, ClimbIndex, Dist50(25), Dist100(25), Dist50(26), Dist100(26), Temp)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 the result is 57 + (56.5 - 57) * Temp, which falls from 57
                ' toward 56.5 as DragIndex rises.
                DistIdx = Dist50(26) + ((Dist100(26) - Dist50(26)) * Temp)
            End If

        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads Dist100 alone.
            If ClimbIndex = 0 Then
                ' A DragIndex of exactly 100 matches neither neighbouring gap branch, because both
                ' use strict bounds; without this branch it would return 0.
                DistIdx = Dist100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Temp = (ClimbIndex - 0) / 0.5
                DistIdx = Dist100(0) - ((Dist100(0) - Dist100(1)) * Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Temp = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.6 gives Temp 0.2 and 3 + (5.9 - 3) * 0.2 = 3.58.
                DistIdx = Dist100(1) - ((Dist100(1) - Dist100(2)) * Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist100(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Temp = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.25 gives Temp 0.5 and 5.9 + (9.2 - 5.9) * 0.5 = 7.55.
                DistIdx = Dist100(2) - ((Dist100(2) - Dist100(3)) * Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Temp = (ClimbIndex - 1.5) / 0.5
                DistIdx = Dist100(3) - ((Dist100(3) - Dist100(4)) * Temp)
            ElseIf ClimbIndex = 2 Then
                DistIdx = Dist100(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Temp = (ClimbIndex - 2) / 0.5
                DistIdx = Dist100(4) - ((Dist100(4) - Dist100(5)) * Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Temp = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives Temp 0.5 and 15.8 + (19 - 15.8) * 0.5 = 17.4.
                DistIdx = Dist100(5) - ((Dist100(5) - Dist100(6)) * Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist100(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Temp = (ClimbIndex - 3) / 0.5
                DistIdx = Dist100(6) - ((Dist100(6) - Dist100(7)) * Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Temp = (ClimbIndex - 3.5) / 0.5
                DistIdx = Dist100(7) - ((Dist100(7) - Dist100(8)) * Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist100(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Temp = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.25 gives Temp 0.5 and 26 + (29.8 - 26) * 0.5 = 27.9.
                DistIdx = Dist100(8) - ((Dist100(8) - Dist100(9)) * Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Temp = (ClimbIndex - 4.5) / 0.5
                DistIdx = Dist100(9) - ((Dist100(9) - Dist100(10)) * Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist100(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Temp = (ClimbIndex - 5) / 0.5
                DistIdx = Dist100(10) - ((Dist100(10) - Dist100(11)) * Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Temp = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.75 gives Temp 0.5 and 37.2 + (40.8 - 37.2) * 0.5 = 39.
                DistIdx = Dist100(11) - ((Dist100(11) - Dist100(12)) * Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist100(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Temp = (ClimbIndex - 6) / 0.5
                DistIdx = Dist100(12) - ((Dist100(12) - Dist100(13)) * Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Temp = (ClimbIndex - 6.5) / 0.5
                DistIdx = Dist100(13) - ((Dist100(13) - Dist100(14)) * Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist100(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Temp = (ClimbIndex - 7) / 0.5
                ' ClimbIndex 7.25 gives Temp 0.5 and 48.5 + (52 - 48.5) * 0.5 = 50.25.
                DistIdx = Dist100(14) - ((Dist100(14) - Dist100(15)) * Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Temp = (ClimbIndex - 7.5) / 0.5
                ' ClimbIndex 7.75 gives Temp 0.5 and 52 + (56.5 - 52) * 0.5 = 54.25, across the
                ' largest step of Dist100.
                DistIdx = Dist100(15) - ((Dist100(15) - Dist100(16)) * Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist100(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Temp = (ClimbIndex - 8) / 0.5
                ' Dist100(16) and Dist100(17) are both 56.5. From ClimbIndex 8 upward, every arm
                ' of this branch returns 56.5.
                DistIdx = Dist100(16) - ((Dist100(16) - Dist100(17)) * Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Temp = (ClimbIndex - 8.5) / 0.5
                DistIdx = Dist100(17) - ((Dist100(17) - Dist100(18)) * Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist100(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Temp = (ClimbIndex - 9) / 0.5
                DistIdx = Dist100(18) - ((Dist100(18) - Dist100(19)) * Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Temp = (ClimbIndex - 9.5) / 0.5
                DistIdx = Dist100(19) - ((Dist100(19) - Dist100(20)) * Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist100(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Temp = (ClimbIndex - 10) / 0.5
                DistIdx = Dist100(20) - ((Dist100(20) - Dist100(21)) * Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Temp = (ClimbIndex - 10.5) / 0.5
                ' ClimbIndex 10.75 returns 56.5, since both ends of this gap hold 56.5.
                DistIdx = Dist100(21) - ((Dist100(21) - Dist100(22)) * Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist100(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Temp = (ClimbIndex - 11) / 0.5
                DistIdx = Dist100(22) - ((Dist100(22) - Dist100(23)) * Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Temp = (ClimbIndex - 11.5) / 0.5
                DistIdx = Dist100(23) - ((Dist100(23) - Dist100(24)) * Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist100(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Temp = (ClimbIndex - 12) / 0.5
                DistIdx = Dist100(24) - ((Dist100(24) - Dist100(25)) * Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist100(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Temp = (ClimbIndex - 12.5) / 0.5
                DistIdx = Dist100(25) - ((Dist100(25) - Dist100(26)) * Temp)
            ElseIf ClimbIndex = 13 Then
                DistIdx = Dist100(26)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' The drag fraction is measured from column 100: DragIndex 120 gives Temp 0.4.
            Temp = (DragIndex - 100) / 50
            If ClimbIndex = 0 Then
                ' DragIndex 101 to 149 reach this branch, giving Temp from 0.02 to 0.98 in steps
                ' of 0.02; Temp is never exactly 0 or 1 here because the columns themselves have
                ' their own branches.
                DistIdx = Dist100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                DistIdx = Interpolate(0, 0.5, ClimbIndex, Dist100(0), Dist150(0), Dist100(1), Dist150(1), Temp)
            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 120 at ClimbIndex 0.5 gives 3 + (3.1 - 3) * 0.4 = 3.04.
                DistIdx = Dist100(1) + ((Dist150(1) - Dist100(1)) * Temp)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For ClimbIndex between 0.5 and 1 the corner values passed are 3 and 3.1 at the
                ' lower climb step and 5.9 and 6.2 at the upper one.
                DistIdx = Interpolate(0.5, 0.5, ClimbIndex, Dist100(1), Dist150(1), Dist100(2), Dist150(2), Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist100(2) + ((Dist150(2) - Dist100(2)) * Temp)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                DistIdx = Interpolate(1, 0.5, ClimbIndex, Dist100(2), Dist150(2), Dist100(3), Dist150(3), Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist100(3) + ((Dist150(3) - Dist100(3)) * Temp)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                DistIdx = Interpolate(1.5, 0.5, ClimbIndex, Dist100(3), Dist150(3), Dist100(4), Dist150(4), Temp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 with DragIndex 120 gives 12.5 + (13.8 - 12.5) * 0.4 = 13.02.
                DistIdx = Dist100(4) + ((Dist150(4) - Dist100(4)) * Temp)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                DistIdx = Interpolate(2, 0.5, ClimbIndex, Dist100(4), Dist150(4), Dist100(5), Dist150(5), Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist100(5) + ((Dist150(5) - Dist100(5)) * Temp)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                DistIdx = Interpolate(2.5, 0.5, ClimbIndex, Dist100(5), Dist150(5), Dist100(6), Dist150(6), Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist100(6) + ((Dist150(6) - Dist100(6)) * Temp)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                DistIdx = Interpolate(3, 0.5, ClimbIndex, Dist100(6), Dist150(6), Dist100(7), Dist150(7), Temp)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 with DragIndex 125 gives Temp 0.5 and 22.5 + (25.1 - 22.5) * 0.5
                ' = 23.8.
                DistIdx = Dist100(7) + ((Dist150(7) - Dist100(7)) * Temp)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                DistIdx = Interpolate(3.5, 0.5, ClimbIndex, Dist100(7), Dist150(7), Dist100(8), Dist150(8), Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist100(8) + ((Dist150(8) - Dist100(8)) * Temp)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                DistIdx = Interpolate(4, 0.5, ClimbIndex, Dist100(8), Dist150(8), Dist100(9), Dist150(9), Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist100(9) + ((Dist150(9) - Dist100(9)) * Temp)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                DistIdx = Interpolate(4.5, 0.5, ClimbIndex, Dist100(9), Dist150(9), Dist100(10), Dist150(10), Temp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 with DragIndex 140 gives Temp 0.8 and 33.5 + (36.8 - 33.5) * 0.8 =
                ' 36.14.
                DistIdx = Dist100(10) + ((Dist150(10) - Dist100(10)) * Temp)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                DistIdx = Interpolate(5, 0.5, ClimbIndex, Dist100(10), Dist150(10), Dist100(11), Dist150(11), Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist100(11) + ((Dist150(11) - Dist100(11)) * Temp)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                DistIdx = Interpolate(5.5, 0.5, ClimbIndex, Dist100(11), Dist150(11), Dist100(12), Dist150(12), Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist100(12) + ((Dist150(12) - Dist100(12)) * Temp)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                DistIdx = Interpolate(6, 0.5, ClimbIndex, Dist100(12), Dist150(12), Dist100(13), Dist150(13), Temp)
            ElseIf ClimbIndex = 6.5 Then
                ' ClimbIndex 6.5 with DragIndex 110 gives Temp 0.2 and 44.5 + (48.3 - 44.5) * 0.2
                ' = 45.26.
                DistIdx = Dist100(13) + ((Dist150(13) - Dist100(13)) * Temp)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                DistIdx = Interpolate(6.5, 0.5, ClimbIndex, Dist100(13), Dist150(13), Dist100(14), Dist150(14), Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist100(14) + ((Dist150(14) - Dist100(14)) * Temp)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                DistIdx = Interpolate(7, 0.5, ClimbIndex, Dist100(14), Dist150(14), Dist100(15), Dist150(15), Temp)
            ElseIf ClimbIndex = 7.5 Then
                ' At ClimbIndex 7.5 the two columns read 52 and 57, the widest spread between them
                ' at any grid point, so DragIndex 120 gives 52 + 5 * 0.4 = 54.
                DistIdx = Dist100(15) + ((Dist150(15) - Dist100(15)) * Temp)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                DistIdx = Interpolate(7.5, 0.5, ClimbIndex, Dist100(15), Dist150(15), Dist100(16), Dist150(16), Temp)
            ElseIf ClimbIndex = 8 Then
                ' From ClimbIndex 8 upward both columns are flat, at 56.5 and 57, so every grid
                ' arm from here to 13 returns 56.5 + 0.5 * Temp.
                DistIdx = Dist100(16) + ((Dist150(16) - Dist100(16)) * Temp)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                DistIdx = Interpolate(8, 0.5, ClimbIndex, Dist100(16), Dist150(16), Dist100(17), Dist150(17), Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist100(17) + ((Dist150(17) - Dist100(17)) * Temp)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                DistIdx = Interpolate(8.5, 0.5, ClimbIndex, Dist100(17), Dist150(17), Dist100(18), Dist150(18), Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist100(18) + ((Dist150(18) - Dist100(18)) * Temp)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                DistIdx = Interpolate(9, 0.5, ClimbIndex, Dist100(18), Dist150(18), Dist100(19), Dist150(19), Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist100(19) + ((Dist150(19) - Dist100(19)) * Temp)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                DistIdx = Interpolate(9.5, 0.5, ClimbIndex, Dist100(19), Dist150(19), Dist100(20), Dist150(20), Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist100(20) + ((Dist150(20) - Dist100(20)) * Temp)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                DistIdx = Interpolate(10, 0.5, ClimbIndex, Dist100(20), Dist150(20), Dist100(21), Dist150(21), Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist100(21) + ((Dist150(21) - Dist100(21)) * Temp)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                DistIdx = Interpolate(10.5, 0.5, ClimbIndex, Dist100(21), Dist150(21), Dist100(22), Dist150(22), Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist100(22) + ((Dist150(22) - Dist100(22)) * Temp)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                DistIdx = Interpolate(11, 0.5, ClimbIndex, Dist100(22), Dist150(22), Dist100(23), Dist150(23), Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist100(23) + ((Dist150(23) - Dist100(23)) * Temp)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                DistIdx = Interpolate(11.5, 0.5, ClimbIndex, Dist100(23), Dist150(23), Dist100(24), Dist150(24), Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist100(24) + ((Dist150(24) - Dist100(24)) * Temp)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                DistIdx = Interpolate(12, 0.5, ClimbIndex, Dist100(24), Dist150(24), Dist100(25), Dist150(25), Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist100(25) + ((Dist150(25) - Dist100(25)) * Temp)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' The corner values passed here are 56.5 and 57 at both climb steps, so the result
                ' depends only on the drag fraction.
                DistIdx = Interpolate(12.5, 0.5, ClimbIndex, Dist100(25), Dist150(25), Dist100(26), Dist150(26), Temp)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 the result is 56.5 + (57 - 56.5) * Temp, so DragIndex 120 gives
                ' 56.7.
                DistIdx = Dist100(26) + ((Dist150(26) - Dist100(26)) * Temp)
            End If

        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads Dist150 alone.
            If ClimbIndex = 0 Then
                ' A DragIndex of exactly 150 uses only Dist150, so Temp is free to hold the climb
                ' fraction in the gap arms below.
                DistIdx = Dist150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Temp = (ClimbIndex - 0) / 0.5
                DistIdx = Dist150(0) - ((Dist150(0) - Dist150(1)) * Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Temp = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives Temp 0.5 and 3.1 + (6.2 - 3.1) * 0.5 = 4.65.
                DistIdx = Dist150(1) - ((Dist150(1) - Dist150(2)) * Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist150(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Temp = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.25 gives Temp 0.5 and 6.2 + (10 - 6.2) * 0.5 = 8.1.
                DistIdx = Dist150(2) - ((Dist150(2) - Dist150(3)) * Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Temp = (ClimbIndex - 1.5) / 0.5
                DistIdx = Dist150(3) - ((Dist150(3) - Dist150(4)) * Temp)
            ElseIf ClimbIndex = 2 Then
                DistIdx = Dist150(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Temp = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Temp 0.5 and 13.8 + (17.5 - 13.8) * 0.5 = 15.65.
                DistIdx = Dist150(4) - ((Dist150(4) - Dist150(5)) * Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Temp = (ClimbIndex - 2.5) / 0.5
                DistIdx = Dist150(5) - ((Dist150(5) - Dist150(6)) * Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist150(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Temp = (ClimbIndex - 3) / 0.5
                DistIdx = Dist150(6) - ((Dist150(6) - Dist150(7)) * Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Temp = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.75 gives Temp 0.5 and 25.1 + (29 - 25.1) * 0.5 = 27.05.
                DistIdx = Dist150(7) - ((Dist150(7) - Dist150(8)) * Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist150(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Temp = (ClimbIndex - 4) / 0.5
                DistIdx = Dist150(8) - ((Dist150(8) - Dist150(9)) * Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Temp = (ClimbIndex - 4.5) / 0.5
                DistIdx = Dist150(9) - ((Dist150(9) - Dist150(10)) * Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist150(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Temp = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.25 gives Temp 0.5 and 36.8 + (40.9 - 36.8) * 0.5 = 38.85.
                DistIdx = Dist150(10) - ((Dist150(10) - Dist150(11)) * Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Temp = (ClimbIndex - 5.5) / 0.5
                DistIdx = Dist150(11) - ((Dist150(11) - Dist150(12)) * Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist150(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Temp = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.25 gives Temp 0.5 and 45 + (48.3 - 45) * 0.5 = 46.65, across the
                ' short 3.3 step of Dist150.
                DistIdx = Dist150(12) - ((Dist150(12) - Dist150(13)) * Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Temp = (ClimbIndex - 6.5) / 0.5
                DistIdx = Dist150(13) - ((Dist150(13) - Dist150(14)) * Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist150(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Temp = (ClimbIndex - 7) / 0.5
                ' ClimbIndex 7.25 gives Temp 0.5 and 52.5 + (57 - 52.5) * 0.5 = 54.75.
                DistIdx = Dist150(14) - ((Dist150(14) - Dist150(15)) * Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Temp = (ClimbIndex - 7.5) / 0.5
                ' Dist150(15) and Dist150(16) are both 57. From ClimbIndex 7.5 upward, every arm
                ' of this branch returns 57.
                DistIdx = Dist150(15) - ((Dist150(15) - Dist150(16)) * Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist150(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Temp = (ClimbIndex - 8) / 0.5
                DistIdx = Dist150(16) - ((Dist150(16) - Dist150(17)) * Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Temp = (ClimbIndex - 8.5) / 0.5
                DistIdx = Dist150(17) - ((Dist150(17) - Dist150(18)) * Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist150(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Temp = (ClimbIndex - 9) / 0.5
                DistIdx = Dist150(18) - ((Dist150(18) - Dist150(19)) * Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Temp = (ClimbIndex - 9.5) / 0.5
                DistIdx = Dist150(19) - ((Dist150(19) - Dist150(20)) * Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist150(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Temp = (ClimbIndex - 10) / 0.5
                DistIdx = Dist150(20) - ((Dist150(20) - Dist150(21)) * Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Temp = (ClimbIndex - 10.5) / 0.5
                ' ClimbIndex 10.75 returns 57, since both ends of this gap hold 57.
                DistIdx = Dist150(21) - ((Dist150(21) - Dist150(22)) * Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist150(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Temp = (ClimbIndex - 11) / 0.5
                DistIdx = Dist150(22) - ((Dist150(22) - Dist150(23)) * Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Temp = (ClimbIndex - 11.5) / 0.5
                DistIdx = Dist150(23) - ((Dist150(23) - Dist150(24)) * Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist150(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Temp = (ClimbIndex - 12) / 0.5
                DistIdx = Dist150(24) - ((Dist150(24) - Dist150(25)) * Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist150(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Temp = (ClimbIndex - 12.5) / 0.5
                DistIdx = Dist150(25) - ((Dist150(25) - Dist150(26)) * Temp)
            ElseIf ClimbIndex = 13 Then
                DistIdx = Dist150(26)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' This is the last 50-wide gap: DragIndex 180 gives 0.6.
            Temp = (DragIndex - 150) / 50
            If ClimbIndex = 0 Then
                ' DragIndex 151 to 199 reach this branch; DragIndex 199 gives Temp 0.98, so the
                ' result stays just short of the Dist200 column.
                DistIdx = Dist150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                DistIdx = Interpolate(0, 0.5, ClimbIndex, Dist150(0), Dist200(0), Dist150(1), Dist200(1), Temp)
            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 180 at ClimbIndex 0.5 gives 3.1 + (3.8 - 3.1) * 0.6 = 3.52.
                DistIdx = Dist150(1) + ((Dist200(1) - Dist150(1)) * Temp)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For ClimbIndex between 0.5 and 1 the corner values passed are 3.1 and 3.8 at the
                ' lower climb step and 6.2 and 7.5 at the upper one.
                DistIdx = Interpolate(0.5, 0.5, ClimbIndex, Dist150(1), Dist200(1), Dist150(2), Dist200(2), Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist150(2) + ((Dist200(2) - Dist150(2)) * Temp)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                DistIdx = Interpolate(1, 0.5, ClimbIndex, Dist150(2), Dist200(2), Dist150(3), Dist200(3), Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist150(3) + ((Dist200(3) - Dist150(3)) * Temp)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                DistIdx = Interpolate(1.5, 0.5, ClimbIndex, Dist150(3), Dist200(3), Dist150(4), Dist200(4), Temp)
            ElseIf ClimbIndex = 2 Then
                ' DragIndex 180 at ClimbIndex 2 gives 13.8 + (15.5 - 13.8) * 0.6 = 14.82.
                DistIdx = Dist150(4) + ((Dist200(4) - Dist150(4)) * Temp)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                DistIdx = Interpolate(2, 0.5, ClimbIndex, Dist150(4), Dist200(4), Dist150(5), Dist200(5), Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist150(5) + ((Dist200(5) - Dist150(5)) * Temp)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                DistIdx = Interpolate(2.5, 0.5, ClimbIndex, Dist150(5), Dist200(5), Dist150(6), Dist200(6), Temp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 with DragIndex 175 gives Temp 0.5 and 21.2 + (23.5 - 21.2) * 0.5 =
                ' 22.35.
                DistIdx = Dist150(6) + ((Dist200(6) - Dist150(6)) * Temp)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                DistIdx = Interpolate(3, 0.5, ClimbIndex, Dist150(6), Dist200(6), Dist150(7), Dist200(7), Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist150(7) + ((Dist200(7) - Dist150(7)) * Temp)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                DistIdx = Interpolate(3.5, 0.5, ClimbIndex, Dist150(7), Dist200(7), Dist150(8), Dist200(8), Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist150(8) + ((Dist200(8) - Dist150(8)) * Temp)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                DistIdx = Interpolate(4, 0.5, ClimbIndex, Dist150(8), Dist200(8), Dist150(9), Dist200(9), Temp)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 with DragIndex 160 gives Temp 0.2 and 32.9 + (36 - 32.9) * 0.2 =
                ' 33.52.
                DistIdx = Dist150(9) + ((Dist200(9) - Dist150(9)) * Temp)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                DistIdx = Interpolate(4.5, 0.5, ClimbIndex, Dist150(9), Dist200(9), Dist150(10), Dist200(10), Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist150(10) + ((Dist200(10) - Dist150(10)) * Temp)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                DistIdx = Interpolate(5, 0.5, ClimbIndex, Dist150(10), Dist200(10), Dist150(11), Dist200(11), Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist150(11) + ((Dist200(11) - Dist150(11)) * Temp)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                DistIdx = Interpolate(5.5, 0.5, ClimbIndex, Dist150(11), Dist200(11), Dist150(12), Dist200(12), Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist150(12) + ((Dist200(12) - Dist150(12)) * Temp)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                DistIdx = Interpolate(6, 0.5, ClimbIndex, Dist150(12), Dist200(12), Dist150(13), Dist200(13), Temp)
            ElseIf ClimbIndex = 6.5 Then
                ' ClimbIndex 6.5 with DragIndex 190 gives Temp 0.8 and 48.3 + (53 - 48.3) * 0.8 =
                ' 52.06.
                DistIdx = Dist150(13) + ((Dist200(13) - Dist150(13)) * Temp)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                DistIdx = Interpolate(6.5, 0.5, ClimbIndex, Dist150(13), Dist200(13), Dist150(14), Dist200(14), Temp)
            ElseIf ClimbIndex = 7 Then
                ' At ClimbIndex 7 the two columns read 52.5 and 57.8, the widest spread between
                ' them at any grid point, so DragIndex 175 gives 52.5 + 5.3 * 0.5 = 55.15.
                DistIdx = Dist150(14) + ((Dist200(14) - Dist150(14)) * Temp)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                DistIdx = Interpolate(7, 0.5, ClimbIndex, Dist150(14), Dist200(14), Dist150(15), Dist200(15), Temp)
            ElseIf ClimbIndex = 7.5 Then
                ' From ClimbIndex 7.5 upward both columns are flat, at 57 and 57.8, so every grid
                ' arm from here to 13 returns 57 + 0.8 * Temp.
                DistIdx = Dist150(15) + ((Dist200(15) - Dist150(15)) * Temp)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                DistIdx = Interpolate(7.5, 0.5, ClimbIndex, Dist150(15), Dist200(15), Dist150(16), Dist200(16), Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist150(16) + ((Dist200(16) - Dist150(16)) * Temp)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                DistIdx = Interpolate(8, 0.5, ClimbIndex, Dist150(16), Dist200(16), Dist150(17), Dist200(17), Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist150(17) + ((Dist200(17) - Dist150(17)) * Temp)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                DistIdx = Interpolate(8.5, 0.5, ClimbIndex, Dist150(17), Dist200(17), Dist150(18), Dist200(18), Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist150(18) + ((Dist200(18) - Dist150(18)) * Temp)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                DistIdx = Interpolate(9, 0.5, ClimbIndex, Dist150(18), Dist200(18), Dist150(19), Dist200(19), Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist150(19) + ((Dist200(19) - Dist150(19)) * Temp)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                DistIdx = Interpolate(9.5, 0.5, ClimbIndex, Dist150(19), Dist200(19), Dist150(20), Dist200(20), Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist150(20) + ((Dist200(20) - Dist150(20)) * Temp)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                DistIdx = Interpolate(10, 0.5, ClimbIndex, Dist150(20), Dist200(20), Dist150(21), Dist200(21), Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist150(21) + ((Dist200(21) - Dist150(21)) * Temp)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                DistIdx = Interpolate(10.5, 0.5, ClimbIndex, Dist150(21), Dist200(21), Dist150(22), Dist200(22), Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist150(22) + ((Dist200(22) - Dist150(22)) * Temp)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                DistIdx = Interpolate(11, 0.5, ClimbIndex, Dist150(22), Dist200(22), Dist150(23), Dist200(23), Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist150(23) + ((Dist200(23) - Dist150(23)) * Temp)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                DistIdx = Interpolate(11.5, 0.5, ClimbIndex, Dist150(23), Dist200(23), Dist150(24), Dist200(24), Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist150(24) + ((Dist200(24) - Dist150(24)) * Temp)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                DistIdx = Interpolate(12, 0.5, ClimbIndex, Dist150(24), Dist200(24), Dist150(25), Dist200(25), Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist150(25) + ((Dist200(25) - Dist150(25)) * Temp)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' The corner values passed here are 57 and 57.8 at both climb steps, so only the
                ' drag fraction moves the result.
                DistIdx = Interpolate(12.5, 0.5, ClimbIndex, Dist150(25), Dist200(25), Dist150(26), Dist200(26), Temp)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 the result is 57 + (57.8 - 57) * Temp, so DragIndex 180 gives
                ' 57.48.
                DistIdx = Dist150(26) + ((Dist200(26) - Dist150(26)) * Temp)
            End If

        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads Dist200 alone.
            If ClimbIndex = 0 Then
                ' Below this column the gap is 50 wide and above it 100 wide, but this branch
                ' reads Dist200 alone and needs no drag fraction.
                DistIdx = Dist200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Temp = (ClimbIndex - 0) / 0.5
                DistIdx = Dist200(0) - ((Dist200(0) - Dist200(1)) * Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Temp = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives Temp 0.5 and 3.8 + (7.5 - 3.8) * 0.5 = 5.65.
                DistIdx = Dist200(1) - ((Dist200(1) - Dist200(2)) * Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist200(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Temp = (ClimbIndex - 1) / 0.5
                DistIdx = Dist200(2) - ((Dist200(2) - Dist200(3)) * Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Temp = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.8 gives Temp 0.6 and 11.5 + (15.5 - 11.5) * 0.6 = 13.9.
                DistIdx = Dist200(3) - ((Dist200(3) - Dist200(4)) * Temp)
            ElseIf ClimbIndex = 2 Then
                DistIdx = Dist200(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Temp = (ClimbIndex - 2) / 0.5
                DistIdx = Dist200(4) - ((Dist200(4) - Dist200(5)) * Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Temp = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives Temp 0.5 and 19.5 + (23.5 - 19.5) * 0.5 = 21.5.
                DistIdx = Dist200(5) - ((Dist200(5) - Dist200(6)) * Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist200(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Temp = (ClimbIndex - 3) / 0.5
                DistIdx = Dist200(6) - ((Dist200(6) - Dist200(7)) * Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Temp = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.75 gives Temp 0.5 and 27.8 + (32 - 27.8) * 0.5 = 29.9.
                DistIdx = Dist200(7) - ((Dist200(7) - Dist200(8)) * Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist200(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Temp = (ClimbIndex - 4) / 0.5
                DistIdx = Dist200(8) - ((Dist200(8) - Dist200(9)) * Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Temp = (ClimbIndex - 4.5) / 0.5
                DistIdx = Dist200(9) - ((Dist200(9) - Dist200(10)) * Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist200(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Temp = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.25 gives Temp 0.5 and 40 + (44.1 - 40) * 0.5 = 42.05.
                DistIdx = Dist200(10) - ((Dist200(10) - Dist200(11)) * Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Temp = (ClimbIndex - 5.5) / 0.5
                DistIdx = Dist200(11) - ((Dist200(11) - Dist200(12)) * Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist200(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Temp = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.25 gives Temp 0.5 and 48.2 + (53 - 48.2) * 0.5 = 50.6.
                DistIdx = Dist200(12) - ((Dist200(12) - Dist200(13)) * Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Temp = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.75 gives Temp 0.5 and 53 + (57.8 - 53) * 0.5 = 55.4, across the
                ' last 4.8 step of Dist200.
                DistIdx = Dist200(13) - ((Dist200(13) - Dist200(14)) * Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist200(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Temp = (ClimbIndex - 7) / 0.5
                ' Dist200(14) and Dist200(15) are both 57.8. From ClimbIndex 7 upward, every arm
                ' of this branch returns 57.8.
                DistIdx = Dist200(14) - ((Dist200(14) - Dist200(15)) * Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Temp = (ClimbIndex - 7.5) / 0.5
                DistIdx = Dist200(15) - ((Dist200(15) - Dist200(16)) * Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist200(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Temp = (ClimbIndex - 8) / 0.5
                DistIdx = Dist200(16) - ((Dist200(16) - Dist200(17)) * Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Temp = (ClimbIndex - 8.5) / 0.5
                DistIdx = Dist200(17) - ((Dist200(17) - Dist200(18)) * Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist200(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Temp = (ClimbIndex - 9) / 0.5
                DistIdx = Dist200(18) - ((Dist200(18) - Dist200(19)) * Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Temp = (ClimbIndex - 9.5) / 0.5
                DistIdx = Dist200(19) - ((Dist200(19) - Dist200(20)) * Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist200(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Temp = (ClimbIndex - 10) / 0.5
                ' ClimbIndex 10.25 returns 57.8, since both ends of this gap hold 57.8.
                DistIdx = Dist200(20) - ((Dist200(20) - Dist200(21)) * Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Temp = (ClimbIndex - 10.5) / 0.5
                DistIdx = Dist200(21) - ((Dist200(21) - Dist200(22)) * Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist200(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Temp = (ClimbIndex - 11) / 0.5
                DistIdx = Dist200(22) - ((Dist200(22) - Dist200(23)) * Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Temp = (ClimbIndex - 11.5) / 0.5
                DistIdx = Dist200(23) - ((Dist200(23) - Dist200(24)) * Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist200(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Temp = (ClimbIndex - 12) / 0.5
                DistIdx = Dist200(24) - ((Dist200(24) - Dist200(25)) * Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist200(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Temp = (ClimbIndex - 12.5) / 0.5
                DistIdx = Dist200(25) - ((Dist200(25) - Dist200(26)) * Temp)
            ElseIf ClimbIndex = 13 Then
                DistIdx = Dist200(26)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' Above 200 the columns are 100 apart, so the divisor changes to 100: DragIndex 250
            ' gives 0.5. A divisor of 50 here would push Temp past 1 for every DragIndex above 250
            ' and carry the result beyond the Dist300 column.
            Temp = (DragIndex - 200) / 100
            If ClimbIndex = 0 Then
                ' DragIndex 201 to 299 reach this branch, so Temp runs from 0.01 to 0.99 in steps
                ' of 0.01, twice as fine as in the 50-wide gaps.
                DistIdx = Dist200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Temp passed here comes from the 100-wide gap, but the argument layout is
                ' unchanged.
                DistIdx = Interpolate(0, 0.5, ClimbIndex, Dist200(0), Dist300(0), Dist200(1), Dist300(1), Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist200(1) + ((Dist300(1) - Dist200(1)) * Temp)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For ClimbIndex between 0.5 and 1 the corner values passed are 3.8 and 4.5 at the
                ' lower climb step and 7.5 and 9 at the upper one.
                DistIdx = Interpolate(0.5, 0.5, ClimbIndex, Dist200(1), Dist300(1), Dist200(2), Dist300(2), Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist200(2) + ((Dist300(2) - Dist200(2)) * Temp)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                DistIdx = Interpolate(1, 0.5, ClimbIndex, Dist200(2), Dist300(2), Dist200(3), Dist300(3), Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist200(3) + ((Dist300(3) - Dist200(3)) * Temp)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                DistIdx = Interpolate(1.5, 0.5, ClimbIndex, Dist200(3), Dist300(3), Dist200(4), Dist300(4), Temp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 with DragIndex 220 gives Temp 0.2 and 15.5 + (18.5 - 15.5) * 0.2 =
                ' 16.1.
                DistIdx = Dist200(4) + ((Dist300(4) - Dist200(4)) * Temp)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                DistIdx = Interpolate(2, 0.5, ClimbIndex, Dist200(4), Dist300(4), Dist200(5), Dist300(5), Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist200(5) + ((Dist300(5) - Dist200(5)) * Temp)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                DistIdx = Interpolate(2.5, 0.5, ClimbIndex, Dist200(5), Dist300(5), Dist200(6), Dist300(6), Temp)
            ElseIf ClimbIndex = 3 Then
                ' DragIndex 250 at ClimbIndex 3 gives 23.5 + (28.5 - 23.5) * 0.5 = 26.
                DistIdx = Dist200(6) + ((Dist300(6) - Dist200(6)) * Temp)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                DistIdx = Interpolate(3, 0.5, ClimbIndex, Dist200(6), Dist300(6), Dist200(7), Dist300(7), Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist200(7) + ((Dist300(7) - Dist200(7)) * Temp)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                DistIdx = Interpolate(3.5, 0.5, ClimbIndex, Dist200(7), Dist300(7), Dist200(8), Dist300(8), Temp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 with DragIndex 275 gives Temp 0.75 and 32 + (38.5 - 32) * 0.75 =
                ' 36.875.
                DistIdx = Dist200(8) + ((Dist300(8) - Dist200(8)) * Temp)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                DistIdx = Interpolate(4, 0.5, ClimbIndex, Dist200(8), Dist300(8), Dist200(9), Dist300(9), Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist200(9) + ((Dist300(9) - Dist200(9)) * Temp)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                DistIdx = Interpolate(4.5, 0.5, ClimbIndex, Dist200(9), Dist300(9), Dist200(10), Dist300(10), Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist200(10) + ((Dist300(10) - Dist200(10)) * Temp)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                DistIdx = Interpolate(5, 0.5, ClimbIndex, Dist200(10), Dist300(10), Dist200(11), Dist300(11), Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist200(11) + ((Dist300(11) - Dist200(11)) * Temp)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                DistIdx = Interpolate(5.5, 0.5, ClimbIndex, Dist200(11), Dist300(11), Dist200(12), Dist300(12), Temp)
            ElseIf ClimbIndex = 6 Then
                ' At ClimbIndex 6 the two columns read 48.2 and 59, the widest spread between them
                ' at any grid point, so DragIndex 250 gives 48.2 + 10.8 * 0.5 = 53.6.
                DistIdx = Dist200(12) + ((Dist300(12) - Dist200(12)) * Temp)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                DistIdx = Interpolate(6, 0.5, ClimbIndex, Dist200(12), Dist300(12), Dist200(13), Dist300(13), Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist200(13) + ((Dist300(13) - Dist200(13)) * Temp)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                DistIdx = Interpolate(6.5, 0.5, ClimbIndex, Dist200(13), Dist300(13), Dist200(14), Dist300(14), Temp)
            ElseIf ClimbIndex = 7 Then
                ' From ClimbIndex 7 upward both columns are flat, so every grid arm from here to
                ' 13 returns 57.8 + 1.2 * Temp; DragIndex 290 gives Temp 0.9 and 58.88.
                DistIdx = Dist200(14) + ((Dist300(14) - Dist200(14)) * Temp)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                DistIdx = Interpolate(7, 0.5, ClimbIndex, Dist200(14), Dist300(14), Dist200(15), Dist300(15), Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist200(15) + ((Dist300(15) - Dist200(15)) * Temp)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                DistIdx = Interpolate(7.5, 0.5, ClimbIndex, Dist200(15), Dist300(15), Dist200(16), Dist300(16), Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist200(16) + ((Dist300(16) - Dist200(16)) * Temp)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                DistIdx = Interpolate(8, 0.5, ClimbIndex, Dist200(16), Dist300(16), Dist200(17), Dist300(17), Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist200(17) + ((Dist300(17) - Dist200(17)) * Temp)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                DistIdx = Interpolate(8.5, 0.5, ClimbIndex, Dist200(17), Dist300(17), Dist200(18), Dist300(18), Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist200(18) + ((Dist300(18) - Dist200(18)) * Temp)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                DistIdx = Interpolate(9, 0.5, ClimbIndex, Dist200(18), Dist300(18), Dist200(19), Dist300(19), Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist200(19) + ((Dist300(19) - Dist200(19)) * Temp)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                DistIdx = Interpolate(9.5, 0.5, ClimbIndex, Dist200(19), Dist300(19), Dist200(20), Dist300(20), Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist200(20) + ((Dist300(20) - Dist200(20)) * Temp)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                DistIdx = Interpolate(10, 0.5, ClimbIndex, Dist200(20), Dist300(20), Dist200(21), Dist300(21), Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist200(21) + ((Dist300(21) - Dist200(21)) * Temp)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                DistIdx = Interpolate(10.5, 0.5, ClimbIndex, Dist200(21), Dist300(21), Dist200(22), Dist300(22), Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist200(22) + ((Dist300(22) - Dist200(22)) * Temp)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                DistIdx = Interpolate(11, 0.5, ClimbIndex, Dist200(22), Dist300(22), Dist200(23), Dist300(23), Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist200(23) + ((Dist300(23) - Dist200(23)) * Temp)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                DistIdx = Interpolate(11.5, 0.5, ClimbIndex, Dist200(23), Dist300(23), Dist200(24), Dist300(24), Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist200(24) + ((Dist300(24) - Dist200(24)) * Temp)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                DistIdx = Interpolate(12, 0.5, ClimbIndex, Dist200(24), Dist300(24), Dist200(25), Dist300(25), Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist200(25) + ((Dist300(25) - Dist200(25)) * Temp)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' The corner values passed here are 57.8 and 59 at both climb steps, so only the
                ' drag fraction moves the result.
                DistIdx = Interpolate(12.5, 0.5, ClimbIndex, Dist200(25), Dist300(25), Dist200(26), Dist300(26), Temp)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 the result is 57.8 + (59 - 57.8) * Temp, so DragIndex 250 gives
                ' 58.4.
                DistIdx = Dist200(26) + ((Dist300(26) - Dist200(26)) * Temp)
            End If

        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads Dist300 alone.
            If ClimbIndex = 0 Then
                ' A DragIndex of exactly 300 reads Dist300 alone, and Temp holds the climb
                ' fraction again in the gap arms below.
                DistIdx = Dist300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Temp = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.25 gives Temp 0.5 and 0 + 4.5 * 0.5 = 2.25.
                DistIdx = Dist300(0) - ((Dist300(0) - Dist300(1)) * Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Temp = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives Temp 0.5 and 4.5 + (9 - 4.5) * 0.5 = 6.75.
                DistIdx = Dist300(1) - ((Dist300(1) - Dist300(2)) * Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist300(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Temp = (ClimbIndex - 1) / 0.5
                DistIdx = Dist300(2) - ((Dist300(2) - Dist300(3)) * Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Temp = (ClimbIndex - 1.5) / 0.5
                DistIdx = Dist300(3) - ((Dist300(3) - Dist300(4)) * Temp)
            ElseIf ClimbIndex = 2 Then
                DistIdx = Dist300(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Temp = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Temp 0.5 and 18.5 + (23.5 - 18.5) * 0.5 = 21.
                DistIdx = Dist300(4) - ((Dist300(4) - Dist300(5)) * Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Temp = (ClimbIndex - 2.5) / 0.5
                DistIdx = Dist300(5) - ((Dist300(5) - Dist300(6)) * Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist300(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Temp = (ClimbIndex - 3) / 0.5
                DistIdx = Dist300(6) - ((Dist300(6) - Dist300(7)) * Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Temp = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.75 gives Temp 0.5 and 33.5 + (38.5 - 33.5) * 0.5 = 36.
                DistIdx = Dist300(7) - ((Dist300(7) - Dist300(8)) * Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist300(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Temp = (ClimbIndex - 4) / 0.5
                DistIdx = Dist300(8) - ((Dist300(8) - Dist300(9)) * Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Temp = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.75 gives Temp 0.5 and 43.8 + (49 - 43.8) * 0.5 = 46.4.
                DistIdx = Dist300(9) - ((Dist300(9) - Dist300(10)) * Temp)
            ElseIf ClimbIndex = 5 Then
                DistIdx = Dist300(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Temp = (ClimbIndex - 5) / 0.5
                DistIdx = Dist300(10) - ((Dist300(10) - Dist300(11)) * Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Temp = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.75 gives Temp 0.5 and 54 + (59 - 54) * 0.5 = 56.5, the last gap in
                ' this branch where the result still changes.
                DistIdx = Dist300(11) - ((Dist300(11) - Dist300(12)) * Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist300(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Temp = (ClimbIndex - 6) / 0.5
                ' Dist300(12) and Dist300(13) are both 59. From ClimbIndex 6 upward, every arm of
                ' this branch returns 59.
                DistIdx = Dist300(12) - ((Dist300(12) - Dist300(13)) * Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Temp = (ClimbIndex - 6.5) / 0.5
                DistIdx = Dist300(13) - ((Dist300(13) - Dist300(14)) * Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist300(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Temp = (ClimbIndex - 7) / 0.5
                DistIdx = Dist300(14) - ((Dist300(14) - Dist300(15)) * Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Temp = (ClimbIndex - 7.5) / 0.5
                DistIdx = Dist300(15) - ((Dist300(15) - Dist300(16)) * Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist300(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Temp = (ClimbIndex - 8) / 0.5
                DistIdx = Dist300(16) - ((Dist300(16) - Dist300(17)) * Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Temp = (ClimbIndex - 8.5) / 0.5
                DistIdx = Dist300(17) - ((Dist300(17) - Dist300(18)) * Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist300(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Temp = (ClimbIndex - 9) / 0.5
                DistIdx = Dist300(18) - ((Dist300(18) - Dist300(19)) * Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Temp = (ClimbIndex - 9.5) / 0.5
                DistIdx = Dist300(19) - ((Dist300(19) - Dist300(20)) * Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist300(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Temp = (ClimbIndex - 10) / 0.5
                DistIdx = Dist300(20) - ((Dist300(20) - Dist300(21)) * Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Temp = (ClimbIndex - 10.5) / 0.5
                ' ClimbIndex 10.75 returns 59, since both ends of this gap hold 59.
                DistIdx = Dist300(21) - ((Dist300(21) - Dist300(22)) * Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist300(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Temp = (ClimbIndex - 11) / 0.5
                DistIdx = Dist300(22) - ((Dist300(22) - Dist300(23)) * Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Temp = (ClimbIndex - 11.5) / 0.5
                DistIdx = Dist300(23) - ((Dist300(23) - Dist300(24)) * Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist300(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Temp = (ClimbIndex - 12) / 0.5
                DistIdx = Dist300(24) - ((Dist300(24) - Dist300(25)) * Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist300(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Temp = (ClimbIndex - 12.5) / 0.5
                DistIdx = Dist300(25) - ((Dist300(25) - Dist300(26)) * Temp)
            ElseIf ClimbIndex = 13 Then
                DistIdx = Dist300(26)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' This gap is also 100 wide: DragIndex 350 gives 0.5.
            Temp = (DragIndex - 300) / 100
            If ClimbIndex = 0 Then
                ' DragIndex 301 to 399 reach this branch; DragIndex 301 gives Temp 0.01 and
                ' DragIndex 399 gives 0.99.
                DistIdx = Dist300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                DistIdx = Interpolate(0, 0.5, ClimbIndex, Dist300(0), Dist400(0), Dist300(1), Dist400(1), Temp)
            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 350 at ClimbIndex 0.5 gives 4.5 + (5 - 4.5) * 0.5 = 4.75.
                DistIdx = Dist300(1) + ((Dist400(1) - Dist300(1)) * Temp)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For ClimbIndex between 0.5 and 1 the corner values passed are 4.5 and 5 at the
                ' lower climb step and 9 and 10 at the upper one.
                DistIdx = Interpolate(0.5, 0.5, ClimbIndex, Dist300(1), Dist400(1), Dist300(2), Dist400(2), Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist300(2) + ((Dist400(2) - Dist300(2)) * Temp)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                DistIdx = Interpolate(1, 0.5, ClimbIndex, Dist300(2), Dist400(2), Dist300(3), Dist400(3), Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist300(3) + ((Dist400(3) - Dist300(3)) * Temp)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                DistIdx = Interpolate(1.5, 0.5, ClimbIndex, Dist300(3), Dist400(3), Dist300(4), Dist400(4), Temp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 with DragIndex 320 gives Temp 0.2 and 18.5 + (21 - 18.5) * 0.2 =
                ' 19.
                DistIdx = Dist300(4) + ((Dist400(4) - Dist300(4)) * Temp)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                DistIdx = Interpolate(2, 0.5, ClimbIndex, Dist300(4), Dist400(4), Dist300(5), Dist400(5), Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist300(5) + ((Dist400(5) - Dist300(5)) * Temp)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                DistIdx = Interpolate(2.5, 0.5, ClimbIndex, Dist300(5), Dist400(5), Dist300(6), Dist400(6), Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist300(6) + ((Dist400(6) - Dist300(6)) * Temp)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                DistIdx = Interpolate(3, 0.5, ClimbIndex, Dist300(6), Dist400(6), Dist300(7), Dist400(7), Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist300(7) + ((Dist400(7) - Dist300(7)) * Temp)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                DistIdx = Interpolate(3.5, 0.5, ClimbIndex, Dist300(7), Dist400(7), Dist300(8), Dist400(8), Temp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 with DragIndex 380 gives Temp 0.8 and 38.5 + (44.2 - 38.5) * 0.8 =
                ' 43.06.
                DistIdx = Dist300(8) + ((Dist400(8) - Dist300(8)) * Temp)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                DistIdx = Interpolate(4, 0.5, ClimbIndex, Dist300(8), Dist400(8), Dist300(9), Dist400(9), Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist300(9) + ((Dist400(9) - Dist300(9)) * Temp)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                DistIdx = Interpolate(4.5, 0.5, ClimbIndex, Dist300(9), Dist400(9), Dist300(10), Dist400(10), Temp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 with DragIndex 350 gives 49 + (55.8 - 49) * 0.5 = 52.4.
                DistIdx = Dist300(10) + ((Dist400(10) - Dist300(10)) * Temp)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                DistIdx = Interpolate(5, 0.5, ClimbIndex, Dist300(10), Dist400(10), Dist300(11), Dist400(11), Temp)
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 is the last grid point where the drag difference is positive,
                ' 55.8 - 54 = 1.8, so here a higher DragIndex still gives a longer distance.
                DistIdx = Dist300(11) + ((Dist400(11) - Dist300(11)) * Temp)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' The corner values passed here are 54 and 55.8 at ClimbIndex 5.5 and 59 and 55.8
                ' at ClimbIndex 6, so the drag difference is +1.8 at one climb step and -3.2 at
                ' the other; this gap is where the direction of the drag effect turns.
                DistIdx = Interpolate(5.5, 0.5, ClimbIndex, Dist300(11), Dist400(11), Dist300(12), Dist400(12), Temp)
            ElseIf ClimbIndex = 6 Then
                ' DragIndex 350 at ClimbIndex 6 gives 59 + (55.8 - 59) * 0.5 = 57.4. Here Temp
                ' multiplies a negative difference, so the result goes down as DragIndex goes up.
                DistIdx = Dist300(12) + ((Dist400(12) - Dist300(12)) * Temp)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                DistIdx = Interpolate(6, 0.5, ClimbIndex, Dist300(12), Dist400(12), Dist300(13), Dist400(13), Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist300(13) + ((Dist400(13) - Dist300(13)) * Temp)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                DistIdx = Interpolate(6.5, 0.5, ClimbIndex, Dist300(13), Dist400(13), Dist300(14), Dist400(14), Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist300(14) + ((Dist400(14) - Dist300(14)) * Temp)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                DistIdx = Interpolate(7, 0.5, ClimbIndex, Dist300(14), Dist400(14), Dist300(15), Dist400(15), Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist300(15) + ((Dist400(15) - Dist300(15)) * Temp)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                DistIdx = Interpolate(7.5, 0.5, ClimbIndex, Dist300(15), Dist400(15), Dist300(16), Dist400(16), Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist300(16) + ((Dist400(16) - Dist300(16)) * Temp)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                DistIdx = Interpolate(8, 0.5, ClimbIndex, Dist300(16), Dist400(16), Dist300(17), Dist400(17), Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist300(17) + ((Dist400(17) - Dist300(17)) * Temp)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                DistIdx = Interpolate(8.5, 0.5, ClimbIndex, Dist300(17), Dist400(17), Dist300(18), Dist400(18), Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist300(18) + ((Dist400(18) - Dist300(18)) * Temp)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                DistIdx = Interpolate(9, 0.5, ClimbIndex, Dist300(18), Dist400(18), Dist300(19), Dist400(19), Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist300(19) + ((Dist400(19) - Dist300(19)) * Temp)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                DistIdx = Interpolate(9.5, 0.5, ClimbIndex, Dist300(19), Dist400(19), Dist300(20), Dist400(20), Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist300(20) + ((Dist400(20) - Dist300(20)) * Temp)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                DistIdx = Interpolate(10, 0.5, ClimbIndex, Dist300(20), Dist400(20), Dist300(21), Dist400(21), Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist300(21) + ((Dist400(21) - Dist300(21)) * Temp)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                DistIdx = Interpolate(10.5, 0.5, ClimbIndex, Dist300(21), Dist400(21), Dist300(22), Dist400(22), Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist300(22) + ((Dist400(22) - Dist300(22)) * Temp)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                DistIdx = Interpolate(11, 0.5, ClimbIndex, Dist300(22), Dist400(22), Dist300(23), Dist400(23), Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist300(23) + ((Dist400(23) - Dist300(23)) * Temp)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                DistIdx = Interpolate(11.5, 0.5, ClimbIndex, Dist300(23), Dist400(23), Dist300(24), Dist400(24), Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist300(24) + ((Dist400(24) - Dist300(24)) * Temp)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                DistIdx = Interpolate(12, 0.5, ClimbIndex, Dist300(24), Dist400(24), Dist300(25), Dist400(25), Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist300(25) + ((Dist400(25) - Dist300(25)) * Temp)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' The corner values passed here are 59 and 55.8 at both climb steps, so only the
                ' drag fraction moves the result.
                DistIdx = Interpolate(12.5, 0.5, ClimbIndex, Dist300(25), Dist400(25), Dist300(26), Dist400(26), Temp)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 the result is 59 + (55.8 - 59) * Temp, the same fall with drag
                ' as at ClimbIndex 6.
                DistIdx = Dist300(26) + ((Dist400(26) - Dist300(26)) * Temp)
            End If
        ElseIf DragIndex = 400 Then
            ' DragIndex 400 is the highest column. Any larger DragIndex matches no branch, and the
            ' function returns 0.
            If ClimbIndex = 0 Then
                ' The arms below follow the other single-column branches with Dist400 in place;
                ' each gap arm resets Temp to the climb fraction before reading it.
                DistIdx = Dist400(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Temp = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.1 gives Temp 0.2 and 0 + 5 * 0.2 = 1.
                DistIdx = Dist400(0) - ((Dist400(0) - Dist400(1)) * Temp)
            ElseIf ClimbIndex = 0.5 Then
                DistIdx = Dist400(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Temp = (ClimbIndex - 0.5) / 0.5
                DistIdx = Dist400(1) - ((Dist400(1) - Dist400(2)) * Temp)
            ElseIf ClimbIndex = 1 Then
                DistIdx = Dist400(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Temp = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.25 gives Temp 0.5 and 10 + (15.5 - 10) * 0.5 = 12.75.
                DistIdx = Dist400(2) - ((Dist400(2) - Dist400(3)) * Temp)
            ElseIf ClimbIndex = 1.5 Then
                DistIdx = Dist400(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Temp = (ClimbIndex - 1.5) / 0.5
                DistIdx = Dist400(3) - ((Dist400(3) - Dist400(4)) * Temp)
            ElseIf ClimbIndex = 2 Then
                DistIdx = Dist400(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Temp = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Temp 0.5 and 21 + (26.9 - 21) * 0.5 = 23.95, across the
                ' largest step of Dist400.
                DistIdx = Dist400(4) - ((Dist400(4) - Dist400(5)) * Temp)
            ElseIf ClimbIndex = 2.5 Then
                DistIdx = Dist400(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Temp = (ClimbIndex - 2.5) / 0.5
                DistIdx = Dist400(5) - ((Dist400(5) - Dist400(6)) * Temp)
            ElseIf ClimbIndex = 3 Then
                DistIdx = Dist400(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Temp = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.25 gives Temp 0.5 and 32.8 + (38.5 - 32.8) * 0.5 = 35.65.
                DistIdx = Dist400(6) - ((Dist400(6) - Dist400(7)) * Temp)
            ElseIf ClimbIndex = 3.5 Then
                DistIdx = Dist400(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Temp = (ClimbIndex - 3.5) / 0.5
                DistIdx = Dist400(7) - ((Dist400(7) - Dist400(8)) * Temp)
            ElseIf ClimbIndex = 4 Then
                DistIdx = Dist400(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Temp = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.25 gives Temp 0.5 and 44.2 + (50 - 44.2) * 0.5 = 47.1.
                DistIdx = Dist400(8) - ((Dist400(8) - Dist400(9)) * Temp)
            ElseIf ClimbIndex = 4.5 Then
                DistIdx = Dist400(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Temp = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.9 gives Temp of about 0.8 and 50 + (55.8 - 50) * 0.8, about 54.64.
                DistIdx = Dist400(9) - ((Dist400(9) - Dist400(10)) * Temp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 returns 55.8; no other column reaches its top value at so low a
                ' ClimbIndex.
                DistIdx = Dist400(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Temp = (ClimbIndex - 5) / 0.5
                ' Dist400(10) and Dist400(11) are both 55.8. From ClimbIndex 5 upward, every arm
                ' of this branch returns 55.8.
                DistIdx = Dist400(10) - ((Dist400(10) - Dist400(11)) * Temp)
            ElseIf ClimbIndex = 5.5 Then
                DistIdx = Dist400(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Temp = (ClimbIndex - 5.5) / 0.5
                DistIdx = Dist400(11) - ((Dist400(11) - Dist400(12)) * Temp)
            ElseIf ClimbIndex = 6 Then
                DistIdx = Dist400(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Temp = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.25 returns 55.8, since both ends of this gap hold 55.8.
                DistIdx = Dist400(12) - ((Dist400(12) - Dist400(13)) * Temp)
            ElseIf ClimbIndex = 6.5 Then
                DistIdx = Dist400(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Temp = (ClimbIndex - 6.5) / 0.5
                DistIdx = Dist400(13) - ((Dist400(13) - Dist400(14)) * Temp)
            ElseIf ClimbIndex = 7 Then
                DistIdx = Dist400(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Temp = (ClimbIndex - 7) / 0.5
                DistIdx = Dist400(14) - ((Dist400(14) - Dist400(15)) * Temp)
            ElseIf ClimbIndex = 7.5 Then
                DistIdx = Dist400(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Temp = (ClimbIndex - 7.5) / 0.5
                DistIdx = Dist400(15) - ((Dist400(15) - Dist400(16)) * Temp)
            ElseIf ClimbIndex = 8 Then
                DistIdx = Dist400(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Temp = (ClimbIndex - 8) / 0.5
                DistIdx = Dist400(16) - ((Dist400(16) - Dist400(17)) * Temp)
            ElseIf ClimbIndex = 8.5 Then
                DistIdx = Dist400(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Temp = (ClimbIndex - 8.5) / 0.5
                DistIdx = Dist400(17) - ((Dist400(17) - Dist400(18)) * Temp)
            ElseIf ClimbIndex = 9 Then
                DistIdx = Dist400(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Temp = (ClimbIndex - 9) / 0.5
                DistIdx = Dist400(18) - ((Dist400(18) - Dist400(19)) * Temp)
            ElseIf ClimbIndex = 9.5 Then
                DistIdx = Dist400(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Temp = (ClimbIndex - 9.5) / 0.5
                DistIdx = Dist400(19) - ((Dist400(19) - Dist400(20)) * Temp)
            ElseIf ClimbIndex = 10 Then
                DistIdx = Dist400(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Temp = (ClimbIndex - 10) / 0.5
                DistIdx = Dist400(20) - ((Dist400(20) - Dist400(21)) * Temp)
            ElseIf ClimbIndex = 10.5 Then
                DistIdx = Dist400(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Temp = (ClimbIndex - 10.5) / 0.5
                DistIdx = Dist400(21) - ((Dist400(21) - Dist400(22)) * Temp)
            ElseIf ClimbIndex = 11 Then
                DistIdx = Dist400(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Temp = (ClimbIndex - 11) / 0.5
                DistIdx = Dist400(22) - ((Dist400(22) - Dist400(23)) * Temp)
            ElseIf ClimbIndex = 11.5 Then
                DistIdx = Dist400(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Temp = (ClimbIndex - 11.5) / 0.5
                DistIdx = Dist400(23) - ((Dist400(23) - Dist400(24)) * Temp)
            ElseIf ClimbIndex = 12 Then
                DistIdx = Dist400(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Temp = (ClimbIndex - 12) / 0.5
                DistIdx = Dist400(24) - ((Dist400(24) - Dist400(25)) * Temp)
            ElseIf ClimbIndex = 12.5 Then
                DistIdx = Dist400(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Temp = (ClimbIndex - 12.5) / 0.5
                ' ClimbIndex 12.75 returns 55.8 whatever Temp is, since both ends hold 55.8.
                DistIdx = Dist400(25) - ((Dist400(25) - Dist400(26)) * Temp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 400 returns 55.8 here. With ISA_Dev +10 the step
                ' after the If chain gives 55.8 + 0.558 * 7.5 = 59.985, and with ISA_Dev -10 it
                ' gives 55.8 + 0.558 * -2.1 = 54.6282.
                DistIdx = Dist400(26)
            End If
        End If
        ' The correction is a percentage of the looked-up distance, with a different rate below
        ' and above 0. ISA_Dev 0 leaves the value unchanged. This step runs after every branch, so
        ' a 0 left by an unmatched branch stays 0.
        If ISA_Dev < 0 Then
            ' ISA_Dev is negative here, so the distance shrinks by 0.21 percent per unit. A
            ' distance of 40 with ISA_Dev -10 gives 40 + 0.4 * -2.1 = 39.16. The factor is 1 +
            ' 0.0021 * ISA_Dev, which stays above zero only while ISA_Dev is above about -476.
            DistIdx = DistIdx + (DistIdx / 100) * (0.21 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' ISA_Dev is positive here, so the distance grows by 0.75 percent per unit. A distance
            ' of 40 with ISA_Dev +10 gives 40 + 0.4 * 7.5 = 43.
            DistIdx = DistIdx + (DistIdx / 100) * (0.75 * ISA_Dev)
        End If
        ' The value is not rounded, so callers receive the raw blended and corrected Double.
        Return DistIdx
    End Function
End Class
