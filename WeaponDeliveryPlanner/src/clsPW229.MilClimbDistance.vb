Partial Public Class clsPW229
    ''' <summary>
    ''' Returns the climb distance in Nm for a climb index from 0 to 13 and a drag index from 0 to
    ''' 400. The distance comes from seven tables, one per drag row, with entries every 0.5 of climb
    ''' index. It is interpolated along climb index within a row and, for drag values between rows,
    ''' also across the two neighbouring rows. The result is then scaled by ISA_Dev. A climb index
    ''' below 0 or above 13, a drag index below 0 or above 400, or NaN in either matches no branch.
    ''' In that case the function returns 0, because the temperature step scales 0 to 0.
    ''' </summary>
    Public Function MilClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double
        'Returns climb distance in Nm for stores configuration

        Dim ClimbDistToMil() As Double
        ' ClimbDistMil0 and the five row arrays after it are declared with empty parentheses, so
        ' each holds Nothing until the ReDim block gives it 27 slots. Indexing any of them before
        ' that block would raise a NullReferenceException, so new code that reads a row must stay
        ' below the ReDim lines.
        Dim ClimbDistMil0() As Double
        Dim ClimbDistMil50() As Double
        Dim ClimbDistMil100() As Double
        Dim ClimbDistMil150() As Double
        Dim ClimbDistMil200() As Double
        ' This is the last of seven arrays. Each slot of each array is assigned a literal, so a
        ' call performs 7 * 27 = 189 element writes before it tests a single input. A new drag row
        ' would need its own Dim, ReDim and 27 assignments, plus new drag branches below.
        Dim ClimbDistMil300() As Double
        ' Holds the running result. As a Double local it starts at 0, and it stays 0 when no drag
        ' or climb branch below matches. Every matching branch assigns it exactly once before the
        ' temperature step.
        Dim del_total As Double

        ' ReDim with 26 gives 27 slots, 0 to 26. Slot i stands for ClimbIndex = i * 0.5, so slot
        ' 26 is climb index 13. Every branch below relies on this spacing when it picks slots i
        ' and i + 1 for the half-unit interval starting at i * 0.5. Resizing a table without
        ' changing that mapping would misalign every lookup. The tables are local, so they are
        ' rebuilt and filled on every call.
        ReDim ClimbDistToMil(26)
        ' ReDim without Preserve allocates a fresh array whose Double elements start at 0. Every
        ' slot is then assigned explicitly, so a dropped assignment line would raise no error.
        ' That slot would quietly read 0 and pull any interpolation that touches it toward 0.
        ReDim ClimbDistMil0(26)
        ReDim ClimbDistMil50(26)
        ReDim ClimbDistMil100(26)
        ReDim ClimbDistMil150(26)
        ReDim ClimbDistMil200(26)
        ' The upper bound 26 has to match the highest slot the branches read, which is 26 in the
        ' ClimbIndex = 13 tests and in the 12.5-to-13 intervals. A smaller bound would make those
        ' reads throw IndexOutOfRangeException, and a larger one would add slots no branch
        ' reaches.
        ReDim ClimbDistMil300(26)

        'Climb Distance to Military Power (Nm)
        ClimbDistToMil(0) = 0
        ' This row is read for DragIndex exactly 0. It is also the lower row when DragIndex is
        ' strictly between 0 and 50. It rises 5 Nm per slot up to 90 at slot 18 (climb index 9).
        ClimbDistToMil(1) = 5
        ' Slot i holds 5 * i up to slot 18, and slot i is climb index i * 0.5, so the drag-0
        ' distance equals 10 * ClimbIndex from 0 to 9. Climb index 3.3, for instance, falls
        ' between slot 6 (30) and slot 7 (35) with ratio 0.6 and reads 33.
        ClimbDistToMil(2) = 10
        ClimbDistToMil(3) = 15
        ClimbDistToMil(4) = 20
        ClimbDistToMil(5) = 25
        ClimbDistToMil(6) = 30
        ClimbDistToMil(7) = 35
        ClimbDistToMil(8) = 40
        ClimbDistToMil(9) = 45
        ClimbDistToMil(10) = 50
        ClimbDistToMil(11) = 55
        ClimbDistToMil(12) = 60
        ClimbDistToMil(13) = 65
        ClimbDistToMil(14) = 70
        ClimbDistToMil(15) = 75
        ClimbDistToMil(16) = 80
        ClimbDistToMil(17) = 85
        ' The step into slot 18 is still 5, so the slope stays constant right up to the plateau.
        ' Climb index 8.75 reads 87.5 and climb index 9 reads 90.
        ClimbDistToMil(18) = 90
        ' From slot 18 onward the value holds at 90. Any climb index from 9 to 13 returns 90 at
        ' drag 0, and interpolating between two flat slots gives the same 90.
        ClimbDistToMil(19) = 90
        ClimbDistToMil(20) = 90
        ClimbDistToMil(21) = 90
        ClimbDistToMil(22) = 90
        ClimbDistToMil(23) = 90
        ClimbDistToMil(24) = 90
        ClimbDistToMil(25) = 90
        ' Slot 26 is also read in the drag 0 to 50 band. There, at climb index 13, it is the lower
        ' value blended toward ClimbDistMil0(26), which is 102, so drag 40 gives 90 + 12 * 0.8 =
        ' 99.6.
        ClimbDistToMil(26) = 90

        'Additiional Climb Distance to Attack (Nm)
        ClimbDistMil0(0) = 0
        ' Despite the 0 in its name, this row is read for DragIndex exactly 50. It is the upper
        ' row for drag 0 to 50 and the lower row for drag 50 to 100.
        ClimbDistMil0(1) = 5.3
        ' Against the drag-0 row this row is 0.3 Nm higher at slot 1, 1.0 at slot 2 and 1.5 at
        ' slot 3, so at small climb index the drag blend moves the result very little. At climb
        ' index 1 and drag 25 the exact-breakpoint formula gives 10 + 1 * 0.5 = 10.5.
        ClimbDistMil0(2) = 11.0
        ClimbDistMil0(3) = 16.5
        ClimbDistMil0(4) = 22.5
        ClimbDistMil0(5) = 29.0
        ClimbDistMil0(6) = 35.0
        ClimbDistMil0(7) = 42.0
        ClimbDistMil0(8) = 48.0
        ' Slot 9, climb index 4.5, is the first slot where this row exceeds the drag-0 row by more
        ' than 10 Nm: 56 against 45, where slot 8 differed by 8. From here on the drag 0 to 50
        ' blend swings by more than 10 Nm across the band.
        ClimbDistMil0(9) = 56.0
        ClimbDistMil0(10) = 63.0
        ClimbDistMil0(11) = 70.0
        ClimbDistMil0(12) = 77.5
        ClimbDistMil0(13) = 86.0
        ClimbDistMil0(14) = 93.0
        ' Slot 15 is the last rising slot. The step into it, 93 to 102, is 9 Nm, the largest in
        ' this row, so at drag 50 climb index 7.25 reads 93 + 9 * 0.5 = 97.5.
        ClimbDistMil0(15) = 102
        ' This row flattens at 102 from slot 15 (climb index 7.5) to slot 26.
        ClimbDistMil0(16) = 102
        ClimbDistMil0(17) = 102
        ClimbDistMil0(18) = 102
        ClimbDistMil0(19) = 102
        ClimbDistMil0(20) = 102
        ClimbDistMil0(21) = 102
        ClimbDistMil0(22) = 102
        ClimbDistMil0(23) = 102
        ClimbDistMil0(24) = 102
        ClimbDistMil0(25) = 102
        ' In the drag 50 to 100 band this slot is blended toward ClimbDistMil50(26), which is 101.
        ' At climb index 13 the result therefore slides from 102 at drag 50 to 101 at drag 100,
        ' and drag 75 gives 101.5.
        ClimbDistMil0(26) = 102

        ' This row is read for DragIndex exactly 100. It is the upper row for drag 50 to 100 and
        ' the lower row for drag 100 to 150.
        ClimbDistMil50(0) = 0
        ' Slot 1 rises only slowly across the seven rows: 5, 5.3, 5.5, 6.0, 6.5, 7.0 and 8.0 from
        ' drag 0 to 400. At climb index 0.5 the whole drag range moves the distance by 3 Nm.
        ClimbDistMil50(1) = 5.5
        ClimbDistMil50(2) = 11.5
        ClimbDistMil50(3) = 18.0
        ' The step from slot 3 to slot 4 is 9 Nm, 18 to 27, so at drag 100 climb index 1.75 reads
        ' 18 + 9 * 0.5 = 22.5.
        ClimbDistMil50(4) = 27.0
        ClimbDistMil50(5) = 35.0
        ClimbDistMil50(6) = 44.0
        ClimbDistMil50(7) = 53.0
        ClimbDistMil50(8) = 62.5
        ClimbDistMil50(9) = 72.0
        ClimbDistMil50(10) = 82.0
        ClimbDistMil50(11) = 91.0
        ' Slot 12 is reached by a 10 Nm step from 91. At drag 100, climb index 5.75 reads 91 + 10
        ' * 0.5 = 96, and 6 reads the plateau value 101.
        ClimbDistMil50(12) = 101
        ' This row flattens at 101 from slot 12 (climb index 6) onward.
        ClimbDistMil50(13) = 101
        ClimbDistMil50(14) = 101
        ClimbDistMil50(15) = 101
        ClimbDistMil50(16) = 101
        ClimbDistMil50(17) = 101
        ClimbDistMil50(18) = 101
        ClimbDistMil50(19) = 101
        ClimbDistMil50(20) = 101
        ClimbDistMil50(21) = 101
        ClimbDistMil50(22) = 101
        ClimbDistMil50(23) = 101
        ClimbDistMil50(24) = 101
        ClimbDistMil50(25) = 101
        ' At climb index 13 this slot is also the lower value of the drag 100 to 150 blend toward
        ' 98. Drag 110 gives ratio1 0.2 and 101 + (98 - 101) * 0.2 = 100.4.
        ClimbDistMil50(26) = 101

        ' This row is read for DragIndex exactly 150. It is the upper row for drag 100 to 150 and
        ' the lower row for drag 150 to 200.
        ClimbDistMil100(0) = 0
        ClimbDistMil100(1) = 6.0
        ClimbDistMil100(2) = 12.0
        ClimbDistMil100(3) = 21.0
        ' The step from slot 4 to slot 5 is 12 Nm, 30 to 42, so at drag 150 climb index 2.25 reads
        ' 36.
        ClimbDistMil100(4) = 30.0
        ClimbDistMil100(5) = 42.0
        ClimbDistMil100(6) = 52.0
        ClimbDistMil100(7) = 62.5
        ClimbDistMil100(8) = 74.0
        ClimbDistMil100(9) = 87.0
        ' The step into slot 10 is 11 Nm, from 87. At drag 150, climb index 4.9 gives ratio (4.9 -
        ' 4.5) / 0.5 = 0.8 and 87 + 11 * 0.8 = 95.8.
        ClimbDistMil100(10) = 98.0
        ' This row flattens at 98.0 from slot 10 (climb index 5) onward.
        ClimbDistMil100(11) = 98.0
        ClimbDistMil100(12) = 98.0
        ClimbDistMil100(13) = 98.0
        ClimbDistMil100(14) = 98.0
        ClimbDistMil100(15) = 98.0
        ClimbDistMil100(16) = 98.0
        ClimbDistMil100(17) = 98.0
        ClimbDistMil100(18) = 98.0
        ClimbDistMil100(19) = 98.0
        ClimbDistMil100(20) = 98.0
        ClimbDistMil100(21) = 98.0
        ClimbDistMil100(22) = 98.0
        ClimbDistMil100(23) = 98.0
        ClimbDistMil100(24) = 98.0
        ClimbDistMil100(25) = 98.0
        ClimbDistMil100(26) = 98.0

        ' This row is read for DragIndex exactly 200. It is the upper row for drag 150 to 200 and
        ' the lower row for drag 200 to 300.
        ClimbDistMil150(0) = 0
        ClimbDistMil150(1) = 6.5
        ClimbDistMil150(2) = 12.5
        ClimbDistMil150(3) = 22.0
        ClimbDistMil150(4) = 33.0
        ' Slot 5 is reached by a 14.5 Nm step from 33. At drag 200, climb index 2.4 gives ratio
        ' 0.8 and 33 + 14.5 * 0.8 = 44.6.
        ClimbDistMil150(5) = 47.5
        ClimbDistMil150(6) = 62.5
        ClimbDistMil150(7) = 77.0
        ' The step into slot 8, 77 to 93, is 16 Nm, the largest in this row. The steps before it
        ' run 6.5, 6, 9.5, 11, 14.5, 15 and 14.5.
        ClimbDistMil150(8) = 93.0
        ' This row flattens at 93.0 from slot 8 (climb index 4) onward.
        ClimbDistMil150(9) = 93.0
        ClimbDistMil150(10) = 93.0
        ClimbDistMil150(11) = 93.0
        ClimbDistMil150(12) = 93.0
        ClimbDistMil150(13) = 93.0
        ClimbDistMil150(14) = 93.0
        ClimbDistMil150(15) = 93.0
        ClimbDistMil150(16) = 93.0
        ClimbDistMil150(17) = 93.0
        ClimbDistMil150(18) = 93.0
        ClimbDistMil150(19) = 93.0
        ClimbDistMil150(20) = 93.0
        ClimbDistMil150(21) = 93.0
        ClimbDistMil150(22) = 93.0
        ClimbDistMil150(23) = 93.0
        ClimbDistMil150(24) = 93.0
        ClimbDistMil150(25) = 93.0
        ' At climb index 13 the drag 200 to 300 band blends 93 toward 97, so there the result
        ' rises again with drag. Drag 250 gives 93 + 4 * 0.5 = 95.
        ClimbDistMil150(26) = 93.0

        ' This row is read for DragIndex exactly 300. It is the upper row for drag 200 to 300 and
        ' the lower row for drag 300 to 400. The drag step between rows is 50 up to drag 200, and
        ' 100 from there to 400.
        ClimbDistMil200(0) = 0
        ClimbDistMil200(1) = 7.0
        ClimbDistMil200(2) = 13.0
        ClimbDistMil200(3) = 23.0
        ' From slot 3 to slot 6 this row climbs 17, 25 and then 32 Nm per half unit of climb
        ' index. That is much faster than the lower-drag rows, and it lets this row reach its
        ' plateau at climb index 3.
        ClimbDistMil200(4) = 40.0
        ClimbDistMil200(5) = 65.0
        ' Across the last rising step, 65 to 97, climb index 2.75 at drag 300 reads 65 + 32 * 0.5
        ' = 81.
        ClimbDistMil200(6) = 97.0
        ' This row flattens at 97.0 from slot 6 (climb index 3) onward.
        ClimbDistMil200(7) = 97.0
        ClimbDistMil200(8) = 97.0
        ClimbDistMil200(9) = 97.0
        ClimbDistMil200(10) = 97.0
        ClimbDistMil200(11) = 97.0
        ClimbDistMil200(12) = 97.0
        ClimbDistMil200(13) = 97.0
        ClimbDistMil200(14) = 97.0
        ClimbDistMil200(15) = 97.0
        ClimbDistMil200(16) = 97.0
        ClimbDistMil200(17) = 97.0
        ClimbDistMil200(18) = 97.0
        ClimbDistMil200(19) = 97.0
        ClimbDistMil200(20) = 97.0
        ClimbDistMil200(21) = 97.0
        ClimbDistMil200(22) = 97.0
        ClimbDistMil200(23) = 97.0
        ClimbDistMil200(24) = 97.0
        ClimbDistMil200(25) = 97.0
        ' At climb index 13 the drag 300 to 400 band blends this 97 toward 95, so drag 350 gives
        ' 96.
        ClimbDistMil200(26) = 97.0

        ' This row is read for DragIndex exactly 400 and is the upper row for drag 300 to 400. No
        ' row lies beyond it, so drag above 400 finds no branch.
        ClimbDistMil300(0) = 0
        ClimbDistMil300(1) = 8.0
        ClimbDistMil300(2) = 14.0
        ClimbDistMil300(3) = 27.0
        ClimbDistMil300(4) = 48.0
        ' The step into slot 5 is 47 Nm, from 48, the largest step in any of the seven rows. At
        ' drag 400, climb index 2.1 gives ratio 0.2 and already reads 48 + 47 * 0.2 = 57.4.
        ClimbDistMil300(5) = 95.0
        ' This row flattens at 95.0 from slot 5 (climb index 2.5) onward. Past their flat points
        ' the rows no longer rise with drag: at climb index 13 they read 90, 102, 101, 98, 93, 97,
        ' 95. A blend between two rows can therefore come out below the lower-drag row.
        ClimbDistMil300(6) = 95.0
        ClimbDistMil300(7) = 95.0
        ClimbDistMil300(8) = 95.0
        ClimbDistMil300(9) = 95.0
        ClimbDistMil300(10) = 95.0
        ClimbDistMil300(11) = 95.0
        ClimbDistMil300(12) = 95.0
        ClimbDistMil300(13) = 95.0
        ClimbDistMil300(14) = 95.0
        ClimbDistMil300(15) = 95.0
        ClimbDistMil300(16) = 95.0
        ClimbDistMil300(17) = 95.0
        ClimbDistMil300(18) = 95.0
        ClimbDistMil300(19) = 95.0
        ClimbDistMil300(20) = 95.0
        ClimbDistMil300(21) = 95.0
        ClimbDistMil300(22) = 95.0
        ClimbDistMil300(23) = 95.0
        ClimbDistMil300(24) = 95.0
        ClimbDistMil300(25) = 95.0
        ' Slot 26 of this row is read by the exact drag-400 block and as the upper value in the
        ' 300 to 400 band. The 12.5-to-13 interval at drag 400 blends 95 with 95.
        ClimbDistMil300(26) = 95.0

        'Interpolate Values
        If DragIndex = 0 Then
            ' DragIndex exactly 0 reads only the first row. Each climb interval below is handled
            ' by an equality test on its lower breakpoint and an open-range test up to the next
            ' one. Together they cover every value from 0 to 13 with no gap or overlap. The
            ' breakpoints are multiples of 0.5 and are exact in binary, so the equality tests can
            ' match. Any other value falls into an open range.
            If ClimbIndex = 0 Then
                ' Climb index 0 gives slot 0, which is 0 in this row, and the temperature step
                ' then keeps it at 0 for any ISA_Dev. A ClimbIndex of -0.0 compares equal to 0 and
                ' also lands here. This block, like each of the twelve other drag blocks, holds 53
                ' branches: 27 exact tests on 0, 0.5 and so on up to 13, and 26 open intervals
                ' between them. They are tried in order until one matches.
                del_total = ClimbDistToMil(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The VB And operator evaluates both comparisons even after the first fails. That
                ' is harmless here because comparisons have no side effects, and AndAlso would
                ' select the same branch. The ratio declared here is scoped to this ElseIf block,
                ' so each interval can declare its own ratio without a name clash.
                Dim ratio As Double
                ' The ratio is the fraction of the 0.5-wide climb interval already covered, from 0
                ' at its lower breakpoint towards 1 at the upper. Dividing by 0.5 rather than 1 is
                ' required by the half-unit slot spacing.
                ratio = (ClimbIndex - 0) / 0.5
                ' The expression a - (a - b) * ratio equals a + (b - a) * ratio, a straight-line
                ' blend from slot i to slot i + 1. All the single-row branches use this same form.
                del_total = ClimbDistToMil(0) - (ClimbDistToMil(0) - ClimbDistToMil(1)) * ratio
            ElseIf ClimbIndex = 0.5 Then
                ' An exact breakpoint returns the stored slot with no arithmetic. The
                ' open-interval formulas on either side approach this same 5 as ClimbIndex nears
                ' 0.5, so the piecewise result has no jump here.
                del_total = ClimbDistToMil(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dim ratio As Double
                ' For example, climb index 0.75 gives ratio 0.5 and 5 - (5 - 10) * 0.5 = 7.5 Nm.
                ratio = (ClimbIndex - 0.5) / 0.5
                del_total = ClimbDistToMil(1) - (ClimbDistToMil(1) - ClimbDistToMil(2)) * ratio
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistToMil(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1) / 0.5
                ' For example, climb index 1.2 gives ratio (1.2 - 1) / 0.5 = 0.4, and 10 - (10 -
                ' 15) * 0.4 = 12 Nm, matching the 10 * ClimbIndex pattern of this row.
                del_total = ClimbDistToMil(2) - (ClimbDistToMil(2) - ClimbDistToMil(3)) * ratio
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistToMil(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1.5) / 0.5
                del_total = ClimbDistToMil(3) - (ClimbDistToMil(3) - ClimbDistToMil(4)) * ratio
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistToMil(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2) / 0.5
                del_total = ClimbDistToMil(4) - (ClimbDistToMil(4) - ClimbDistToMil(5)) * ratio
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistToMil(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2.5) / 0.5
                del_total = ClimbDistToMil(5) - (ClimbDistToMil(5) - ClimbDistToMil(6)) * ratio
            ElseIf ClimbIndex = 3 Then
                del_total = ClimbDistToMil(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3) / 0.5
                ' Every step in this stretch equals 5, so climb index 3.4 gives ratio 0.8 and 30 +
                ' 5 * 0.8 = 34 Nm.
                del_total = ClimbDistToMil(6) - (ClimbDistToMil(6) - ClimbDistToMil(7)) * ratio
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistToMil(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3.5) / 0.5
                del_total = ClimbDistToMil(7) - (ClimbDistToMil(7) - ClimbDistToMil(8)) * ratio
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistToMil(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4) / 0.5
                del_total = ClimbDistToMil(8) - (ClimbDistToMil(8) - ClimbDistToMil(9)) * ratio
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistToMil(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4.5) / 0.5
                del_total = ClimbDistToMil(9) - (ClimbDistToMil(9) - ClimbDistToMil(10)) * ratio
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistToMil(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5) / 0.5
                del_total = ClimbDistToMil(10) - (ClimbDistToMil(10) - ClimbDistToMil(11)) * ratio
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistToMil(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5.5) / 0.5
                del_total = ClimbDistToMil(11) - (ClimbDistToMil(11) - ClimbDistToMil(12)) * ratio
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistToMil(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6) / 0.5
                del_total = ClimbDistToMil(12) - (ClimbDistToMil(12) - ClimbDistToMil(13)) * ratio
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistToMil(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6.5) / 0.5
                del_total = ClimbDistToMil(13) - (ClimbDistToMil(13) - ClimbDistToMil(14)) * ratio
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistToMil(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7) / 0.5
                ' Climb index 7.1 gives ratio 0.2 and 70 + 5 * 0.2 = 71 Nm. The slope is still 5
                ' per slot this late in the row.
                del_total = ClimbDistToMil(14) - (ClimbDistToMil(14) - ClimbDistToMil(15)) * ratio
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistToMil(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7.5) / 0.5
                del_total = ClimbDistToMil(15) - (ClimbDistToMil(15) - ClimbDistToMil(16)) * ratio
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistToMil(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8) / 0.5
                del_total = ClimbDistToMil(16) - (ClimbDistToMil(16) - ClimbDistToMil(17)) * ratio
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistToMil(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8.5) / 0.5
                del_total = ClimbDistToMil(17) - (ClimbDistToMil(17) - ClimbDistToMil(18)) * ratio
            ElseIf ClimbIndex = 9 Then
                ' Climb index 9 lands on slot 18, where this row reaches its 90 cap. The branches
                ' from here to 13 all return 90.
                del_total = ClimbDistToMil(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9) / 0.5
                ' Slots 18 and 19 are both 90, so the subtracted term is 0 and ratio has no
                ' effect: climb index 9.3 reads 90. The same holds for each open interval from 9
                ' to 13 in this block.
                del_total = ClimbDistToMil(18) - (ClimbDistToMil(18) - ClimbDistToMil(19)) * ratio
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistToMil(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9.5) / 0.5
                del_total = ClimbDistToMil(19) - (ClimbDistToMil(19) - ClimbDistToMil(20)) * ratio
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistToMil(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10) / 0.5
                del_total = ClimbDistToMil(20) - (ClimbDistToMil(20) - ClimbDistToMil(21)) * ratio
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistToMil(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10.5) / 0.5
                del_total = ClimbDistToMil(21) - (ClimbDistToMil(21) - ClimbDistToMil(22)) * ratio
            ElseIf ClimbIndex = 11 Then
                ' Climb index 11 lands on slot 22 and reads 90, the same as its neighbours on
                ' either side.
                del_total = ClimbDistToMil(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11) / 0.5
                del_total = ClimbDistToMil(22) - (ClimbDistToMil(22) - ClimbDistToMil(23)) * ratio
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistToMil(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11.5) / 0.5
                del_total = ClimbDistToMil(23) - (ClimbDistToMil(23) - ClimbDistToMil(24)) * ratio
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistToMil(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12) / 0.5
                del_total = ClimbDistToMil(24) - (ClimbDistToMil(24) - ClimbDistToMil(25)) * ratio
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistToMil(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12.5) / 0.5
                ' Climb index 12.9 gives a ratio of about 0.8, but slots 25 and 26 are both 90, so
                ' this last open interval returns 90.
                del_total = ClimbDistToMil(25) - (ClimbDistToMil(25) - ClimbDistToMil(26)) * ratio
            ElseIf ClimbIndex = 13 Then
                ' Climb index 13 is the last slot. Anything above it matches no branch here, and
                ' del_total keeps 0.
                del_total = ClimbDistToMil(26)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' The value ratio1 is computed once, before any climb test, and every branch in this
            ' band reads it. The band excludes drag 0 and 50, so ratio1 lies strictly between 0
            ' and 1 here.
            Dim ratio1 As Double
            ' The ratio1 value is the fraction of the way from drag 0 to drag 50. It weights the
            ' DragIndex-50 row against the DragIndex-0 row, and the divisor must equal the drag
            ' gap between those two rows.
            ratio1 = (DragIndex - 0) / 50

            ' At climb index 0 every row holds 0, so taking only the lower row's slot 0 gives the
            ' same 0 any blend would.
            If ClimbIndex = 0 Then
                ' Only the lower row is read at climb index 0. The upper row's slot 0 is also 0,
                ' so the result is the same.
                del_total = ClimbDistToMil(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' For a point strictly inside a climb interval with drag between rows, the call is
                ' passed five things. These are the interval's lower breakpoint, the 0.5 interval
                ' width and the climb index. It also gets the lower-drag and higher-drag values at
                ' slot i, then the same two at slot i + 1, and finally the drag fraction ratio1.
                ' Every in-between branch below keeps this argument order.
                del_total = Interpolate(0, 0.5, ClimbIndex, ClimbDistToMil(0), ClimbDistMil0(0), _
                         ClimbDistToMil(1), ClimbDistMil0(1), ratio1)
            ElseIf ClimbIndex = 0.5 Then
                ' On an exact climb breakpoint only the drag direction needs blending. For
                ' example, drag 25 gives ratio1 0.5, and at climb index 0.5 the result is 5 + (5.3
                ' - 5) * 0.5 = 5.15 Nm.
                del_total = ClimbDistToMil(1) + (ClimbDistMil0(1) - ClimbDistToMil(1)) * ratio1
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' The lower climb breakpoint is passed as the first argument and must match the
                ' slot pair: 0.5 goes with slots 1 and 2. A mismatch would read the wrong part of
                ' the table.
                del_total = Interpolate(0.5, 0.5, ClimbIndex, ClimbDistToMil(1), ClimbDistMil0(1), _
                         ClimbDistToMil(2), ClimbDistMil0(2), ratio1)
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistToMil(2) + (ClimbDistMil0(2) - ClimbDistToMil(2)) * ratio1
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' The table values passed for this interval are 10 and 11.0 at slot 2, then 15 and
                ' 16.5 at slot 3.
                del_total = Interpolate(1, 0.5, ClimbIndex, ClimbDistToMil(2), ClimbDistMil0(2), _
                         ClimbDistToMil(3), ClimbDistMil0(3), ratio1)
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistToMil(3) + (ClimbDistMil0(3) - ClimbDistToMil(3)) * ratio1
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                del_total = Interpolate(1.5, 0.5, ClimbIndex, ClimbDistToMil(3), ClimbDistMil0(3), _
                         ClimbDistToMil(4), ClimbDistMil0(4), ratio1)
            ElseIf ClimbIndex = 2 Then
                ' At climb index 2 the two rows differ by 2.5 Nm, 20 and 22.5. Drag 40 gives
                ' ratio1 0.8 and 20 + 2.5 * 0.8 = 22 Nm.
                del_total = ClimbDistToMil(4) + (ClimbDistMil0(4) - ClimbDistToMil(4)) * ratio1
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                del_total = Interpolate(2, 0.5, ClimbIndex, ClimbDistToMil(4), ClimbDistMil0(4), _
                         ClimbDistToMil(5), ClimbDistMil0(5), ratio1)
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistToMil(5) + (ClimbDistMil0(5) - ClimbDistToMil(5)) * ratio1
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                del_total = Interpolate(2.5, 0.5, ClimbIndex, ClimbDistToMil(5), ClimbDistMil0(5), _
                         ClimbDistToMil(6), ClimbDistMil0(6), ratio1)
            ElseIf ClimbIndex = 3 Then
                del_total = ClimbDistToMil(6) + (ClimbDistMil0(6) - ClimbDistToMil(6)) * ratio1
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                del_total = Interpolate(3, 0.5, ClimbIndex, ClimbDistToMil(6), ClimbDistMil0(6), _
                         ClimbDistToMil(7), ClimbDistMil0(7), ratio1)
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistToMil(7) + (ClimbDistMil0(7) - ClimbDistToMil(7)) * ratio1
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                del_total = Interpolate(3.5, 0.5, ClimbIndex, ClimbDistToMil(7), ClimbDistMil0(7), _
                         ClimbDistToMil(8), ClimbDistMil0(8), ratio1)
            ElseIf ClimbIndex = 4 Then
                ' At climb index 4 the rows read 40 and 48. Drag 5 gives ratio1 0.1 and 40 + 8 *
                ' 0.1 = 40.8 Nm.
                del_total = ClimbDistToMil(8) + (ClimbDistMil0(8) - ClimbDistToMil(8)) * ratio1
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                del_total = Interpolate(4, 0.5, ClimbIndex, ClimbDistToMil(8), ClimbDistMil0(8), _
                         ClimbDistToMil(9), ClimbDistMil0(9), ratio1)
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistToMil(9) + (ClimbDistMil0(9) - ClimbDistToMil(9)) * ratio1
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' The values passed here are 45 and 56 at slot 9, then 50 and 63 at slot 10.
                del_total = Interpolate(4.5, 0.5, ClimbIndex, ClimbDistToMil(9), ClimbDistMil0(9), _
                         ClimbDistToMil(10), ClimbDistMil0(10), ratio1)
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistToMil(10) + (ClimbDistMil0(10) - ClimbDistToMil(10)) * ratio1
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                del_total = Interpolate(5, 0.5, ClimbIndex, ClimbDistToMil(10), ClimbDistMil0(10), _
                         ClimbDistToMil(11), ClimbDistMil0(11), ratio1)
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistToMil(11) + (ClimbDistMil0(11) - ClimbDistToMil(11)) * ratio1
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                del_total = Interpolate(5.5, 0.5, ClimbIndex, ClimbDistToMil(11), ClimbDistMil0(11), _
                         ClimbDistToMil(12), ClimbDistMil0(12), ratio1)
            ElseIf ClimbIndex = 6 Then
                ' At climb index 6 the rows read 60 and 77.5, a 17.5 Nm gap. Drag 20 gives ratio1
                ' 0.4 and 60 + 17.5 * 0.4 = 67 Nm.
                del_total = ClimbDistToMil(12) + (ClimbDistMil0(12) - ClimbDistToMil(12)) * ratio1
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                del_total = Interpolate(6, 0.5, ClimbIndex, ClimbDistToMil(12), ClimbDistMil0(12), _
                         ClimbDistToMil(13), ClimbDistMil0(13), ratio1)
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistToMil(13) + (ClimbDistMil0(13) - ClimbDistToMil(13)) * ratio1
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' The values passed here are 65 and 86 at slot 13, then 70 and 93 at slot 14.
                del_total = Interpolate(6.5, 0.5, ClimbIndex, ClimbDistToMil(13), ClimbDistMil0(13), _
                         ClimbDistToMil(14), ClimbDistMil0(14), ratio1)
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistToMil(14) + (ClimbDistMil0(14) - ClimbDistToMil(14)) * ratio1
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                del_total = Interpolate(7, 0.5, ClimbIndex, ClimbDistToMil(14), ClimbDistMil0(14), _
                         ClimbDistToMil(15), ClimbDistMil0(15), ratio1)
            ElseIf ClimbIndex = 7.5 Then
                ' At climb index 7.5 the rows read 75 and 102, a 27 Nm gap and the widest in this
                ' band. Drag 25 gives 75 + 27 * 0.5 = 88.5 Nm.
                del_total = ClimbDistToMil(15) + (ClimbDistMil0(15) - ClimbDistToMil(15)) * ratio1
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                del_total = Interpolate(7.5, 0.5, ClimbIndex, ClimbDistToMil(15), ClimbDistMil0(15), _
                         ClimbDistToMil(16), ClimbDistMil0(16), ratio1)
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistToMil(16) + (ClimbDistMil0(16) - ClimbDistToMil(16)) * ratio1
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                del_total = Interpolate(8, 0.5, ClimbIndex, ClimbDistToMil(16), ClimbDistMil0(16), _
                         ClimbDistToMil(17), ClimbDistMil0(17), ratio1)
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistToMil(17) + (ClimbDistMil0(17) - ClimbDistToMil(17)) * ratio1
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ' The values passed here are 85 and 102 at slot 17, then 90 and 102 at slot 18.
                ' The upper row is already flat while the lower row still rises.
                del_total = Interpolate(8.5, 0.5, ClimbIndex, ClimbDistToMil(17), ClimbDistMil0(17), _
                         ClimbDistToMil(18), ClimbDistMil0(18), ratio1)
            ElseIf ClimbIndex = 9 Then
                ' From climb index 9 the lower row is flat at 90 while the upper row still rises
                ' until climb index 7.5 caps it at 102. Here the blend is 90 + 12 * ratio1.
                del_total = ClimbDistToMil(18) + (ClimbDistMil0(18) - ClimbDistToMil(18)) * ratio1
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                del_total = Interpolate(9, 0.5, ClimbIndex, ClimbDistToMil(18), ClimbDistMil0(18), _
                         ClimbDistToMil(19), ClimbDistMil0(19), ratio1)
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistToMil(19) + (ClimbDistMil0(19) - ClimbDistToMil(19)) * ratio1
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                del_total = Interpolate(9.5, 0.5, ClimbIndex, ClimbDistToMil(19), ClimbDistMil0(19), _
                         ClimbDistToMil(20), ClimbDistMil0(20), ratio1)
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistToMil(20) + (ClimbDistMil0(20) - ClimbDistToMil(20)) * ratio1
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                del_total = Interpolate(10, 0.5, ClimbIndex, ClimbDistToMil(20), ClimbDistMil0(20), _
                         ClimbDistToMil(21), ClimbDistMil0(21), ratio1)
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistToMil(21) + (ClimbDistMil0(21) - ClimbDistToMil(21)) * ratio1
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                del_total = Interpolate(10.5, 0.5, ClimbIndex, ClimbDistToMil(21), ClimbDistMil0(21), _
                         ClimbDistToMil(22), ClimbDistMil0(22), ratio1)
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistToMil(22) + (ClimbDistMil0(22) - ClimbDistToMil(22)) * ratio1
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                del_total = Interpolate(11, 0.5, ClimbIndex, ClimbDistToMil(22), ClimbDistMil0(22), _
                         ClimbDistToMil(23), ClimbDistMil0(23), ratio1)
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistToMil(23) + (ClimbDistMil0(23) - ClimbDistToMil(23)) * ratio1
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                del_total = Interpolate(11.5, 0.5, ClimbIndex, ClimbDistToMil(23), ClimbDistMil0(23), _
                         ClimbDistToMil(24), ClimbDistMil0(24), ratio1)
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistToMil(24) + (ClimbDistMil0(24) - ClimbDistToMil(24)) * ratio1
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                del_total = Interpolate(12, 0.5, ClimbIndex, ClimbDistToMil(24), ClimbDistMil0(24), _
                         ClimbDistToMil(25), ClimbDistMil0(25), ratio1)
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistToMil(25) + (ClimbDistMil0(25) - ClimbDistToMil(25)) * ratio1
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' The values passed here are 90 and 102 at slot 25 and again 90 and 102 at slot
                ' 26. The table values are the same at both climb slots of this interval.
                del_total = Interpolate(12.5, 0.5, ClimbIndex, ClimbDistToMil(25), ClimbDistMil0(25), _
                         ClimbDistToMil(26), ClimbDistMil0(26), ratio1)
            ElseIf ClimbIndex = 13 Then
                ' Climb index 13 is the last match in this band. Drag 10 gives ratio1 0.2 and 90 +
                ' 12 * 0.2 = 92.4 Nm.
                del_total = ClimbDistToMil(26) + (ClimbDistMil0(26) - ClimbDistToMil(26)) * ratio1
            End If
        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads only the ClimbDistMil0 row. For example, climb index 1.25
            ' gives ratio 0.5 and 11.0 - (11.0 - 16.5) * 0.5 = 13.75 Nm.
            If ClimbIndex = 0 Then
                ' At drag 50 and climb index 0 the result is 0, and it stays 0 through the
                ' temperature step.
                del_total = ClimbDistMil0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0) / 0.5
                ' Climb index 0.2 gives ratio 0.4, so 0 - (0 - 5.3) * 0.4 = 2.12 Nm.
                del_total = ClimbDistMil0(0) - (ClimbDistMil0(0) - ClimbDistMil0(1)) * ratio
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0.5) / 0.5
                del_total = ClimbDistMil0(1) - (ClimbDistMil0(1) - ClimbDistMil0(2)) * ratio
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1) / 0.5
                del_total = ClimbDistMil0(2) - (ClimbDistMil0(2) - ClimbDistMil0(3)) * ratio
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1.5) / 0.5
                del_total = ClimbDistMil0(3) - (ClimbDistMil0(3) - ClimbDistMil0(4)) * ratio
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistMil0(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2) / 0.5
                del_total = ClimbDistMil0(4) - (ClimbDistMil0(4) - ClimbDistMil0(5)) * ratio
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2.5) / 0.5
                del_total = ClimbDistMil0(5) - (ClimbDistMil0(5) - ClimbDistMil0(6)) * ratio
            ElseIf ClimbIndex = 3 Then
                del_total = ClimbDistMil0(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3) / 0.5
                ' The step from slot 6 to slot 7 is 7 Nm, 35 to 42, so climb index 3.1 gives ratio
                ' 0.2 and 36.4 Nm.
                del_total = ClimbDistMil0(6) - (ClimbDistMil0(6) - ClimbDistMil0(7)) * ratio
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3.5) / 0.5
                del_total = ClimbDistMil0(7) - (ClimbDistMil0(7) - ClimbDistMil0(8)) * ratio
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil0(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4) / 0.5
                ' The step from slot 8 to slot 9 is 8 Nm, 48 to 56, so climb index 4.3 gives ratio
                ' 0.6 and 48 + 8 * 0.6 = 52.8 Nm.
                del_total = ClimbDistMil0(8) - (ClimbDistMil0(8) - ClimbDistMil0(9)) * ratio
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4.5) / 0.5
                del_total = ClimbDistMil0(9) - (ClimbDistMil0(9) - ClimbDistMil0(10)) * ratio
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil0(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5) / 0.5
                del_total = ClimbDistMil0(10) - (ClimbDistMil0(10) - ClimbDistMil0(11)) * ratio
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5.5) / 0.5
                del_total = ClimbDistMil0(11) - (ClimbDistMil0(11) - ClimbDistMil0(12)) * ratio
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil0(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6) / 0.5
                ' The step from slot 12 to slot 13 is 8.5 Nm, 77.5 to 86, so climb index 6.2 gives
                ' ratio 0.4 and 80.9 Nm.
                del_total = ClimbDistMil0(12) - (ClimbDistMil0(12) - ClimbDistMil0(13)) * ratio
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6.5) / 0.5
                del_total = ClimbDistMil0(13) - (ClimbDistMil0(13) - ClimbDistMil0(14)) * ratio
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil0(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7) / 0.5
                ' This is the steepest interval of the row, 93 to 102. Climb index 7.4 gives ratio
                ' 0.8 and 93 + 9 * 0.8 = 100.2 Nm.
                del_total = ClimbDistMil0(14) - (ClimbDistMil0(14) - ClimbDistMil0(15)) * ratio
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7.5) / 0.5
                ' From here on both slots are 102, so each remaining branch in this block returns
                ' 102.
                del_total = ClimbDistMil0(15) - (ClimbDistMil0(15) - ClimbDistMil0(16)) * ratio
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil0(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8) / 0.5
                del_total = ClimbDistMil0(16) - (ClimbDistMil0(16) - ClimbDistMil0(17)) * ratio
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8.5) / 0.5
                del_total = ClimbDistMil0(17) - (ClimbDistMil0(17) - ClimbDistMil0(18)) * ratio
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil0(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9) / 0.5
                del_total = ClimbDistMil0(18) - (ClimbDistMil0(18) - ClimbDistMil0(19)) * ratio
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9.5) / 0.5
                del_total = ClimbDistMil0(19) - (ClimbDistMil0(19) - ClimbDistMil0(20)) * ratio
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil0(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10) / 0.5
                del_total = ClimbDistMil0(20) - (ClimbDistMil0(20) - ClimbDistMil0(21)) * ratio
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10.5) / 0.5
                del_total = ClimbDistMil0(21) - (ClimbDistMil0(21) - ClimbDistMil0(22)) * ratio
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil0(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11) / 0.5
                del_total = ClimbDistMil0(22) - (ClimbDistMil0(22) - ClimbDistMil0(23)) * ratio
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11.5) / 0.5
                del_total = ClimbDistMil0(23) - (ClimbDistMil0(23) - ClimbDistMil0(24)) * ratio
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil0(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12) / 0.5
                del_total = ClimbDistMil0(24) - (ClimbDistMil0(24) - ClimbDistMil0(25)) * ratio
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12.5) / 0.5
                del_total = ClimbDistMil0(25) - (ClimbDistMil0(25) - ClimbDistMil0(26)) * ratio
            ElseIf ClimbIndex = 13 Then
                ' Climb index 13 returns 102, the row's plateau and the highest value any of the
                ' seven rows holds.
                del_total = ClimbDistMil0(26)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Each band declares its own ratio1 inside its block. Here it runs from just above 0
            ' near drag 50 to just below 1 near drag 100.
            Dim ratio1 As Double
            ' The value ratio1 is the fraction of the way from drag 50 to 100. It weights the
            ' ClimbDistMil50 row against the ClimbDistMil0 row across a gap of 50.
            ratio1 = (DragIndex - 50) / 50

            If ClimbIndex = 0 Then
                ' Slot 0 is 0 in both rows, so the result is 0 whatever the drag.
                del_total = ClimbDistMil0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed here are 0 and 0 at slot 0, then 5.3 and 5.5 at slot 1.
                del_total = Interpolate(0, 0.5, ClimbIndex, ClimbDistMil0(0), ClimbDistMil50(0), _
                         ClimbDistMil0(1), ClimbDistMil50(1), ratio1)
            ElseIf ClimbIndex = 0.5 Then
                ' At climb index 0.5 the rows differ by only 0.2 Nm. Drag 90 gives ratio1 0.8 and
                ' 5.3 + 0.2 * 0.8 = 5.46 Nm.
                del_total = ClimbDistMil0(1) + (ClimbDistMil50(1) - ClimbDistMil0(1)) * ratio1
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                del_total = Interpolate(0.5, 0.5, ClimbIndex, ClimbDistMil0(1), ClimbDistMil50(1), _
                         ClimbDistMil0(2), ClimbDistMil50(2), ratio1)
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil0(2) + (ClimbDistMil50(2) - ClimbDistMil0(2)) * ratio1
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                del_total = Interpolate(1, 0.5, ClimbIndex, ClimbDistMil0(2), ClimbDistMil50(2), _
                         ClimbDistMil0(3), ClimbDistMil50(3), ratio1)
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil0(3) + (ClimbDistMil50(3) - ClimbDistMil0(3)) * ratio1
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                del_total = Interpolate(1.5, 0.5, ClimbIndex, ClimbDistMil0(3), ClimbDistMil50(3), _
                         ClimbDistMil0(4), ClimbDistMil50(4), ratio1)
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistMil0(4) + (ClimbDistMil50(4) - ClimbDistMil0(4)) * ratio1
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' The values passed here are 22.5 and 27 at slot 4, then 29 and 35 at slot 5.
                del_total = Interpolate(2, 0.5, ClimbIndex, ClimbDistMil0(4), ClimbDistMil50(4), _
                         ClimbDistMil0(5), ClimbDistMil50(5), ratio1)
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil0(5) + (ClimbDistMil50(5) - ClimbDistMil0(5)) * ratio1
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' The values passed here are 29 and 35 at slot 5, then 35 and 44 at slot 6.
                del_total = Interpolate(2.5, 0.5, ClimbIndex, ClimbDistMil0(5), ClimbDistMil50(5), _
                         ClimbDistMil0(6), ClimbDistMil50(6), ratio1)
            ElseIf ClimbIndex = 3 Then
                ' For example, drag 60 gives ratio1 0.2, and at climb index 3 the result is 35 +
                ' (44 - 35) * 0.2 = 36.8 Nm.
                del_total = ClimbDistMil0(6) + (ClimbDistMil50(6) - ClimbDistMil0(6)) * ratio1
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                del_total = Interpolate(3, 0.5, ClimbIndex, ClimbDistMil0(6), ClimbDistMil50(6), _
                         ClimbDistMil0(7), ClimbDistMil50(7), ratio1)
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil0(7) + (ClimbDistMil50(7) - ClimbDistMil0(7)) * ratio1
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                del_total = Interpolate(3.5, 0.5, ClimbIndex, ClimbDistMil0(7), ClimbDistMil50(7), _
                         ClimbDistMil0(8), ClimbDistMil50(8), ratio1)
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil0(8) + (ClimbDistMil50(8) - ClimbDistMil0(8)) * ratio1
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                del_total = Interpolate(4, 0.5, ClimbIndex, ClimbDistMil0(8), ClimbDistMil50(8), _
                         ClimbDistMil0(9), ClimbDistMil50(9), ratio1)
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil0(9) + (ClimbDistMil50(9) - ClimbDistMil0(9)) * ratio1
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                del_total = Interpolate(4.5, 0.5, ClimbIndex, ClimbDistMil0(9), ClimbDistMil50(9), _
                         ClimbDistMil0(10), ClimbDistMil50(10), ratio1)
            ElseIf ClimbIndex = 5 Then
                ' At climb index 5 the rows read 63 and 82, a 19 Nm gap. Drag 70 gives ratio1 0.4
                ' and 63 + 19 * 0.4 = 70.6 Nm.
                del_total = ClimbDistMil0(10) + (ClimbDistMil50(10) - ClimbDistMil0(10)) * ratio1
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                del_total = Interpolate(5, 0.5, ClimbIndex, ClimbDistMil0(10), ClimbDistMil50(10), _
                         ClimbDistMil0(11), ClimbDistMil50(11), ratio1)
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil0(11) + (ClimbDistMil50(11) - ClimbDistMil0(11)) * ratio1
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                del_total = Interpolate(5.5, 0.5, ClimbIndex, ClimbDistMil0(11), ClimbDistMil50(11), _
                         ClimbDistMil0(12), ClimbDistMil50(12), ratio1)
            ElseIf ClimbIndex = 6 Then
                ' At climb index 6 the drag-100 row has just reached 101 while the drag-50 row is
                ' at 77.5, a 23.5 Nm gap. Drag 80 gives ratio1 0.6 and 77.5 + 23.5 * 0.6 = 91.6
                ' Nm.
                del_total = ClimbDistMil0(12) + (ClimbDistMil50(12) - ClimbDistMil0(12)) * ratio1
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                del_total = Interpolate(6, 0.5, ClimbIndex, ClimbDistMil0(12), ClimbDistMil50(12), _
                         ClimbDistMil0(13), ClimbDistMil50(13), ratio1)
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil0(13) + (ClimbDistMil50(13) - ClimbDistMil0(13)) * ratio1
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' The values passed here are 86 and 101 at slot 13, then 93 and 101 at slot 14.
                ' The upper row is already flat.
                del_total = Interpolate(6.5, 0.5, ClimbIndex, ClimbDistMil0(13), ClimbDistMil50(13), _
                         ClimbDistMil0(14), ClimbDistMil50(14), ratio1)
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil0(14) + (ClimbDistMil50(14) - ClimbDistMil0(14)) * ratio1
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                del_total = Interpolate(7, 0.5, ClimbIndex, ClimbDistMil0(14), ClimbDistMil50(14), _
                         ClimbDistMil0(15), ClimbDistMil50(15), ratio1)
            ElseIf ClimbIndex = 7.5 Then
                ' Climb index 7.5 is the first breakpoint in this band where the higher-drag row
                ' is lower, 101 against 102. From here to 13 the result falls by 1 Nm across the
                ' band, and drag 80 gives 101.4.
                del_total = ClimbDistMil0(15) + (ClimbDistMil50(15) - ClimbDistMil0(15)) * ratio1
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                del_total = Interpolate(7.5, 0.5, ClimbIndex, ClimbDistMil0(15), ClimbDistMil50(15), _
                         ClimbDistMil0(16), ClimbDistMil50(16), ratio1)
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil0(16) + (ClimbDistMil50(16) - ClimbDistMil0(16)) * ratio1
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                del_total = Interpolate(8, 0.5, ClimbIndex, ClimbDistMil0(16), ClimbDistMil50(16), _
                         ClimbDistMil0(17), ClimbDistMil50(17), ratio1)
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil0(17) + (ClimbDistMil50(17) - ClimbDistMil0(17)) * ratio1
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                del_total = Interpolate(8.5, 0.5, ClimbIndex, ClimbDistMil0(17), ClimbDistMil50(17), _
                         ClimbDistMil0(18), ClimbDistMil50(18), ratio1)
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil0(18) + (ClimbDistMil50(18) - ClimbDistMil0(18)) * ratio1
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                del_total = Interpolate(9, 0.5, ClimbIndex, ClimbDistMil0(18), ClimbDistMil50(18), _
                         ClimbDistMil0(19), ClimbDistMil50(19), ratio1)
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil0(19) + (ClimbDistMil50(19) - ClimbDistMil0(19)) * ratio1
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                del_total = Interpolate(9.5, 0.5, ClimbIndex, ClimbDistMil0(19), ClimbDistMil50(19), _
                         ClimbDistMil0(20), ClimbDistMil50(20), ratio1)
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil0(20) + (ClimbDistMil50(20) - ClimbDistMil0(20)) * ratio1
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                del_total = Interpolate(10, 0.5, ClimbIndex, ClimbDistMil0(20), ClimbDistMil50(20), _
                         ClimbDistMil0(21), ClimbDistMil50(21), ratio1)
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil0(21) + (ClimbDistMil50(21) - ClimbDistMil0(21)) * ratio1
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                del_total = Interpolate(10.5, 0.5, ClimbIndex, ClimbDistMil0(21), ClimbDistMil50(21), _
                         ClimbDistMil0(22), ClimbDistMil50(22), ratio1)
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil0(22) + (ClimbDistMil50(22) - ClimbDistMil0(22)) * ratio1
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                del_total = Interpolate(11, 0.5, ClimbIndex, ClimbDistMil0(22), ClimbDistMil50(22), _
                         ClimbDistMil0(23), ClimbDistMil50(23), ratio1)
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil0(23) + (ClimbDistMil50(23) - ClimbDistMil0(23)) * ratio1
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                del_total = Interpolate(11.5, 0.5, ClimbIndex, ClimbDistMil0(23), ClimbDistMil50(23), _
                         ClimbDistMil0(24), ClimbDistMil50(24), ratio1)
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil0(24) + (ClimbDistMil50(24) - ClimbDistMil0(24)) * ratio1
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                del_total = Interpolate(12, 0.5, ClimbIndex, ClimbDistMil0(24), ClimbDistMil50(24), _
                         ClimbDistMil0(25), ClimbDistMil50(25), ratio1)
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil0(25) + (ClimbDistMil50(25) - ClimbDistMil0(25)) * ratio1
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                del_total = Interpolate(12.5, 0.5, ClimbIndex, ClimbDistMil0(25), ClimbDistMil50(25), _
                         ClimbDistMil0(26), ClimbDistMil50(26), ratio1)
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil0(26) + (ClimbDistMil50(26) - ClimbDistMil0(26)) * ratio1
            End If
        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads only the ClimbDistMil50 row. For example, climb index
            ' 2.2 gives ratio 0.4 and 27.0 + (35.0 - 27.0) * 0.4 = 30.2 Nm.
            If ClimbIndex = 0 Then
                ' Climb index 0 gives 0 in this row as in every other.
                del_total = ClimbDistMil50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0) / 0.5
                ' Climb index 0.4 gives ratio 0.8 and 5.5 * 0.8 = 4.4 Nm.
                del_total = ClimbDistMil50(0) - (ClimbDistMil50(0) - ClimbDistMil50(1)) * ratio
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0.5) / 0.5
                del_total = ClimbDistMil50(1) - (ClimbDistMil50(1) - ClimbDistMil50(2)) * ratio
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil50(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1) / 0.5
                del_total = ClimbDistMil50(2) - (ClimbDistMil50(2) - ClimbDistMil50(3)) * ratio
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1.5) / 0.5
                del_total = ClimbDistMil50(3) - (ClimbDistMil50(3) - ClimbDistMil50(4)) * ratio
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistMil50(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2) / 0.5
                del_total = ClimbDistMil50(4) - (ClimbDistMil50(4) - ClimbDistMil50(5)) * ratio
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2.5) / 0.5
                del_total = ClimbDistMil50(5) - (ClimbDistMil50(5) - ClimbDistMil50(6)) * ratio
            ElseIf ClimbIndex = 3 Then
                del_total = ClimbDistMil50(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3) / 0.5
                del_total = ClimbDistMil50(6) - (ClimbDistMil50(6) - ClimbDistMil50(7)) * ratio
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3.5) / 0.5
                ' The step from slot 7 to slot 8 is 9.5 Nm, 53 to 62.5, so climb index 3.6 gives
                ' ratio 0.2 and 54.9 Nm.
                del_total = ClimbDistMil50(7) - (ClimbDistMil50(7) - ClimbDistMil50(8)) * ratio
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil50(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4) / 0.5
                ' The step from slot 8 to slot 9 is also 9.5 Nm, 62.5 to 72, so climb index 4.1
                ' gives ratio 0.2 and 64.4 Nm.
                del_total = ClimbDistMil50(8) - (ClimbDistMil50(8) - ClimbDistMil50(9)) * ratio
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4.5) / 0.5
                del_total = ClimbDistMil50(9) - (ClimbDistMil50(9) - ClimbDistMil50(10)) * ratio
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil50(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5) / 0.5
                del_total = ClimbDistMil50(10) - (ClimbDistMil50(10) - ClimbDistMil50(11)) * ratio
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5.5) / 0.5
                del_total = ClimbDistMil50(11) - (ClimbDistMil50(11) - ClimbDistMil50(12)) * ratio
            ElseIf ClimbIndex = 6 Then
                ' From climb index 6 this row is flat at 101, so every branch from here to 13
                ' returns 101.
                del_total = ClimbDistMil50(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6) / 0.5
                del_total = ClimbDistMil50(12) - (ClimbDistMil50(12) - ClimbDistMil50(13)) * ratio
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6.5) / 0.5
                del_total = ClimbDistMil50(13) - (ClimbDistMil50(13) - ClimbDistMil50(14)) * ratio
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil50(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7) / 0.5
                del_total = ClimbDistMil50(14) - (ClimbDistMil50(14) - ClimbDistMil50(15)) * ratio
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7.5) / 0.5
                del_total = ClimbDistMil50(15) - (ClimbDistMil50(15) - ClimbDistMil50(16)) * ratio
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil50(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8) / 0.5
                del_total = ClimbDistMil50(16) - (ClimbDistMil50(16) - ClimbDistMil50(17)) * ratio
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8.5) / 0.5
                del_total = ClimbDistMil50(17) - (ClimbDistMil50(17) - ClimbDistMil50(18)) * ratio
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil50(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9) / 0.5
                del_total = ClimbDistMil50(18) - (ClimbDistMil50(18) - ClimbDistMil50(19)) * ratio
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9.5) / 0.5
                del_total = ClimbDistMil50(19) - (ClimbDistMil50(19) - ClimbDistMil50(20)) * ratio
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil50(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10) / 0.5
                del_total = ClimbDistMil50(20) - (ClimbDistMil50(20) - ClimbDistMil50(21)) * ratio
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10.5) / 0.5
                del_total = ClimbDistMil50(21) - (ClimbDistMil50(21) - ClimbDistMil50(22)) * ratio
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil50(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11) / 0.5
                del_total = ClimbDistMil50(22) - (ClimbDistMil50(22) - ClimbDistMil50(23)) * ratio
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11.5) / 0.5
                del_total = ClimbDistMil50(23) - (ClimbDistMil50(23) - ClimbDistMil50(24)) * ratio
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil50(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12) / 0.5
                del_total = ClimbDistMil50(24) - (ClimbDistMil50(24) - ClimbDistMil50(25)) * ratio
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil50(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12.5) / 0.5
                del_total = ClimbDistMil50(25) - (ClimbDistMil50(25) - ClimbDistMil50(26)) * ratio
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil50(26)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            Dim ratio1 As Double
            ' The value ratio1 is the fraction of the way from drag 100 to 150. It blends the
            ' ClimbDistMil50 row into the ClimbDistMil100 row across a gap of 50.
            ratio1 = (DragIndex - 100) / 50

            If ClimbIndex = 0 Then
                ' Slot 0 is 0 in both the drag-100 and drag-150 rows, so this band returns 0 at
                ' climb index 0 whatever ratio1 is.
                del_total = ClimbDistMil50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed here are 0 and 0 at slot 0, then 5.5 and 6.0 at slot 1.
                del_total = Interpolate(0, 0.5, ClimbIndex, ClimbDistMil50(0), ClimbDistMil100(0), _
                         ClimbDistMil50(1), ClimbDistMil100(1), ratio1)
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil50(1) + (ClimbDistMil100(1) - ClimbDistMil50(1)) * ratio1
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                del_total = Interpolate(0.5, 0.5, ClimbIndex, ClimbDistMil50(1), ClimbDistMil100(1), _
                         ClimbDistMil50(2), ClimbDistMil100(2), ratio1)
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil50(2) + (ClimbDistMil100(2) - ClimbDistMil50(2)) * ratio1
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                del_total = Interpolate(1, 0.5, ClimbIndex, ClimbDistMil50(2), ClimbDistMil100(2), _
                         ClimbDistMil50(3), ClimbDistMil100(3), ratio1)
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil50(3) + (ClimbDistMil100(3) - ClimbDistMil50(3)) * ratio1
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                del_total = Interpolate(1.5, 0.5, ClimbIndex, ClimbDistMil50(3), ClimbDistMil100(3), _
                         ClimbDistMil50(4), ClimbDistMil100(4), ratio1)
            ElseIf ClimbIndex = 2 Then
                ' At climb index 2 the rows read 27 and 30. Drag 140 gives ratio1 0.8 and 27 + 3 *
                ' 0.8 = 29.4 Nm.
                del_total = ClimbDistMil50(4) + (ClimbDistMil100(4) - ClimbDistMil50(4)) * ratio1
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                del_total = Interpolate(2, 0.5, ClimbIndex, ClimbDistMil50(4), ClimbDistMil100(4), _
                         ClimbDistMil50(5), ClimbDistMil100(5), ratio1)
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil50(5) + (ClimbDistMil100(5) - ClimbDistMil50(5)) * ratio1
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                del_total = Interpolate(2.5, 0.5, ClimbIndex, ClimbDistMil50(5), ClimbDistMil100(5), _
                         ClimbDistMil50(6), ClimbDistMil100(6), ratio1)
            ElseIf ClimbIndex = 3 Then
                ' At climb index 3 the rows read 44 and 52. Drag 105 gives ratio1 0.1 and 44.8 Nm.
                del_total = ClimbDistMil50(6) + (ClimbDistMil100(6) - ClimbDistMil50(6)) * ratio1
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                del_total = Interpolate(3, 0.5, ClimbIndex, ClimbDistMil50(6), ClimbDistMil100(6), _
                         ClimbDistMil50(7), ClimbDistMil100(7), ratio1)
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil50(7) + (ClimbDistMil100(7) - ClimbDistMil50(7)) * ratio1
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' The values passed here are 53 and 62.5 at slot 7, then 62.5 and 74 at slot 8.
                del_total = Interpolate(3.5, 0.5, ClimbIndex, ClimbDistMil50(7), ClimbDistMil100(7), _
                         ClimbDistMil50(8), ClimbDistMil100(8), ratio1)
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil50(8) + (ClimbDistMil100(8) - ClimbDistMil50(8)) * ratio1
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                del_total = Interpolate(4, 0.5, ClimbIndex, ClimbDistMil50(8), ClimbDistMil100(8), _
                         ClimbDistMil50(9), ClimbDistMil100(9), ratio1)
            ElseIf ClimbIndex = 4.5 Then
                ' At climb index 4.5 the rows read 72 and 87, a 15 Nm gap. Drag 120 gives ratio1
                ' 0.4 and 72 + 15 * 0.4 = 78 Nm.
                del_total = ClimbDistMil50(9) + (ClimbDistMil100(9) - ClimbDistMil50(9)) * ratio1
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                del_total = Interpolate(4.5, 0.5, ClimbIndex, ClimbDistMil50(9), ClimbDistMil100(9), _
                         ClimbDistMil50(10), ClimbDistMil100(10), ratio1)
            ElseIf ClimbIndex = 5 Then
                ' For example, drag 125 gives ratio1 0.5, and at climb index 5 the result is 82 +
                ' (98 - 82) * 0.5 = 90 Nm.
                del_total = ClimbDistMil50(10) + (ClimbDistMil100(10) - ClimbDistMil50(10)) * ratio1
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                del_total = Interpolate(5, 0.5, ClimbIndex, ClimbDistMil50(10), ClimbDistMil100(10), _
                         ClimbDistMil50(11), ClimbDistMil100(11), ratio1)
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil50(11) + (ClimbDistMil100(11) - ClimbDistMil50(11)) * ratio1
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                del_total = Interpolate(5.5, 0.5, ClimbIndex, ClimbDistMil50(11), ClimbDistMil100(11), _
                         ClimbDistMil50(12), ClimbDistMil100(12), ratio1)
            ElseIf ClimbIndex = 6 Then
                ' Climb index 6 is the first breakpoint in this band where the drag-150 row (98)
                ' sits below the drag-100 row (101); at 5.5 it was still 7 Nm above. Drag 140
                ' gives 101 - 3 * 0.8 = 98.6 Nm.
                del_total = ClimbDistMil50(12) + (ClimbDistMil100(12) - ClimbDistMil50(12)) * ratio1
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                del_total = Interpolate(6, 0.5, ClimbIndex, ClimbDistMil50(12), ClimbDistMil100(12), _
                         ClimbDistMil50(13), ClimbDistMil100(13), ratio1)
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil50(13) + (ClimbDistMil100(13) - ClimbDistMil50(13)) * ratio1
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                del_total = Interpolate(6.5, 0.5, ClimbIndex, ClimbDistMil50(13), ClimbDistMil100(13), _
                         ClimbDistMil50(14), ClimbDistMil100(14), ratio1)
            ElseIf ClimbIndex = 7 Then
                ' From climb index 7 both rows are at or near their caps. Past climb index 6 the
                ' lower row holds 101 while the upper holds 98, so the blend falls as drag rises,
                ' for example 99.5 Nm at drag 125.
                del_total = ClimbDistMil50(14) + (ClimbDistMil100(14) - ClimbDistMil50(14)) * ratio1
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ' The values passed here are 101 and 98 at slot 14 and the same 101 and 98 at slot
                ' 15. Both rows are flat across this interval.
                del_total = Interpolate(7, 0.5, ClimbIndex, ClimbDistMil50(14), ClimbDistMil100(14), _
                         ClimbDistMil50(15), ClimbDistMil100(15), ratio1)
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil50(15) + (ClimbDistMil100(15) - ClimbDistMil50(15)) * ratio1
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                del_total = Interpolate(7.5, 0.5, ClimbIndex, ClimbDistMil50(15), ClimbDistMil100(15), _
                         ClimbDistMil50(16), ClimbDistMil100(16), ratio1)
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil50(16) + (ClimbDistMil100(16) - ClimbDistMil50(16)) * ratio1
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                del_total = Interpolate(8, 0.5, ClimbIndex, ClimbDistMil50(16), ClimbDistMil100(16), _
                         ClimbDistMil50(17), ClimbDistMil100(17), ratio1)
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil50(17) + (ClimbDistMil100(17) - ClimbDistMil50(17)) * ratio1
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                del_total = Interpolate(8.5, 0.5, ClimbIndex, ClimbDistMil50(17), ClimbDistMil100(17), _
                         ClimbDistMil50(18), ClimbDistMil100(18), ratio1)
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil50(18) + (ClimbDistMil100(18) - ClimbDistMil50(18)) * ratio1
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                del_total = Interpolate(9, 0.5, ClimbIndex, ClimbDistMil50(18), ClimbDistMil100(18), _
                         ClimbDistMil50(19), ClimbDistMil100(19), ratio1)
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil50(19) + (ClimbDistMil100(19) - ClimbDistMil50(19)) * ratio1
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                del_total = Interpolate(9.5, 0.5, ClimbIndex, ClimbDistMil50(19), ClimbDistMil100(19), _
                         ClimbDistMil50(20), ClimbDistMil100(20), ratio1)
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil50(20) + (ClimbDistMil100(20) - ClimbDistMil50(20)) * ratio1
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                del_total = Interpolate(10, 0.5, ClimbIndex, ClimbDistMil50(20), ClimbDistMil100(20), _
                         ClimbDistMil50(21), ClimbDistMil100(21), ratio1)
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil50(21) + (ClimbDistMil100(21) - ClimbDistMil50(21)) * ratio1
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                del_total = Interpolate(10.5, 0.5, ClimbIndex, ClimbDistMil50(21), ClimbDistMil100(21), _
                         ClimbDistMil50(22), ClimbDistMil100(22), ratio1)
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil50(22) + (ClimbDistMil100(22) - ClimbDistMil50(22)) * ratio1
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                del_total = Interpolate(11, 0.5, ClimbIndex, ClimbDistMil50(22), ClimbDistMil100(22), _
                         ClimbDistMil50(23), ClimbDistMil100(23), ratio1)
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil50(23) + (ClimbDistMil100(23) - ClimbDistMil50(23)) * ratio1
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                del_total = Interpolate(11.5, 0.5, ClimbIndex, ClimbDistMil50(23), ClimbDistMil100(23), _
                         ClimbDistMil50(24), ClimbDistMil100(24), ratio1)
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil50(24) + (ClimbDistMil100(24) - ClimbDistMil50(24)) * ratio1
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                del_total = Interpolate(12, 0.5, ClimbIndex, ClimbDistMil50(24), ClimbDistMil100(24), _
                         ClimbDistMil50(25), ClimbDistMil100(25), ratio1)
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil50(25) + (ClimbDistMil100(25) - ClimbDistMil50(25)) * ratio1
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                del_total = Interpolate(12.5, 0.5, ClimbIndex, ClimbDistMil50(25), ClimbDistMil100(25), _
                         ClimbDistMil50(26), ClimbDistMil100(26), ratio1)
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil50(26) + (ClimbDistMil100(26) - ClimbDistMil50(26)) * ratio1
            End If
        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads only the ClimbDistMil100 row. For example, climb index
            ' 3.75 gives ratio 0.5 and 62.5 + (74.0 - 62.5) * 0.5 = 68.25 Nm.
            If ClimbIndex = 0 Then
                del_total = ClimbDistMil100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0) / 0.5
                ' Climb index 0.25 gives ratio 0.5 and 6 * 0.5 = 3 Nm.
                del_total = ClimbDistMil100(0) - (ClimbDistMil100(0) - ClimbDistMil100(1)) * ratio
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0.5) / 0.5
                del_total = ClimbDistMil100(1) - (ClimbDistMil100(1) - ClimbDistMil100(2)) * ratio
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil100(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1) / 0.5
                ' The step from slot 2 to slot 3 is 9 Nm, 12 to 21, so climb index 1.4 gives ratio
                ' 0.8 and 19.2 Nm.
                del_total = ClimbDistMil100(2) - (ClimbDistMil100(2) - ClimbDistMil100(3)) * ratio
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1.5) / 0.5
                del_total = ClimbDistMil100(3) - (ClimbDistMil100(3) - ClimbDistMil100(4)) * ratio
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistMil100(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2) / 0.5
                del_total = ClimbDistMil100(4) - (ClimbDistMil100(4) - ClimbDistMil100(5)) * ratio
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2.5) / 0.5
                ' Climb index 2.7 gives ratio 0.4, and the step from 42 to 52 is 10, so the result
                ' is 46 Nm.
                del_total = ClimbDistMil100(5) - (ClimbDistMil100(5) - ClimbDistMil100(6)) * ratio
            ElseIf ClimbIndex = 3 Then
                del_total = ClimbDistMil100(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3) / 0.5
                del_total = ClimbDistMil100(6) - (ClimbDistMil100(6) - ClimbDistMil100(7)) * ratio
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3.5) / 0.5
                del_total = ClimbDistMil100(7) - (ClimbDistMil100(7) - ClimbDistMil100(8)) * ratio
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil100(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4) / 0.5
                del_total = ClimbDistMil100(8) - (ClimbDistMil100(8) - ClimbDistMil100(9)) * ratio
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4.5) / 0.5
                del_total = ClimbDistMil100(9) - (ClimbDistMil100(9) - ClimbDistMil100(10)) * ratio
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil100(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5) / 0.5
                ' Slots 10 and 11 are both 98, so climb index 5.2 at drag 150 reads 98.
                del_total = ClimbDistMil100(10) - (ClimbDistMil100(10) - ClimbDistMil100(11)) * ratio
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5.5) / 0.5
                del_total = ClimbDistMil100(11) - (ClimbDistMil100(11) - ClimbDistMil100(12)) * ratio
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil100(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6) / 0.5
                del_total = ClimbDistMil100(12) - (ClimbDistMil100(12) - ClimbDistMil100(13)) * ratio
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6.5) / 0.5
                del_total = ClimbDistMil100(13) - (ClimbDistMil100(13) - ClimbDistMil100(14)) * ratio
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil100(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7) / 0.5
                del_total = ClimbDistMil100(14) - (ClimbDistMil100(14) - ClimbDistMil100(15)) * ratio
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7.5) / 0.5
                del_total = ClimbDistMil100(15) - (ClimbDistMil100(15) - ClimbDistMil100(16)) * ratio
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil100(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8) / 0.5
                del_total = ClimbDistMil100(16) - (ClimbDistMil100(16) - ClimbDistMil100(17)) * ratio
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8.5) / 0.5
                del_total = ClimbDistMil100(17) - (ClimbDistMil100(17) - ClimbDistMil100(18)) * ratio
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil100(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9) / 0.5
                del_total = ClimbDistMil100(18) - (ClimbDistMil100(18) - ClimbDistMil100(19)) * ratio
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9.5) / 0.5
                del_total = ClimbDistMil100(19) - (ClimbDistMil100(19) - ClimbDistMil100(20)) * ratio
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil100(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10) / 0.5
                del_total = ClimbDistMil100(20) - (ClimbDistMil100(20) - ClimbDistMil100(21)) * ratio
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10.5) / 0.5
                del_total = ClimbDistMil100(21) - (ClimbDistMil100(21) - ClimbDistMil100(22)) * ratio
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil100(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11) / 0.5
                del_total = ClimbDistMil100(22) - (ClimbDistMil100(22) - ClimbDistMil100(23)) * ratio
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11.5) / 0.5
                del_total = ClimbDistMil100(23) - (ClimbDistMil100(23) - ClimbDistMil100(24)) * ratio
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil100(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12) / 0.5
                del_total = ClimbDistMil100(24) - (ClimbDistMil100(24) - ClimbDistMil100(25)) * ratio
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil100(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12.5) / 0.5
                del_total = ClimbDistMil100(25) - (ClimbDistMil100(25) - ClimbDistMil100(26)) * ratio
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil100(26)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            Dim ratio1 As Double
            ' The value ratio1 is the fraction of the way from drag 150 to 200. It blends the
            ' ClimbDistMil100 row into the ClimbDistMil150 row across a gap of 50.
            ratio1 = (DragIndex - 150) / 50

            If ClimbIndex = 0 Then
                del_total = ClimbDistMil100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed here are 0 and 0 at slot 0, then 6 and 6.5 at slot 1.
                del_total = Interpolate(0, 0.5, ClimbIndex, ClimbDistMil100(0), ClimbDistMil150(0), _
                         ClimbDistMil100(1), ClimbDistMil150(1), ratio1)
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil100(1) + (ClimbDistMil150(1) - ClimbDistMil100(1)) * ratio1
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                del_total = Interpolate(0.5, 0.5, ClimbIndex, ClimbDistMil100(1), ClimbDistMil150(1), _
                         ClimbDistMil100(2), ClimbDistMil150(2), ratio1)
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil100(2) + (ClimbDistMil150(2) - ClimbDistMil100(2)) * ratio1
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                del_total = Interpolate(1, 0.5, ClimbIndex, ClimbDistMil100(2), ClimbDistMil150(2), _
                         ClimbDistMil100(3), ClimbDistMil150(3), ratio1)
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil100(3) + (ClimbDistMil150(3) - ClimbDistMil100(3)) * ratio1
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                del_total = Interpolate(1.5, 0.5, ClimbIndex, ClimbDistMil100(3), ClimbDistMil150(3), _
                         ClimbDistMil100(4), ClimbDistMil150(4), ratio1)
            ElseIf ClimbIndex = 2 Then
                ' At climb index 2 the rows read 30 and 33. Drag 190 gives ratio1 0.8 and 32.4 Nm.
                del_total = ClimbDistMil100(4) + (ClimbDistMil150(4) - ClimbDistMil100(4)) * ratio1
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                del_total = Interpolate(2, 0.5, ClimbIndex, ClimbDistMil100(4), ClimbDistMil150(4), _
                         ClimbDistMil100(5), ClimbDistMil150(5), ratio1)
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil100(5) + (ClimbDistMil150(5) - ClimbDistMil100(5)) * ratio1
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                del_total = Interpolate(2.5, 0.5, ClimbIndex, ClimbDistMil100(5), ClimbDistMil150(5), _
                         ClimbDistMil100(6), ClimbDistMil150(6), ratio1)
            ElseIf ClimbIndex = 3 Then
                ' At climb index 3 the rows read 52 and 62.5. Drag 170 gives ratio1 0.4 and 52 +
                ' 10.5 * 0.4 = 56.2 Nm.
                del_total = ClimbDistMil100(6) + (ClimbDistMil150(6) - ClimbDistMil100(6)) * ratio1
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                del_total = Interpolate(3, 0.5, ClimbIndex, ClimbDistMil100(6), ClimbDistMil150(6), _
                         ClimbDistMil100(7), ClimbDistMil150(7), ratio1)
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil100(7) + (ClimbDistMil150(7) - ClimbDistMil100(7)) * ratio1
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' The values passed here are 62.5 and 77 at slot 7, then 74 and 93 at slot 8.
                del_total = Interpolate(3.5, 0.5, ClimbIndex, ClimbDistMil100(7), ClimbDistMil150(7), _
                         ClimbDistMil100(8), ClimbDistMil150(8), ratio1)
            ElseIf ClimbIndex = 4 Then
                ' For example, drag 160 gives ratio1 0.2, and at climb index 4 the result is 74 +
                ' (93 - 74) * 0.2 = 77.8 Nm.
                del_total = ClimbDistMil100(8) + (ClimbDistMil150(8) - ClimbDistMil100(8)) * ratio1
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                del_total = Interpolate(4, 0.5, ClimbIndex, ClimbDistMil100(8), ClimbDistMil150(8), _
                         ClimbDistMil100(9), ClimbDistMil150(9), ratio1)
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil100(9) + (ClimbDistMil150(9) - ClimbDistMil100(9)) * ratio1
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                del_total = Interpolate(4.5, 0.5, ClimbIndex, ClimbDistMil100(9), ClimbDistMil150(9), _
                         ClimbDistMil100(10), ClimbDistMil150(10), ratio1)
            ElseIf ClimbIndex = 5 Then
                ' Climb index 5 is the first breakpoint in this band where the drag-200 row (93)
                ' lies below the drag-150 row (98); at 4.5 it was 6 Nm above. Drag 180 gives
                ' ratio1 0.6 and 98 - 5 * 0.6 = 95 Nm.
                del_total = ClimbDistMil100(10) + (ClimbDistMil150(10) - ClimbDistMil100(10)) * ratio1
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                del_total = Interpolate(5, 0.5, ClimbIndex, ClimbDistMil100(10), ClimbDistMil150(10), _
                         ClimbDistMil100(11), ClimbDistMil150(11), ratio1)
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil100(11) + (ClimbDistMil150(11) - ClimbDistMil100(11)) * ratio1
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                del_total = Interpolate(5.5, 0.5, ClimbIndex, ClimbDistMil100(11), ClimbDistMil150(11), _
                         ClimbDistMil100(12), ClimbDistMil150(12), ratio1)
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil100(12) + (ClimbDistMil150(12) - ClimbDistMil100(12)) * ratio1
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                del_total = Interpolate(6, 0.5, ClimbIndex, ClimbDistMil100(12), ClimbDistMil150(12), _
                         ClimbDistMil100(13), ClimbDistMil150(13), ratio1)
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil100(13) + (ClimbDistMil150(13) - ClimbDistMil100(13)) * ratio1
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                del_total = Interpolate(6.5, 0.5, ClimbIndex, ClimbDistMil100(13), ClimbDistMil150(13), _
                         ClimbDistMil100(14), ClimbDistMil150(14), ratio1)
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil100(14) + (ClimbDistMil150(14) - ClimbDistMil100(14)) * ratio1
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ' The values passed here are 98 and 93 at slot 14 and the same pair at slot 15,
                ' since both rows are flat by now.
                del_total = Interpolate(7, 0.5, ClimbIndex, ClimbDistMil100(14), ClimbDistMil150(14), _
                         ClimbDistMil100(15), ClimbDistMil150(15), ratio1)
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil100(15) + (ClimbDistMil150(15) - ClimbDistMil100(15)) * ratio1
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                del_total = Interpolate(7.5, 0.5, ClimbIndex, ClimbDistMil100(15), ClimbDistMil150(15), _
                         ClimbDistMil100(16), ClimbDistMil150(16), ratio1)
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil100(16) + (ClimbDistMil150(16) - ClimbDistMil100(16)) * ratio1
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                del_total = Interpolate(8, 0.5, ClimbIndex, ClimbDistMil100(16), ClimbDistMil150(16), _
                         ClimbDistMil100(17), ClimbDistMil150(17), ratio1)
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil100(17) + (ClimbDistMil150(17) - ClimbDistMil100(17)) * ratio1
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                del_total = Interpolate(8.5, 0.5, ClimbIndex, ClimbDistMil100(17), ClimbDistMil150(17), _
                         ClimbDistMil100(18), ClimbDistMil150(18), ratio1)
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil100(18) + (ClimbDistMil150(18) - ClimbDistMil100(18)) * ratio1
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                del_total = Interpolate(9, 0.5, ClimbIndex, ClimbDistMil100(18), ClimbDistMil150(18), _
                         ClimbDistMil100(19), ClimbDistMil150(19), ratio1)
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil100(19) + (ClimbDistMil150(19) - ClimbDistMil100(19)) * ratio1
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                del_total = Interpolate(9.5, 0.5, ClimbIndex, ClimbDistMil100(19), ClimbDistMil150(19), _
                         ClimbDistMil100(20), ClimbDistMil150(20), ratio1)
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil100(20) + (ClimbDistMil150(20) - ClimbDistMil100(20)) * ratio1
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                del_total = Interpolate(10, 0.5, ClimbIndex, ClimbDistMil100(20), ClimbDistMil150(20), _
                         ClimbDistMil100(21), ClimbDistMil150(21), ratio1)
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil100(21) + (ClimbDistMil150(21) - ClimbDistMil100(21)) * ratio1
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                del_total = Interpolate(10.5, 0.5, ClimbIndex, ClimbDistMil100(21), ClimbDistMil150(21), _
                         ClimbDistMil100(22), ClimbDistMil150(22), ratio1)
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil100(22) + (ClimbDistMil150(22) - ClimbDistMil100(22)) * ratio1
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                del_total = Interpolate(11, 0.5, ClimbIndex, ClimbDistMil100(22), ClimbDistMil150(22), _
                         ClimbDistMil100(23), ClimbDistMil150(23), ratio1)
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil100(23) + (ClimbDistMil150(23) - ClimbDistMil100(23)) * ratio1
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                del_total = Interpolate(11.5, 0.5, ClimbIndex, ClimbDistMil100(23), ClimbDistMil150(23), _
                         ClimbDistMil100(24), ClimbDistMil150(24), ratio1)
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil100(24) + (ClimbDistMil150(24) - ClimbDistMil100(24)) * ratio1
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                del_total = Interpolate(12, 0.5, ClimbIndex, ClimbDistMil100(24), ClimbDistMil150(24), _
                         ClimbDistMil100(25), ClimbDistMil150(25), ratio1)
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil100(25) + (ClimbDistMil150(25) - ClimbDistMil100(25)) * ratio1
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                del_total = Interpolate(12.5, 0.5, ClimbIndex, ClimbDistMil100(25), ClimbDistMil150(25), _
                         ClimbDistMil100(26), ClimbDistMil150(26), ratio1)
            ElseIf ClimbIndex = 13 Then
                ' At climb index 13 both rows are flat. Drag 175 gives 98 + (93 - 98) * 0.5 = 95.5
                ' Nm, which is less than the 98 at drag 150.
                del_total = ClimbDistMil100(26) + (ClimbDistMil150(26) - ClimbDistMil100(26)) * ratio1
            End If
        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads only the ClimbDistMil150 row. For example, climb index
            ' 3.9 gives ratio 0.8 and 77 + (93 - 77) * 0.8 = 89.8 Nm.
            If ClimbIndex = 0 Then
                del_total = ClimbDistMil150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0) / 0.5
                ' Climb index 0.1 gives ratio 0.2 and 6.5 * 0.2 = 1.3 Nm.
                del_total = ClimbDistMil150(0) - (ClimbDistMil150(0) - ClimbDistMil150(1)) * ratio
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0.5) / 0.5
                del_total = ClimbDistMil150(1) - (ClimbDistMil150(1) - ClimbDistMil150(2)) * ratio
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil150(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1) / 0.5
                ' The step from slot 2 to slot 3 is 9.5 Nm, 12.5 to 22, so climb index 1.3 gives
                ' ratio 0.6 and 18.2 Nm.
                del_total = ClimbDistMil150(2) - (ClimbDistMil150(2) - ClimbDistMil150(3)) * ratio
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1.5) / 0.5
                del_total = ClimbDistMil150(3) - (ClimbDistMil150(3) - ClimbDistMil150(4)) * ratio
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistMil150(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2) / 0.5
                del_total = ClimbDistMil150(4) - (ClimbDistMil150(4) - ClimbDistMil150(5)) * ratio
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2.5) / 0.5
                ' The step from slot 5 to slot 6 is 15 Nm, 47.5 to 62.5, so climb index 2.9 gives
                ' ratio 0.8 and 59.5 Nm.
                del_total = ClimbDistMil150(5) - (ClimbDistMil150(5) - ClimbDistMil150(6)) * ratio
            ElseIf ClimbIndex = 3 Then
                del_total = ClimbDistMil150(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3) / 0.5
                del_total = ClimbDistMil150(6) - (ClimbDistMil150(6) - ClimbDistMil150(7)) * ratio
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3.5) / 0.5
                del_total = ClimbDistMil150(7) - (ClimbDistMil150(7) - ClimbDistMil150(8)) * ratio
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil150(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4) / 0.5
                ' Slots 8 and 9 are both 93, so climb index 4.2 at drag 200 reads 93, as does each
                ' later branch in this block.
                del_total = ClimbDistMil150(8) - (ClimbDistMil150(8) - ClimbDistMil150(9)) * ratio
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4.5) / 0.5
                del_total = ClimbDistMil150(9) - (ClimbDistMil150(9) - ClimbDistMil150(10)) * ratio
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil150(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5) / 0.5
                del_total = ClimbDistMil150(10) - (ClimbDistMil150(10) - ClimbDistMil150(11)) * ratio
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5.5) / 0.5
                del_total = ClimbDistMil150(11) - (ClimbDistMil150(11) - ClimbDistMil150(12)) * ratio
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil150(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6) / 0.5
                del_total = ClimbDistMil150(12) - (ClimbDistMil150(12) - ClimbDistMil150(13)) * ratio
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6.5) / 0.5
                del_total = ClimbDistMil150(13) - (ClimbDistMil150(13) - ClimbDistMil150(14)) * ratio
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil150(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7) / 0.5
                del_total = ClimbDistMil150(14) - (ClimbDistMil150(14) - ClimbDistMil150(15)) * ratio
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7.5) / 0.5
                del_total = ClimbDistMil150(15) - (ClimbDistMil150(15) - ClimbDistMil150(16)) * ratio
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil150(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8) / 0.5
                del_total = ClimbDistMil150(16) - (ClimbDistMil150(16) - ClimbDistMil150(17)) * ratio
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8.5) / 0.5
                del_total = ClimbDistMil150(17) - (ClimbDistMil150(17) - ClimbDistMil150(18)) * ratio
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil150(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9) / 0.5
                del_total = ClimbDistMil150(18) - (ClimbDistMil150(18) - ClimbDistMil150(19)) * ratio
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9.5) / 0.5
                del_total = ClimbDistMil150(19) - (ClimbDistMil150(19) - ClimbDistMil150(20)) * ratio
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil150(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10) / 0.5
                del_total = ClimbDistMil150(20) - (ClimbDistMil150(20) - ClimbDistMil150(21)) * ratio
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10.5) / 0.5
                del_total = ClimbDistMil150(21) - (ClimbDistMil150(21) - ClimbDistMil150(22)) * ratio
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil150(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11) / 0.5
                del_total = ClimbDistMil150(22) - (ClimbDistMil150(22) - ClimbDistMil150(23)) * ratio
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11.5) / 0.5
                del_total = ClimbDistMil150(23) - (ClimbDistMil150(23) - ClimbDistMil150(24)) * ratio
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil150(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12) / 0.5
                del_total = ClimbDistMil150(24) - (ClimbDistMil150(24) - ClimbDistMil150(25)) * ratio
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil150(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12.5) / 0.5
                del_total = ClimbDistMil150(25) - (ClimbDistMil150(25) - ClimbDistMil150(26)) * ratio
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil150(26)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            Dim ratio1 As Double
            ' The drag gap doubles here: the ClimbDistMil150 and ClimbDistMil200 rows sit at drag
            ' 200 and 300, so the fraction divides by 100. Dividing by 50 would push ratio1 up to
            ' 2 and extrapolate beyond the upper row.
            ratio1 = (DragIndex - 200) / 100

            If ClimbIndex = 0 Then
                del_total = ClimbDistMil150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed here are 0 and 0 at slot 0, then 6.5 and 7 at slot 1.
                del_total = Interpolate(0, 0.5, ClimbIndex, ClimbDistMil150(0), ClimbDistMil200(0), _
                         ClimbDistMil150(1), ClimbDistMil200(1), ratio1)
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil150(1) + (ClimbDistMil200(1) - ClimbDistMil150(1)) * ratio1
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                del_total = Interpolate(0.5, 0.5, ClimbIndex, ClimbDistMil150(1), ClimbDistMil200(1), _
                         ClimbDistMil150(2), ClimbDistMil200(2), ratio1)
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil150(2) + (ClimbDistMil200(2) - ClimbDistMil150(2)) * ratio1
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                del_total = Interpolate(1, 0.5, ClimbIndex, ClimbDistMil150(2), ClimbDistMil200(2), _
                         ClimbDistMil150(3), ClimbDistMil200(3), ratio1)
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil150(3) + (ClimbDistMil200(3) - ClimbDistMil150(3)) * ratio1
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                del_total = Interpolate(1.5, 0.5, ClimbIndex, ClimbDistMil150(3), ClimbDistMil200(3), _
                         ClimbDistMil150(4), ClimbDistMil200(4), ratio1)
            ElseIf ClimbIndex = 2 Then
                ' At climb index 2 the rows read 33 and 40. Drag 260 gives ratio1 0.6 and 33 + 7 *
                ' 0.6 = 37.2 Nm.
                del_total = ClimbDistMil150(4) + (ClimbDistMil200(4) - ClimbDistMil150(4)) * ratio1
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                del_total = Interpolate(2, 0.5, ClimbIndex, ClimbDistMil150(4), ClimbDistMil200(4), _
                         ClimbDistMil150(5), ClimbDistMil200(5), ratio1)
            ElseIf ClimbIndex = 2.5 Then
                ' At climb index 2.5 the rows read 47.5 and 65. Drag 280 gives ratio1 0.8 and 47.5
                ' + 17.5 * 0.8 = 61.5 Nm.
                del_total = ClimbDistMil150(5) + (ClimbDistMil200(5) - ClimbDistMil150(5)) * ratio1
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                del_total = Interpolate(2.5, 0.5, ClimbIndex, ClimbDistMil150(5), ClimbDistMil200(5), _
                         ClimbDistMil150(6), ClimbDistMil200(6), ratio1)
            ElseIf ClimbIndex = 3 Then
                ' For example, drag 250 gives ratio1 0.5, and at climb index 3 the result is 62.5
                ' + (97 - 62.5) * 0.5 = 79.75 Nm.
                del_total = ClimbDistMil150(6) + (ClimbDistMil200(6) - ClimbDistMil150(6)) * ratio1
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' The values passed here are 62.5 and 97 at slot 6, then 77 and 97 at slot 7. The
                ' upper row is flat while the lower row still climbs 14.5 Nm.
                del_total = Interpolate(3, 0.5, ClimbIndex, ClimbDistMil150(6), ClimbDistMil200(6), _
                         ClimbDistMil150(7), ClimbDistMil200(7), ratio1)
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil150(7) + (ClimbDistMil200(7) - ClimbDistMil150(7)) * ratio1
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                del_total = Interpolate(3.5, 0.5, ClimbIndex, ClimbDistMil150(7), ClimbDistMil200(7), _
                         ClimbDistMil150(8), ClimbDistMil200(8), ratio1)
            ElseIf ClimbIndex = 4 Then
                ' From climb index 4 on the rows hold 93 and 97, so the result rises by 4 Nm
                ' across the band. Drag 225 gives ratio1 0.25 and 94 Nm.
                del_total = ClimbDistMil150(8) + (ClimbDistMil200(8) - ClimbDistMil150(8)) * ratio1
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                del_total = Interpolate(4, 0.5, ClimbIndex, ClimbDistMil150(8), ClimbDistMil200(8), _
                         ClimbDistMil150(9), ClimbDistMil200(9), ratio1)
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil150(9) + (ClimbDistMil200(9) - ClimbDistMil150(9)) * ratio1
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                del_total = Interpolate(4.5, 0.5, ClimbIndex, ClimbDistMil150(9), ClimbDistMil200(9), _
                         ClimbDistMil150(10), ClimbDistMil200(10), ratio1)
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil150(10) + (ClimbDistMil200(10) - ClimbDistMil150(10)) * ratio1
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                del_total = Interpolate(5, 0.5, ClimbIndex, ClimbDistMil150(10), ClimbDistMil200(10), _
                         ClimbDistMil150(11), ClimbDistMil200(11), ratio1)
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil150(11) + (ClimbDistMil200(11) - ClimbDistMil150(11)) * ratio1
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                del_total = Interpolate(5.5, 0.5, ClimbIndex, ClimbDistMil150(11), ClimbDistMil200(11), _
                         ClimbDistMil150(12), ClimbDistMil200(12), ratio1)
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil150(12) + (ClimbDistMil200(12) - ClimbDistMil150(12)) * ratio1
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                del_total = Interpolate(6, 0.5, ClimbIndex, ClimbDistMil150(12), ClimbDistMil200(12), _
                         ClimbDistMil150(13), ClimbDistMil200(13), ratio1)
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil150(13) + (ClimbDistMil200(13) - ClimbDistMil150(13)) * ratio1
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                del_total = Interpolate(6.5, 0.5, ClimbIndex, ClimbDistMil150(13), ClimbDistMil200(13), _
                         ClimbDistMil150(14), ClimbDistMil200(14), ratio1)
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil150(14) + (ClimbDistMil200(14) - ClimbDistMil150(14)) * ratio1
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                del_total = Interpolate(7, 0.5, ClimbIndex, ClimbDistMil150(14), ClimbDistMil200(14), _
                         ClimbDistMil150(15), ClimbDistMil200(15), ratio1)
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil150(15) + (ClimbDistMil200(15) - ClimbDistMil150(15)) * ratio1
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                del_total = Interpolate(7.5, 0.5, ClimbIndex, ClimbDistMil150(15), ClimbDistMil200(15), _
                         ClimbDistMil150(16), ClimbDistMil200(16), ratio1)
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil150(16) + (ClimbDistMil200(16) - ClimbDistMil150(16)) * ratio1
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                del_total = Interpolate(8, 0.5, ClimbIndex, ClimbDistMil150(16), ClimbDistMil200(16), _
                         ClimbDistMil150(17), ClimbDistMil200(17), ratio1)
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil150(17) + (ClimbDistMil200(17) - ClimbDistMil150(17)) * ratio1
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                del_total = Interpolate(8.5, 0.5, ClimbIndex, ClimbDistMil150(17), ClimbDistMil200(17), _
                         ClimbDistMil150(18), ClimbDistMil200(18), ratio1)
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil150(18) + (ClimbDistMil200(18) - ClimbDistMil150(18)) * ratio1
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                del_total = Interpolate(9, 0.5, ClimbIndex, ClimbDistMil150(18), ClimbDistMil200(18), _
                         ClimbDistMil150(19), ClimbDistMil200(19), ratio1)
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil150(19) + (ClimbDistMil200(19) - ClimbDistMil150(19)) * ratio1
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                del_total = Interpolate(9.5, 0.5, ClimbIndex, ClimbDistMil150(19), ClimbDistMil200(19), _
                         ClimbDistMil150(20), ClimbDistMil200(20), ratio1)
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil150(20) + (ClimbDistMil200(20) - ClimbDistMil150(20)) * ratio1
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                del_total = Interpolate(10, 0.5, ClimbIndex, ClimbDistMil150(20), ClimbDistMil200(20), _
                         ClimbDistMil150(21), ClimbDistMil200(21), ratio1)
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil150(21) + (ClimbDistMil200(21) - ClimbDistMil150(21)) * ratio1
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                del_total = Interpolate(10.5, 0.5, ClimbIndex, ClimbDistMil150(21), ClimbDistMil200(21), _
                         ClimbDistMil150(22), ClimbDistMil200(22), ratio1)
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil150(22) + (ClimbDistMil200(22) - ClimbDistMil150(22)) * ratio1
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                del_total = Interpolate(11, 0.5, ClimbIndex, ClimbDistMil150(22), ClimbDistMil200(22), _
                         ClimbDistMil150(23), ClimbDistMil200(23), ratio1)
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil150(23) + (ClimbDistMil200(23) - ClimbDistMil150(23)) * ratio1
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                del_total = Interpolate(11.5, 0.5, ClimbIndex, ClimbDistMil150(23), ClimbDistMil200(23), _
                         ClimbDistMil150(24), ClimbDistMil200(24), ratio1)
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil150(24) + (ClimbDistMil200(24) - ClimbDistMil150(24)) * ratio1
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                del_total = Interpolate(12, 0.5, ClimbIndex, ClimbDistMil150(24), ClimbDistMil200(24), _
                         ClimbDistMil150(25), ClimbDistMil200(25), ratio1)
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil150(25) + (ClimbDistMil200(25) - ClimbDistMil150(25)) * ratio1
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                del_total = Interpolate(12.5, 0.5, ClimbIndex, ClimbDistMil150(25), ClimbDistMil200(25), _
                         ClimbDistMil150(26), ClimbDistMil200(26), ratio1)
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil150(26) + (ClimbDistMil200(26) - ClimbDistMil150(26)) * ratio1
            End If
        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads only the ClimbDistMil200 row. For example, climb index
            ' 2.8 gives ratio 0.6 and 65 + (97 - 65) * 0.6 = 84.2 Nm.
            If ClimbIndex = 0 Then
                del_total = ClimbDistMil200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0) / 0.5
                ' Climb index 0.35 gives ratio 0.7 and 7 * 0.7 = 4.9 Nm.
                del_total = ClimbDistMil200(0) - (ClimbDistMil200(0) - ClimbDistMil200(1)) * ratio
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0.5) / 0.5
                del_total = ClimbDistMil200(1) - (ClimbDistMil200(1) - ClimbDistMil200(2)) * ratio
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil200(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1) / 0.5
                ' The step from slot 2 to slot 3 is 10 Nm, 13 to 23, so climb index 1.45 gives
                ' ratio 0.9 and 22 Nm.
                del_total = ClimbDistMil200(2) - (ClimbDistMil200(2) - ClimbDistMil200(3)) * ratio
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1.5) / 0.5
                del_total = ClimbDistMil200(3) - (ClimbDistMil200(3) - ClimbDistMil200(4)) * ratio
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistMil200(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2) / 0.5
                ' The step from slot 4 to slot 5 is 25 Nm, 40 to 65, so climb index 2.3 gives
                ' ratio 0.6 and 55 Nm.
                del_total = ClimbDistMil200(4) - (ClimbDistMil200(4) - ClimbDistMil200(5)) * ratio
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2.5) / 0.5
                del_total = ClimbDistMil200(5) - (ClimbDistMil200(5) - ClimbDistMil200(6)) * ratio
            ElseIf ClimbIndex = 3 Then
                ' From climb index 3 this row is flat at 97, so every branch from here to 13
                ' returns 97.
                del_total = ClimbDistMil200(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3) / 0.5
                del_total = ClimbDistMil200(6) - (ClimbDistMil200(6) - ClimbDistMil200(7)) * ratio
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3.5) / 0.5
                del_total = ClimbDistMil200(7) - (ClimbDistMil200(7) - ClimbDistMil200(8)) * ratio
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil200(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4) / 0.5
                del_total = ClimbDistMil200(8) - (ClimbDistMil200(8) - ClimbDistMil200(9)) * ratio
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4.5) / 0.5
                del_total = ClimbDistMil200(9) - (ClimbDistMil200(9) - ClimbDistMil200(10)) * ratio
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil200(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5) / 0.5
                del_total = ClimbDistMil200(10) - (ClimbDistMil200(10) - ClimbDistMil200(11)) * ratio
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5.5) / 0.5
                del_total = ClimbDistMil200(11) - (ClimbDistMil200(11) - ClimbDistMil200(12)) * ratio
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil200(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6) / 0.5
                del_total = ClimbDistMil200(12) - (ClimbDistMil200(12) - ClimbDistMil200(13)) * ratio
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6.5) / 0.5
                del_total = ClimbDistMil200(13) - (ClimbDistMil200(13) - ClimbDistMil200(14)) * ratio
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil200(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7) / 0.5
                del_total = ClimbDistMil200(14) - (ClimbDistMil200(14) - ClimbDistMil200(15)) * ratio
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7.5) / 0.5
                del_total = ClimbDistMil200(15) - (ClimbDistMil200(15) - ClimbDistMil200(16)) * ratio
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil200(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8) / 0.5
                del_total = ClimbDistMil200(16) - (ClimbDistMil200(16) - ClimbDistMil200(17)) * ratio
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8.5) / 0.5
                del_total = ClimbDistMil200(17) - (ClimbDistMil200(17) - ClimbDistMil200(18)) * ratio
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil200(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9) / 0.5
                del_total = ClimbDistMil200(18) - (ClimbDistMil200(18) - ClimbDistMil200(19)) * ratio
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9.5) / 0.5
                del_total = ClimbDistMil200(19) - (ClimbDistMil200(19) - ClimbDistMil200(20)) * ratio
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil200(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10) / 0.5
                del_total = ClimbDistMil200(20) - (ClimbDistMil200(20) - ClimbDistMil200(21)) * ratio
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10.5) / 0.5
                del_total = ClimbDistMil200(21) - (ClimbDistMil200(21) - ClimbDistMil200(22)) * ratio
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil200(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11) / 0.5
                del_total = ClimbDistMil200(22) - (ClimbDistMil200(22) - ClimbDistMil200(23)) * ratio
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11.5) / 0.5
                del_total = ClimbDistMil200(23) - (ClimbDistMil200(23) - ClimbDistMil200(24)) * ratio
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil200(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12) / 0.5
                del_total = ClimbDistMil200(24) - (ClimbDistMil200(24) - ClimbDistMil200(25)) * ratio
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil200(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12.5) / 0.5
                del_total = ClimbDistMil200(25) - (ClimbDistMil200(25) - ClimbDistMil200(26)) * ratio
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil200(26)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            Dim ratio1 As Double
            ' The value ratio1 is the fraction of the way from drag 300 to 400. It blends the
            ' ClimbDistMil200 row into the ClimbDistMil300 row, and like the 200 to 300 band it
            ' divides by a gap of 100.
            ratio1 = (DragIndex - 300) / 100

            If ClimbIndex = 0 Then
                del_total = ClimbDistMil200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed here are 0 and 0 at slot 0, then 7 and 8 at slot 1.
                del_total = Interpolate(0, 0.5, ClimbIndex, ClimbDistMil200(0), ClimbDistMil300(0), _
                         ClimbDistMil200(1), ClimbDistMil300(1), ratio1)
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil200(1) + (ClimbDistMil300(1) - ClimbDistMil200(1)) * ratio1
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                del_total = Interpolate(0.5, 0.5, ClimbIndex, ClimbDistMil200(1), ClimbDistMil300(1), _
                         ClimbDistMil200(2), ClimbDistMil300(2), ratio1)
            ElseIf ClimbIndex = 1 Then
                ' At climb index 1 the rows read 13 and 14, only 1 Nm apart, so drag 350 gives
                ' 13.5 Nm.
                del_total = ClimbDistMil200(2) + (ClimbDistMil300(2) - ClimbDistMil200(2)) * ratio1
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                del_total = Interpolate(1, 0.5, ClimbIndex, ClimbDistMil200(2), ClimbDistMil300(2), _
                         ClimbDistMil200(3), ClimbDistMil300(3), ratio1)
            ElseIf ClimbIndex = 1.5 Then
                ' At climb index 1.5 the rows read 23 and 27. Drag 375 gives ratio1 0.75 and 23 +
                ' 4 * 0.75 = 26 Nm.
                del_total = ClimbDistMil200(3) + (ClimbDistMil300(3) - ClimbDistMil200(3)) * ratio1
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                del_total = Interpolate(1.5, 0.5, ClimbIndex, ClimbDistMil200(3), ClimbDistMil300(3), _
                         ClimbDistMil200(4), ClimbDistMil300(4), ratio1)
            ElseIf ClimbIndex = 2 Then
                ' For example, drag 330 gives ratio1 0.3, and at climb index 2 the result is 40 +
                ' (48 - 40) * 0.3 = 42.4 Nm.
                del_total = ClimbDistMil200(4) + (ClimbDistMil300(4) - ClimbDistMil200(4)) * ratio1
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' The values passed here are 40 and 48 at slot 4, then 65 and 95 at slot 5. The
                ' gap between the rows widens from 8 to 30 Nm across this interval.
                del_total = Interpolate(2, 0.5, ClimbIndex, ClimbDistMil200(4), ClimbDistMil300(4), _
                         ClimbDistMil200(5), ClimbDistMil300(5), ratio1)
            ElseIf ClimbIndex = 2.5 Then
                ' From climb index 2.5 the upper row is flat at 95 and the lower row reaches 65
                ' here. The blend for drag 300 to 400 therefore changes sharply with drag at this
                ' point.
                del_total = ClimbDistMil200(5) + (ClimbDistMil300(5) - ClimbDistMil200(5)) * ratio1
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' The values passed here are 65 and 95 at slot 5, then 97 and 95 at slot 6. The
                ' upper row is flat across this interval while the lower row still climbs 32 Nm.
                del_total = Interpolate(2.5, 0.5, ClimbIndex, ClimbDistMil200(5), ClimbDistMil300(5), _
                         ClimbDistMil200(6), ClimbDistMil300(6), ratio1)
            ElseIf ClimbIndex = 3 Then
                ' From climb index 3 the lower row (97) is above the upper row (95), so the result
                ' falls with drag. Drag 390 gives ratio1 0.9 and 97 - 2 * 0.9 = 95.2 Nm.
                del_total = ClimbDistMil200(6) + (ClimbDistMil300(6) - ClimbDistMil200(6)) * ratio1
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                del_total = Interpolate(3, 0.5, ClimbIndex, ClimbDistMil200(6), ClimbDistMil300(6), _
                         ClimbDistMil200(7), ClimbDistMil300(7), ratio1)
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil200(7) + (ClimbDistMil300(7) - ClimbDistMil200(7)) * ratio1
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                del_total = Interpolate(3.5, 0.5, ClimbIndex, ClimbDistMil200(7), ClimbDistMil300(7), _
                         ClimbDistMil200(8), ClimbDistMil300(8), ratio1)
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil200(8) + (ClimbDistMil300(8) - ClimbDistMil200(8)) * ratio1
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                del_total = Interpolate(4, 0.5, ClimbIndex, ClimbDistMil200(8), ClimbDistMil300(8), _
                         ClimbDistMil200(9), ClimbDistMil300(9), ratio1)
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil200(9) + (ClimbDistMil300(9) - ClimbDistMil200(9)) * ratio1
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                del_total = Interpolate(4.5, 0.5, ClimbIndex, ClimbDistMil200(9), ClimbDistMil300(9), _
                         ClimbDistMil200(10), ClimbDistMil300(10), ratio1)
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil200(10) + (ClimbDistMil300(10) - ClimbDistMil200(10)) * ratio1
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                del_total = Interpolate(5, 0.5, ClimbIndex, ClimbDistMil200(10), ClimbDistMil300(10), _
                         ClimbDistMil200(11), ClimbDistMil300(11), ratio1)
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil200(11) + (ClimbDistMil300(11) - ClimbDistMil200(11)) * ratio1
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                del_total = Interpolate(5.5, 0.5, ClimbIndex, ClimbDistMil200(11), ClimbDistMil300(11), _
                         ClimbDistMil200(12), ClimbDistMil300(12), ratio1)
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil200(12) + (ClimbDistMil300(12) - ClimbDistMil200(12)) * ratio1
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                del_total = Interpolate(6, 0.5, ClimbIndex, ClimbDistMil200(12), ClimbDistMil300(12), _
                         ClimbDistMil200(13), ClimbDistMil300(13), ratio1)
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil200(13) + (ClimbDistMil300(13) - ClimbDistMil200(13)) * ratio1
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                del_total = Interpolate(6.5, 0.5, ClimbIndex, ClimbDistMil200(13), ClimbDistMil300(13), _
                         ClimbDistMil200(14), ClimbDistMil300(14), ratio1)
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil200(14) + (ClimbDistMil300(14) - ClimbDistMil200(14)) * ratio1
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                del_total = Interpolate(7, 0.5, ClimbIndex, ClimbDistMil200(14), ClimbDistMil300(14), _
                         ClimbDistMil200(15), ClimbDistMil300(15), ratio1)
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil200(15) + (ClimbDistMil300(15) - ClimbDistMil200(15)) * ratio1
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                del_total = Interpolate(7.5, 0.5, ClimbIndex, ClimbDistMil200(15), ClimbDistMil300(15), _
                         ClimbDistMil200(16), ClimbDistMil300(16), ratio1)
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil200(16) + (ClimbDistMil300(16) - ClimbDistMil200(16)) * ratio1
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                del_total = Interpolate(8, 0.5, ClimbIndex, ClimbDistMil200(16), ClimbDistMil300(16), _
                         ClimbDistMil200(17), ClimbDistMil300(17), ratio1)
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil200(17) + (ClimbDistMil300(17) - ClimbDistMil200(17)) * ratio1
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                del_total = Interpolate(8.5, 0.5, ClimbIndex, ClimbDistMil200(17), ClimbDistMil300(17), _
                         ClimbDistMil200(18), ClimbDistMil300(18), ratio1)
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil200(18) + (ClimbDistMil300(18) - ClimbDistMil200(18)) * ratio1
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                del_total = Interpolate(9, 0.5, ClimbIndex, ClimbDistMil200(18), ClimbDistMil300(18), _
                         ClimbDistMil200(19), ClimbDistMil300(19), ratio1)
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil200(19) + (ClimbDistMil300(19) - ClimbDistMil200(19)) * ratio1
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                del_total = Interpolate(9.5, 0.5, ClimbIndex, ClimbDistMil200(19), ClimbDistMil300(19), _
                         ClimbDistMil200(20), ClimbDistMil300(20), ratio1)
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil200(20) + (ClimbDistMil300(20) - ClimbDistMil200(20)) * ratio1
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                del_total = Interpolate(10, 0.5, ClimbIndex, ClimbDistMil200(20), ClimbDistMil300(20), _
                         ClimbDistMil200(21), ClimbDistMil300(21), ratio1)
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil200(21) + (ClimbDistMil300(21) - ClimbDistMil200(21)) * ratio1
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                del_total = Interpolate(10.5, 0.5, ClimbIndex, ClimbDistMil200(21), ClimbDistMil300(21), _
                         ClimbDistMil200(22), ClimbDistMil300(22), ratio1)
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil200(22) + (ClimbDistMil300(22) - ClimbDistMil200(22)) * ratio1
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                del_total = Interpolate(11, 0.5, ClimbIndex, ClimbDistMil200(22), ClimbDistMil300(22), _
                         ClimbDistMil200(23), ClimbDistMil300(23), ratio1)
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil200(23) + (ClimbDistMil300(23) - ClimbDistMil200(23)) * ratio1
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                del_total = Interpolate(11.5, 0.5, ClimbIndex, ClimbDistMil200(23), ClimbDistMil300(23), _
                         ClimbDistMil200(24), ClimbDistMil300(24), ratio1)
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil200(24) + (ClimbDistMil300(24) - ClimbDistMil200(24)) * ratio1
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                del_total = Interpolate(12, 0.5, ClimbIndex, ClimbDistMil200(24), ClimbDistMil300(24), _
                         ClimbDistMil200(25), ClimbDistMil300(25), ratio1)
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil200(25) + (ClimbDistMil300(25) - ClimbDistMil200(25)) * ratio1
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                del_total = Interpolate(12.5, 0.5, ClimbIndex, ClimbDistMil200(25), ClimbDistMil300(25), _
                         ClimbDistMil200(26), ClimbDistMil300(26), ratio1)
            ElseIf ClimbIndex = 13 Then
                del_total = ClimbDistMil200(26) + (ClimbDistMil300(26) - ClimbDistMil200(26)) * ratio1
            End If
        ElseIf DragIndex = 400 Then
            ' DragIndex exactly 400 reads only the ClimbDistMil300 row. For example, climb index
            ' 2.25 gives ratio 0.5 and 48 + (95 - 48) * 0.5 = 71.5 Nm. From climb index 2.5 onward
            ' it returns 95.
            If ClimbIndex = 0 Then
                del_total = ClimbDistMil300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0) / 0.5
                ' Climb index 0.45 gives ratio 0.9 and 8 * 0.9 = 7.2 Nm.
                del_total = ClimbDistMil300(0) - (ClimbDistMil300(0) - ClimbDistMil300(1)) * ratio
            ElseIf ClimbIndex = 0.5 Then
                del_total = ClimbDistMil300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 0.5) / 0.5
                del_total = ClimbDistMil300(1) - (ClimbDistMil300(1) - ClimbDistMil300(2)) * ratio
            ElseIf ClimbIndex = 1 Then
                del_total = ClimbDistMil300(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1) / 0.5
                ' The step from slot 2 to slot 3 is 13 Nm, 14 to 27, so climb index 1.2 gives
                ' ratio 0.4 and 19.2 Nm.
                del_total = ClimbDistMil300(2) - (ClimbDistMil300(2) - ClimbDistMil300(3)) * ratio
            ElseIf ClimbIndex = 1.5 Then
                del_total = ClimbDistMil300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 1.5) / 0.5
                ' The step from slot 3 to slot 4 is 21 Nm, 27 to 48, so climb index 1.6 gives
                ' ratio 0.2 and 31.2 Nm.
                del_total = ClimbDistMil300(3) - (ClimbDistMil300(3) - ClimbDistMil300(4)) * ratio
            ElseIf ClimbIndex = 2 Then
                del_total = ClimbDistMil300(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2) / 0.5
                del_total = ClimbDistMil300(4) - (ClimbDistMil300(4) - ClimbDistMil300(5)) * ratio
            ElseIf ClimbIndex = 2.5 Then
                del_total = ClimbDistMil300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 2.5) / 0.5
                del_total = ClimbDistMil300(5) - (ClimbDistMil300(5) - ClimbDistMil300(6)) * ratio
            ElseIf ClimbIndex = 3 Then
                del_total = ClimbDistMil300(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3) / 0.5
                del_total = ClimbDistMil300(6) - (ClimbDistMil300(6) - ClimbDistMil300(7)) * ratio
            ElseIf ClimbIndex = 3.5 Then
                del_total = ClimbDistMil300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 3.5) / 0.5
                del_total = ClimbDistMil300(7) - (ClimbDistMil300(7) - ClimbDistMil300(8)) * ratio
            ElseIf ClimbIndex = 4 Then
                del_total = ClimbDistMil300(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4) / 0.5
                del_total = ClimbDistMil300(8) - (ClimbDistMil300(8) - ClimbDistMil300(9)) * ratio
            ElseIf ClimbIndex = 4.5 Then
                del_total = ClimbDistMil300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 4.5) / 0.5
                del_total = ClimbDistMil300(9) - (ClimbDistMil300(9) - ClimbDistMil300(10)) * ratio
            ElseIf ClimbIndex = 5 Then
                del_total = ClimbDistMil300(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5) / 0.5
                del_total = ClimbDistMil300(10) - (ClimbDistMil300(10) - ClimbDistMil300(11)) * ratio
            ElseIf ClimbIndex = 5.5 Then
                del_total = ClimbDistMil300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 5.5) / 0.5
                del_total = ClimbDistMil300(11) - (ClimbDistMil300(11) - ClimbDistMil300(12)) * ratio
            ElseIf ClimbIndex = 6 Then
                del_total = ClimbDistMil300(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6) / 0.5
                del_total = ClimbDistMil300(12) - (ClimbDistMil300(12) - ClimbDistMil300(13)) * ratio
            ElseIf ClimbIndex = 6.5 Then
                del_total = ClimbDistMil300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 6.5) / 0.5
                del_total = ClimbDistMil300(13) - (ClimbDistMil300(13) - ClimbDistMil300(14)) * ratio
            ElseIf ClimbIndex = 7 Then
                del_total = ClimbDistMil300(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7) / 0.5
                del_total = ClimbDistMil300(14) - (ClimbDistMil300(14) - ClimbDistMil300(15)) * ratio
            ElseIf ClimbIndex = 7.5 Then
                del_total = ClimbDistMil300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 7.5) / 0.5
                del_total = ClimbDistMil300(15) - (ClimbDistMil300(15) - ClimbDistMil300(16)) * ratio
            ElseIf ClimbIndex = 8 Then
                del_total = ClimbDistMil300(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8) / 0.5
                del_total = ClimbDistMil300(16) - (ClimbDistMil300(16) - ClimbDistMil300(17)) * ratio
            ElseIf ClimbIndex = 8.5 Then
                del_total = ClimbDistMil300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 8.5) / 0.5
                del_total = ClimbDistMil300(17) - (ClimbDistMil300(17) - ClimbDistMil300(18)) * ratio
            ElseIf ClimbIndex = 9 Then
                del_total = ClimbDistMil300(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9) / 0.5
                del_total = ClimbDistMil300(18) - (ClimbDistMil300(18) - ClimbDistMil300(19)) * ratio
            ElseIf ClimbIndex = 9.5 Then
                del_total = ClimbDistMil300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 9.5) / 0.5
                del_total = ClimbDistMil300(19) - (ClimbDistMil300(19) - ClimbDistMil300(20)) * ratio
            ElseIf ClimbIndex = 10 Then
                del_total = ClimbDistMil300(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10) / 0.5
                del_total = ClimbDistMil300(20) - (ClimbDistMil300(20) - ClimbDistMil300(21)) * ratio
            ElseIf ClimbIndex = 10.5 Then
                del_total = ClimbDistMil300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 10.5) / 0.5
                del_total = ClimbDistMil300(21) - (ClimbDistMil300(21) - ClimbDistMil300(22)) * ratio
            ElseIf ClimbIndex = 11 Then
                del_total = ClimbDistMil300(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11) / 0.5
                del_total = ClimbDistMil300(22) - (ClimbDistMil300(22) - ClimbDistMil300(23)) * ratio
            ElseIf ClimbIndex = 11.5 Then
                del_total = ClimbDistMil300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 11.5) / 0.5
                del_total = ClimbDistMil300(23) - (ClimbDistMil300(23) - ClimbDistMil300(24)) * ratio
            ElseIf ClimbIndex = 12 Then
                del_total = ClimbDistMil300(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12) / 0.5
                del_total = ClimbDistMil300(24) - (ClimbDistMil300(24) - ClimbDistMil300(25)) * ratio
            ElseIf ClimbIndex = 12.5 Then
                del_total = ClimbDistMil300(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dim ratio As Double
                ratio = (ClimbIndex - 12.5) / 0.5
                del_total = ClimbDistMil300(25) - (ClimbDistMil300(25) - ClimbDistMil300(26)) * ratio
            ElseIf ClimbIndex = 13 Then
                ' This is the last branch of the last drag block. Whatever the blocks produced
                ' then goes through the temperature step. At ISA_Dev +5, the 95 here becomes 95 +
                ' 0.95 * 4.5 = 99.275 Nm. At ISA_Dev -20 it becomes 95 + 0.95 * (-1) = 94.05 Nm.
                ' The factor below standard, 1 + 0.0005 * ISA_Dev, reaches 0 at ISA_Dev -2000.
                del_total = ClimbDistMil300(26)
            End If
        End If

        'Take into account temperature
        If ISA_Dev < 0 Then
            ' The distance is scaled by (1 + 0.0005 * ISA_Dev) when below standard, so each unit
            ' below removes 0.05 percent. For example, 50 Nm at ISA_Dev -10 gives 50 + 0.5 *
            ' (-0.5) = 49.75 Nm. ISA_Dev is an Integer, and multiplying it by 0.05 widens it to
            ' Double, so no integer rounding occurs.
            del_total = del_total + (del_total / 100) * (0.05 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' When above standard each unit adds 0.9 percent, eighteen times the rate used below
            ' standard. For example, 50 Nm at ISA_Dev +10 gives 50 + 0.5 * 9 = 54.5 Nm. ISA_Dev 0
            ' skips both branches and leaves the table value unchanged.
            del_total = del_total + (del_total / 100) * (0.9 * ISA_Dev)
        End If

        ' Assigning to the function name sets the return value. Out-of-range inputs arrive here as
        ' 0 rather than raising an error, so callers cannot tell them from a genuine zero climb
        ' index.
        MilClimbDistance = del_total

    End Function

End Class
