Partial Public Class clsGE100

    ''' <summary>
    ''' Estimates climb time from seven drag curves, one table per drag index: 0, 50, 100, 150, 200,
    ''' 300 and 400. Each curve is tabulated against climb index from 0 to 13 in steps of 0.5. Drag
    ''' values between two curves blend the two neighbouring tables. A positive ISA_Dev then scales
    ''' the result up.
    ''' </summary>
    Function MilClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double

        ' Starts at 0 and stays 0 when no branch matches. That happens for DragIndex below 0 or
        ' above 400, ClimbIndex below 0 or above 13, or NaN in either input, since every
        ' comparison with NaN is false. The temperature step scales 0 to 0, so such input returns
        ' 0 and raises no error.
        Dim returnValue As Double
        ' Fraction of the way across one 0.5-wide climb step. It is used only in the bands where
        ' DragIndex sits exactly on a curve.
        Dim m As Double
        ' Fraction of the way from the lower drag curve to the upper one. It is set only in the
        ' bands that lie between two curves.
        Dim x As Double
        ' An upper bound of 26 gives 27 entries, index 0 to 26. Index i is the value at climb
        ' index i * 0.5, so index 26 is climb index 13.0. These three arrays are the curves for
        ' drag 200, 300 and 400.
        Dim y_increased_1(26), y_increased_2(26), y_decreased_3(26) As Double
        ' weight is the curve for drag 0 and weight_afterbb the curve for drag 50.
        Dim weight(26), weight_afterbb(26) As Double
        ' tas is the curve for drag 100 and tas_afterbb the curve for drag 150.
        Dim tas(26), tas_afterbb(26) As Double

        ' Every table is a local array filled again on each call, so nothing is kept between
        ' calls. Every table starts at 0 at index 0, so climb index 0 always returns 0. weight
        ' rises to 10.5 at index 18 (climb 9.0) and then holds, so any climb index from 9.0 to
        ' 13.0 at drag 0 gives 10.5. Each table feeds three drag bands: its own exact value and
        ' the two between-curve bands on either side. An edit here therefore moves results across
        ' drag 0 to 50.
        weight(0) = 0
        ' Between indices 1 and 17 the drag-0 curve rises by 0.55 or 0.6 per half-step of climb
        ' index, with two 0.65 steps around index 9. That makes it close to a straight line of
        ' about 1.17 per unit of climb until it levels off. Only the rows for the two climb
        ' intervals beside an entry and its own grid point read that entry, so weight(1) shapes
        ' only the results from climb 0 to 1.0.
        weight(1) = 0.55
        weight(2) = 1.1
        weight(3) = 1.7
        weight(4) = 2.3
        weight(5) = 2.9
        weight(6) = 3.5
        weight(7) = 4.05
        weight(8) = 4.6
        ' The steps into index 9 and into index 10 are both 0.65, the largest in this table. The
        ' drag-0 results from climb 4.0 to 5.0 therefore rise a little faster than their
        ' neighbours.
        weight(9) = 5.25
        weight(10) = 5.9
        weight(11) = 6.45
        ' Climb 6.0 at exactly drag 0 reads this 7 directly. The drag-0 curve needs six more
        ' half-steps to reach 9.9, while the drag-50 curve reaches 9.9 at this same index.
        weight(12) = 7
        weight(13) = 7.6
        weight(14) = 8.2
        weight(15) = 8.75
        weight(16) = 9.3
        ' At index 17 (climb 8.5) this 9.9 equals the drag-50 ceiling, the one grid point past
        ' climb 0 where the two curves meet. From index 18 on, the drag-0 curve lies above the
        ' drag-50 curve, so blends in the 0 to 50 band fall as drag rises there.
        weight(17) = 9.9
        weight(18) = 10.5
        ' Indices 19 to 26 repeat 10.5 so that every climb row up to 13.0 reads two equal
        ' neighbours. Changing just one of them would put a rise or dip into the flat part,
        ' limited to the two climb intervals beside it.
        weight(19) = 10.5
        weight(20) = 10.5
        weight(21) = 10.5
        weight(22) = 10.5
        weight(23) = 10.5
        weight(24) = 10.5
        weight(25) = 10.5
        ' Index 26 is the highest index the arrays hold. Only the rows for climb 12.5 to 13.0 and
        ' climb 13.0 itself read it. A row that named index 27 would raise an
        ' IndexOutOfRangeException at run time.
        weight(26) = 10.5


        ' weight_afterbb reaches 9.9 at index 12 (climb 6.0) and then holds. It is the upper curve
        ' for drag 0 to 50, the only curve at exactly 50, and the lower curve for 50 to 100.
        weight_afterbb(0) = 0
        ' The drag-50 curve starts steeper than the drag-0 curve, 0.65 against 0.55. At climb 0.5
        ' the two differ by only 0.1, the narrowest nonzero gap between them anywhere on the grid.
        weight_afterbb(1) = 0.65
        weight_afterbb(2) = 1.3
        ' Steps in this table come in equal pairs that widen: 0.65 twice, 0.8 four times, then
        ' 0.85, 0.9 and 0.95 twice each. The drag-50 curve therefore bends upward before it levels
        ' off at index 12.
        weight_afterbb(3) = 2.1
        weight_afterbb(4) = 2.9
        weight_afterbb(5) = 3.7
        weight_afterbb(6) = 4.5
        weight_afterbb(7) = 5.35
        weight_afterbb(8) = 6.2
        weight_afterbb(9) = 7.1
        weight_afterbb(10) = 8
        weight_afterbb(11) = 8.95
        ' Index 12 is where this curve stops rising. tas already reads 11.4 at the same index, so
        ' in the 50 to 100 band every grid point from climb 6.0 up returns 9.9 + 1.5 * x.
        weight_afterbb(12) = 9.9
        ' Entries 13 to 26 only repeat the ceiling, but they still have to be filled. A Double
        ' array starts with every element at 0, so an entry left unset would drop this curve to 0
        ' for the climb rows that read it.
        weight_afterbb(13) = 9.9
        weight_afterbb(14) = 9.9
        weight_afterbb(15) = 9.9
        weight_afterbb(16) = 9.9
        weight_afterbb(17) = 9.9
        weight_afterbb(18) = 9.9
        weight_afterbb(19) = 9.9
        weight_afterbb(20) = 9.9
        weight_afterbb(21) = 9.9
        weight_afterbb(22) = 9.9
        weight_afterbb(23) = 9.9
        weight_afterbb(24) = 9.9
        weight_afterbb(25) = 9.9
        weight_afterbb(26) = 9.9

        ' tas reaches 11.4 at index 10 (climb 5.0) and then holds. It serves drag 50 to 150.
        tas(0) = 0
        ' The drag-100 curve rises by 0.75 twice, 0.95 twice, then 1.1, three steps of 1.3 and two
        ' of 1.5. Each half-step of climb adds at least as much as the one before, until the curve
        ' reaches 11.4.
        tas(1) = 0.75
        tas(2) = 1.5
        ' At climb 1.5 this 2.45 is 0.35 above the drag-50 value of 2.1. That 0.35 is the bracket
        ' the 50 to 100 band multiplies by x at this grid point.
        tas(3) = 2.45
        tas(4) = 3.4
        tas(5) = 4.5
        tas(6) = 5.8
        tas(7) = 7.1
        tas(8) = 8.4
        tas(9) = 9.9
        ' 11.4 lies 0.4 below the drag-150 ceiling of 11.8, which tas_afterbb reaches at index 8.
        ' In the 100 to 150 band, every grid point from climb 5.0 up therefore returns 11.4 + 0.4
        ' * x.
        tas(10) = 11.4
        tas(11) = 11.4
        tas(12) = 11.4
        tas(13) = 11.4
        tas(14) = 11.4
        tas(15) = 11.4
        tas(16) = 11.4
        tas(17) = 11.4
        tas(18) = 11.4
        tas(19) = 11.4
        tas(20) = 11.4
        tas(21) = 11.4
        tas(22) = 11.4
        tas(23) = 11.4
        tas(24) = 11.4
        tas(25) = 11.4
        tas(26) = 11.4

        ' tas_afterbb reaches 11.8 at index 8 (climb 4.0) and then holds. It serves drag 100 to
        ' 200.
        tas_afterbb(0) = 0
        ' Near climb 0 this is the only curve whose second step (0.75) is smaller than its first
        ' (0.95). At drag 150, climb 0.25 gives 0.475 and climb 0.75 gives 1.325.
        tas_afterbb(1) = 0.95
        tas_afterbb(2) = 1.7
        tas_afterbb(3) = 2.85
        tas_afterbb(4) = 4
        tas_afterbb(5) = 5.3
        tas_afterbb(6) = 6.8
        ' The steps of the drag-150 curve grow 0.95, 0.75, 1.15, 1.15, 1.3, 1.5, 1.7. The next
        ' step, from this 8.5 to 11.8, is 3.3, about twice the one before it.
        tas_afterbb(7) = 8.5
        ' From this index on, tas_afterbb and y_increased_1 both hold 11.8. In the 150 to 200 band
        ' every grid point from climb 4.0 up therefore brackets 11.8 against 11.8 and returns 11.8
        ' whatever the drag.
        tas_afterbb(8) = 11.8
        tas_afterbb(9) = 11.8
        tas_afterbb(10) = 11.8
        tas_afterbb(11) = 11.8
        tas_afterbb(12) = 11.8
        tas_afterbb(13) = 11.8
        tas_afterbb(14) = 11.8
        tas_afterbb(15) = 11.8
        tas_afterbb(16) = 11.8
        tas_afterbb(17) = 11.8
        tas_afterbb(18) = 11.8
        tas_afterbb(19) = 11.8
        tas_afterbb(20) = 11.8
        tas_afterbb(21) = 11.8
        tas_afterbb(22) = 11.8
        tas_afterbb(23) = 11.8
        tas_afterbb(24) = 11.8
        tas_afterbb(25) = 11.8
        tas_afterbb(26) = 11.8

        ' y_increased_1 reaches 11.8 at index 7 (climb 3.5) and then holds. It serves drag 150 to
        ' 300.
        y_increased_1(0) = 0
        ' The drag-200 curve rises by 0.9, 0.9, 1.5, 1.5, 1.8, 2.2 and 3.0. It reaches the same
        ' 11.8 as the drag-150 curve, but one half-step of climb earlier.
        y_increased_1(1) = 0.9
        y_increased_1(2) = 1.8
        y_increased_1(3) = 3.3
        y_increased_1(4) = 4.8
        y_increased_1(5) = 6.6
        y_increased_1(6) = 8.8
        ' At climb 3.5 this 11.8 is 3.3 above the drag-150 value of 8.5, the widest gap between
        ' those two curves. DragIndex 160 gives x = 0.2 and 8.5 + 3.3 * 0.2 = 9.16.
        y_increased_1(7) = 11.8
        y_increased_1(8) = 11.8
        y_increased_1(9) = 11.8
        y_increased_1(10) = 11.8
        y_increased_1(11) = 11.8
        y_increased_1(12) = 11.8
        y_increased_1(13) = 11.8
        y_increased_1(14) = 11.8
        y_increased_1(15) = 11.8
        y_increased_1(16) = 11.8
        y_increased_1(17) = 11.8
        y_increased_1(18) = 11.8
        y_increased_1(19) = 11.8
        y_increased_1(20) = 11.8
        y_increased_1(21) = 11.8
        y_increased_1(22) = 11.8
        y_increased_1(23) = 11.8
        y_increased_1(24) = 11.8
        y_increased_1(25) = 11.8
        y_increased_1(26) = 11.8

        ' y_increased_2 reaches 15 at index 6 (climb 3.0) and then holds. It serves drag 200 to
        ' 400.
        y_increased_2(0) = 0
        ' The drag-300 curve rises by 1, 1.1, 1.4, 2.4 and 3.0. It then jumps 6.1 in a single
        ' half-step, from 8.9 at climb 2.5 to 15 at climb 3.0.
        y_increased_2(1) = 1
        y_increased_2(2) = 2.1
        y_increased_2(3) = 3.5
        ' Against drag 200 at climb 2.0 (4.8) this value is 1.1 higher. DragIndex 220 at climb 2.0
        ' gives x = 0.2 and 4.8 + 1.1 * 0.2 = 5.02.
        y_increased_2(4) = 5.9
        y_increased_2(5) = 8.9
        ' 15 is the highest value in any table, and it exceeds the drag-400 ceiling of 13. From
        ' climb 3.0 up, the 300 to 400 band therefore returns less as drag rises, with grid points
        ' giving 15 - 2 * x.
        y_increased_2(6) = 15
        y_increased_2(7) = 15
        y_increased_2(8) = 15
        y_increased_2(9) = 15
        y_increased_2(10) = 15
        y_increased_2(11) = 15
        y_increased_2(12) = 15
        y_increased_2(13) = 15
        y_increased_2(14) = 15
        y_increased_2(15) = 15
        y_increased_2(16) = 15
        y_increased_2(17) = 15
        y_increased_2(18) = 15
        y_increased_2(19) = 15
        y_increased_2(20) = 15
        y_increased_2(21) = 15
        y_increased_2(22) = 15
        y_increased_2(23) = 15
        y_increased_2(24) = 15
        y_increased_2(25) = 15
        y_increased_2(26) = 15


        ' y_decreased_3 reaches 13 at index 5 (climb 2.5) and then holds. It serves drag 300 to
        ' 400 and is the last curve.
        y_decreased_3(0) = 0
        ' The drag-400 curve has the largest first step of all seven curves and rises by 1.2, 1.3,
        ' 1.7, 3.0 and 5.8. It reaches its ceiling at climb 2.5, earlier than any other curve.
        y_decreased_3(1) = 1.2
        y_decreased_3(2) = 2.5
        y_decreased_3(3) = 4.2
        y_decreased_3(4) = 7.2
        ' At climb 2.5 the drag-400 value of 13 is 4.1 above the drag-300 value of 8.9. One
        ' half-step later it is 2 below it. DragIndex 320 at climb 2.5 gives 8.9 + 4.1 * 0.2 =
        ' 9.72.
        y_decreased_3(5) = 13
        y_decreased_3(6) = 13
        y_decreased_3(7) = 13
        y_decreased_3(8) = 13
        y_decreased_3(9) = 13
        y_decreased_3(10) = 13
        y_decreased_3(11) = 13
        y_decreased_3(12) = 13
        y_decreased_3(13) = 13
        y_decreased_3(14) = 13
        y_decreased_3(15) = 13
        y_decreased_3(16) = 13
        y_decreased_3(17) = 13
        y_decreased_3(18) = 13
        y_decreased_3(19) = 13
        y_decreased_3(20) = 13
        y_decreased_3(21) = 13
        y_decreased_3(22) = 13
        y_decreased_3(23) = 13
        y_decreased_3(24) = 13
        y_decreased_3(25) = 13
        y_decreased_3(26) = 13


        ' The drag bands alternate between an exact curve value and the open interval up to the
        ' next curve. Because each interval excludes its ends, values such as 50.0 or 100.0 are
        ' caught only by the equality branches. Dropping or reordering one of those branches would
        ' make that exact drag index return 0. The same pattern repeats for ClimbIndex inside each
        ' band.
        If DragIndex = 0.0 Then
            ' Within each drag band the climb chain tests from 0 upward, and the first test that
            ' holds decides the row. Grid points and open intervals never overlap and leave no gap
            ' from 0 to 13, so exactly one row matches any ClimbIndex in that range.
            If ClimbIndex = 0.0 Then
                ' Climb index 0 is the first grid point and reads the first entry, which is 0.
                returnValue = weight(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' For example, ClimbIndex 0.2 gives m = 0.2 / 0.5 = 0.4, and the next line yields
                ' 0 + 0.55 * 0.4 = 0.22.
                m = (ClimbIndex - 0.0) / 0.5
                ' v(i) - (v(i) - v(i+1)) * m is the same as v(i) + (v(i+1) - v(i)) * m. It gives
                ' v(i) at m = 0 and approaches v(i+1) as m nears 1, which matches the equality
                ' branch for the next grid point. Each row must shift the subtracted offset and
                ' both indices together.
                returnValue = weight(0) - (weight(0) - weight(1)) * m
            ElseIf ClimbIndex = 0.5 Then
                ' Grid points read the table directly. Multiples of 0.5 are exact in binary
                ' floating point, so an input of 0.5 or 12.5 matches the equality test. A computed
                ' value a hair off a grid point falls into the neighbouring interval and gives
                ' almost the same result.
                returnValue = weight(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Every interval row subtracts its own lower breakpoint before dividing by the 0.5
                ' step, so m runs from 0 up to just below 1 in each row. ClimbIndex 0.8 gives m =
                ' (0.8 - 0.5) / 0.5 = 0.6.
                m = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.8 then gives 0.55 + (1.1 - 0.55) * 0.6 = 0.88. Results like this
                ' one may differ from the decimal value in the last binary digit.
                returnValue = weight(1) - (weight(1) - weight(2)) * m
            ElseIf ClimbIndex = 1 Then
                ' The literal 1 is an Integer that Visual Basic widens to Double for the
                ' comparison. Tests written as = 1 and = 1.0 check the same value, so the mixed
                ' spellings across rows change nothing.
                returnValue = weight(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                m = (ClimbIndex - 1.0) / 0.5
                ' For example, ClimbIndex 1.25 gives m = 0.5 and 1.1 + (1.7 - 1.1) * 0.5 = 1.4.
                returnValue = weight(2) - (weight(2) - weight(3)) * m
            ElseIf ClimbIndex = 1.5 Then
                returnValue = weight(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                m = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 at drag 0 gives m = 0.5 and 1.7 + (2.3 - 1.7) * 0.5 = 2.0.
                returnValue = weight(3) - (weight(3) - weight(4)) * m
            ElseIf ClimbIndex = 2 Then
                returnValue = weight(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                m = (ClimbIndex - 2.0) / 0.5
                returnValue = weight(4) - (weight(4) - weight(5)) * m
            ElseIf ClimbIndex = 2.5 Then
                returnValue = weight(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                m = (ClimbIndex - 2.5) / 0.5
                returnValue = weight(5) - (weight(5) - weight(6)) * m
            ElseIf ClimbIndex = 3.0 Then
                returnValue = weight(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                m = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 at drag 0 gives m = 0.5 and 3.5 + (4.05 - 3.5) * 0.5 = 3.775.
                returnValue = weight(6) - (weight(6) - weight(7)) * m
            ElseIf ClimbIndex = 3.5 Then
                returnValue = weight(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                m = (ClimbIndex - 3.5) / 0.5
                returnValue = weight(7) - (weight(7) - weight(8)) * m
            ElseIf ClimbIndex = 4.0 Then
                returnValue = weight(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                m = (ClimbIndex - 4.0) / 0.5
                ' Climb 4.25 at drag 0 falls in one of the two 0.65-wide intervals. m = 0.5 gives
                ' 4.6 + 0.65 * 0.5 = 4.925.
                returnValue = weight(8) - (weight(8) - weight(9)) * m
            ElseIf ClimbIndex = 4.5 Then
                returnValue = weight(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                m = (ClimbIndex - 4.5) / 0.5
                returnValue = weight(9) - (weight(9) - weight(10)) * m
            ElseIf ClimbIndex = 5.0 Then
                returnValue = weight(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                m = (ClimbIndex - 5.0) / 0.5
                returnValue = weight(10) - (weight(10) - weight(11)) * m
            ElseIf ClimbIndex = 5.5 Then
                returnValue = weight(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                m = (ClimbIndex - 5.5) / 0.5
                ' Climb 5.75 at drag 0 gives m = 0.5 and 6.45 + (7 - 6.45) * 0.5 = 6.725.
                returnValue = weight(11) - (weight(11) - weight(12)) * m
            ElseIf ClimbIndex = 6.0 Then
                returnValue = weight(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                m = (ClimbIndex - 6.0) / 0.5
                returnValue = weight(12) - (weight(12) - weight(13)) * m
            ElseIf ClimbIndex = 6.5 Then
                returnValue = weight(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                m = (ClimbIndex - 6.5) / 0.5
                returnValue = weight(13) - (weight(13) - weight(14)) * m
            ElseIf ClimbIndex = 7.0 Then
                returnValue = weight(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                m = (ClimbIndex - 7.0) / 0.5
                ' Climb 7.25 at drag 0 gives m = 0.5 and 8.2 + (8.75 - 8.2) * 0.5 = 8.475.
                returnValue = weight(14) - (weight(14) - weight(15)) * m
            ElseIf ClimbIndex = 7.5 Then
                returnValue = weight(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                m = (ClimbIndex - 7.5) / 0.5
                returnValue = weight(15) - (weight(15) - weight(16)) * m
            ElseIf ClimbIndex = 8.0 Then
                returnValue = weight(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                m = (ClimbIndex - 8.0) / 0.5
                returnValue = weight(16) - (weight(16) - weight(17)) * m
            ElseIf ClimbIndex = 8.5 Then
                returnValue = weight(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                m = (ClimbIndex - 8.5) / 0.5
                ' This is the last rising interval of the drag-0 curve. Climb 8.75 gives m = 0.5
                ' and 9.9 + (10.5 - 9.9) * 0.5 = 10.2.
                returnValue = weight(17) - (weight(17) - weight(18)) * m
            ElseIf ClimbIndex = 9.0 Then
                returnValue = weight(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                m = (ClimbIndex - 9.0) / 0.5
                ' From index 18 on, every weight entry is 10.5, so this and all later intervals
                ' return 10.5 whatever m is.
                returnValue = weight(18) - (weight(18) - weight(19)) * m
            ElseIf ClimbIndex = 9.5 Then
                returnValue = weight(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                m = (ClimbIndex - 9.5) / 0.5
                returnValue = weight(19) - (weight(19) - weight(20)) * m
            ElseIf ClimbIndex = 10 Then
                ' At climb 10.0, as at every grid point past 9.0, this reads 10.5. These rows
                ' still have to exist, because a climb value whose row is removed matches nothing
                ' and returns 0.
                returnValue = weight(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                m = (ClimbIndex - 10) / 0.5
                returnValue = weight(20) - (weight(20) - weight(21)) * m
            ElseIf ClimbIndex = 10.5 Then
                returnValue = weight(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                m = (ClimbIndex - 10.5) / 0.5
                returnValue = weight(21) - (weight(21) - weight(22)) * m
            ElseIf ClimbIndex = 11 Then
                returnValue = weight(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                m = (ClimbIndex - 11.0) / 0.5
                returnValue = weight(22) - (weight(22) - weight(23)) * m
            ElseIf ClimbIndex = 11.5 Then
                returnValue = weight(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                m = (ClimbIndex - 11.5) / 0.5
                returnValue = weight(23) - (weight(23) - weight(24)) * m
            ElseIf ClimbIndex = 12 Then
                returnValue = weight(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                m = (ClimbIndex - 12.0) / 0.5
                returnValue = weight(24) - (weight(24) - weight(25)) * m
            ElseIf ClimbIndex = 12.5 Then
                returnValue = weight(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                m = (ClimbIndex - 12.5) / 0.5
                ' This is the last interval for drag 0. ClimbIndex 12.9 gives m = 0.8, and both
                ' ends are 10.5, so the result is 10.5.
                returnValue = weight(25) - (weight(25) - weight(26)) * m
            ElseIf ClimbIndex = 13.0 Then
                ' 13.0 is the last grid point. Any climb index above it matches no branch and the
                ' result stays 0.
                returnValue = weight(26)
            End If


        ElseIf DragIndex > 0.0 And DragIndex < 50.0 Then
            ' The span from drag 0 to the next curve at 50 is 50 wide. For example, DragIndex 20
            ' gives x = 0.4. x is 0 on the drag-0 curve and approaches 1 toward the drag-50 curve.
            x = (DragIndex - 0.0) / 50.0
            ' The blend is skipped here, but both weight(0) and weight_afterbb(0) are 0, so
            ' blending would give the same 0.
            If ClimbIndex = 0.0 Then
                returnValue = weight(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' Interpolate receives the lower climb breakpoint, the step of 0.5, and the climb
                ' index. Then come the drag-0 and drag-50 values at the lower breakpoint, the same
                ' pair at the upper breakpoint, and x. Every row below keeps this order: lower
                ' curve before upper curve, lower breakpoint before upper. The breakpoint argument
                ' and both index pairs must move together.
                returnValue = Interpolate(0.0, 0.5, ClimbIndex, weight(0), weight_afterbb(0), weight(1), weight_afterbb(1), x)
            ElseIf ClimbIndex = 0.5 Then
                ' On a climb grid point only the drag blend is needed. For example, DragIndex 20
                ' gives 0.55 + (0.65 - 0.55) * 0.4 = 0.59.
                returnValue = weight(1) + (weight_afterbb(1) - weight(1)) * x
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' The first argument rises by 0.5 from row to row and always equals the climb
                ' value where the row's interval starts. The lower index it pairs with is that
                ' value divided by 0.5, here 0.5 / 0.5 = 1, and the upper index is one more.
                returnValue = Interpolate(0.5, 0.5, ClimbIndex, weight(1), weight_afterbb(1), weight(2), weight_afterbb(2), x)
            ElseIf ClimbIndex = 1 Then
                ' Climb 1.0 at DragIndex 20 (x = 0.4) gives 1.1 + (1.3 - 1.1) * 0.4 = 1.18.
                returnValue = weight(2) + (weight_afterbb(2) - weight(2)) * x
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' x is computed once before this climb chain and is the same for every row in the
                ' band. Only the climb breakpoint and the table indices change from row to row.
                returnValue = Interpolate(1.0, 0.5, ClimbIndex, weight(2), weight_afterbb(2), weight(3), weight_afterbb(3), x)
            ElseIf ClimbIndex = 1.5 Then
                returnValue = weight(3) + (weight_afterbb(3) - weight(3)) * x
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                returnValue = Interpolate(1.5, 0.5, ClimbIndex, weight(3), weight_afterbb(3), weight(4), weight_afterbb(4), x)
            ElseIf ClimbIndex = 2 Then
                returnValue = weight(4) + (weight_afterbb(4) - weight(4)) * x
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                returnValue = Interpolate(2.0, 0.5, ClimbIndex, weight(4), weight_afterbb(4), weight(5), weight_afterbb(5), x)
            ElseIf ClimbIndex = 2.5 Then
                returnValue = weight(5) + (weight_afterbb(5) - weight(5)) * x
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                returnValue = Interpolate(2.5, 0.5, ClimbIndex, weight(5), weight_afterbb(5), weight(6), weight_afterbb(6), x)
            ElseIf ClimbIndex = 3 Then
                ' Climb 3.0 at DragIndex 20 gives 3.5 + (4.5 - 3.5) * 0.4 = 3.9.
                returnValue = weight(6) + (weight_afterbb(6) - weight(6)) * x
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                returnValue = Interpolate(3.0, 0.5, ClimbIndex, weight(6), weight_afterbb(6), weight(7), weight_afterbb(7), x)
            ElseIf ClimbIndex = 3.5 Then
                returnValue = weight(7) + (weight_afterbb(7) - weight(7)) * x
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                returnValue = Interpolate(3.5, 0.5, ClimbIndex, weight(7), weight_afterbb(7), weight(8), weight_afterbb(8), x)
            ElseIf ClimbIndex = 4.0 Then
                returnValue = weight(8) + (weight_afterbb(8) - weight(8)) * x
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                returnValue = Interpolate(4.0, 0.5, ClimbIndex, weight(8), weight_afterbb(8), weight(9), weight_afterbb(9), x)
            ElseIf ClimbIndex = 4.5 Then
                returnValue = weight(9) + (weight_afterbb(9) - weight(9)) * x
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                returnValue = Interpolate(4.5, 0.5, ClimbIndex, weight(9), weight_afterbb(9), weight(10), weight_afterbb(10), x)
            ElseIf ClimbIndex = 5.0 Then
                returnValue = weight(10) + (weight_afterbb(10) - weight(10)) * x
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                returnValue = Interpolate(5.0, 0.5, ClimbIndex, weight(10), weight_afterbb(10), weight(11), weight_afterbb(11), x)
            ElseIf ClimbIndex = 5.5 Then
                returnValue = weight(11) + (weight_afterbb(11) - weight(11)) * x
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                returnValue = Interpolate(5.5, 0.5, ClimbIndex, weight(11), weight_afterbb(11), weight(12), weight_afterbb(12), x)
            ElseIf ClimbIndex = 6.0 Then
                ' Climb 6.0 has the widest positive gap between these two curves, 9.9 - 7 = 2.9.
                ' DragIndex 30 gives x = 0.6 and 7 + 2.9 * 0.6 = 8.74.
                returnValue = weight(12) + (weight_afterbb(12) - weight(12)) * x
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                returnValue = Interpolate(6.0, 0.5, ClimbIndex, weight(12), weight_afterbb(12), weight(13), weight_afterbb(13), x)
            ElseIf ClimbIndex = 6.5 Then
                returnValue = weight(13) + (weight_afterbb(13) - weight(13)) * x
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                returnValue = Interpolate(6.5, 0.5, ClimbIndex, weight(13), weight_afterbb(13), weight(14), weight_afterbb(14), x)
            ElseIf ClimbIndex = 7.0 Then
                returnValue = weight(14) + (weight_afterbb(14) - weight(14)) * x
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                returnValue = Interpolate(7.0, 0.5, ClimbIndex, weight(14), weight_afterbb(14), weight(15), weight_afterbb(15), x)
            ElseIf ClimbIndex = 7.5 Then
                returnValue = weight(15) + (weight_afterbb(15) - weight(15)) * x
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                returnValue = Interpolate(7.5, 0.5, ClimbIndex, weight(15), weight_afterbb(15), weight(16), weight_afterbb(16), x)
            ElseIf ClimbIndex = 8.0 Then
                returnValue = weight(16) + (weight_afterbb(16) - weight(16)) * x
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                returnValue = Interpolate(8.0, 0.5, ClimbIndex, weight(16), weight_afterbb(16), weight(17), weight_afterbb(17), x)
            ElseIf ClimbIndex = 8.5 Then
                ' Here weight(17) and weight_afterbb(17) are both 9.9, so the bracket is 0. Every
                ' DragIndex in this band returns 9.9 at climb 8.5.
                returnValue = weight(17) + (weight_afterbb(17) - weight(17)) * x
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                returnValue = Interpolate(8.5, 0.5, ClimbIndex, weight(17), weight_afterbb(17), weight(18), weight_afterbb(18), x)
            ElseIf ClimbIndex = 9.0 Then
                ' From climb 9.0 up, the drag-50 value of 9.9 is below the drag-0 value of 10.5.
                ' The bracket is -0.6, so the result falls as drag rises: DragIndex 30 gives 10.5
                ' - 0.6 * 0.6 = 10.14.
                returnValue = weight(18) + (weight_afterbb(18) - weight(18)) * x
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                returnValue = Interpolate(9.0, 0.5, ClimbIndex, weight(18), weight_afterbb(18), weight(19), weight_afterbb(19), x)
            ElseIf ClimbIndex = 9.5 Then
                returnValue = weight(19) + (weight_afterbb(19) - weight(19)) * x
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                returnValue = Interpolate(9.5, 0.5, ClimbIndex, weight(19), weight_afterbb(19), weight(20), weight_afterbb(20), x)
            ElseIf ClimbIndex = 10 Then
                returnValue = weight(20) + (weight_afterbb(20) - weight(20)) * x
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                returnValue = Interpolate(10.0, 0.5, ClimbIndex, weight(20), weight_afterbb(20), weight(21), weight_afterbb(21), x)
            ElseIf ClimbIndex = 10.5 Then
                returnValue = weight(21) + (weight_afterbb(21) - weight(21)) * x
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                returnValue = Interpolate(10.5, 0.5, ClimbIndex, weight(21), weight_afterbb(21), weight(22), weight_afterbb(22), x)
            ElseIf ClimbIndex = 11 Then
                returnValue = weight(22) + (weight_afterbb(22) - weight(22)) * x
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                returnValue = Interpolate(11.0, 0.5, ClimbIndex, weight(22), weight_afterbb(22), weight(23), weight_afterbb(23), x)
            ElseIf ClimbIndex = 11.5 Then
                returnValue = weight(23) + (weight_afterbb(23) - weight(23)) * x
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                returnValue = Interpolate(11.5, 0.5, ClimbIndex, weight(23), weight_afterbb(23), weight(24), weight_afterbb(24), x)
            ElseIf ClimbIndex = 12.0 Then
                returnValue = weight(24) + (weight_afterbb(24) - weight(24)) * x
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                returnValue = Interpolate(12.0, 0.5, ClimbIndex, weight(24), weight_afterbb(24), weight(25), weight_afterbb(25), x)
            ElseIf ClimbIndex = 12.5 Then
                returnValue = weight(25) + (weight_afterbb(25) - weight(25)) * x
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                returnValue = Interpolate(12.5, 0.5, ClimbIndex, weight(25), weight_afterbb(25), weight(26), weight_afterbb(26), x)
            ElseIf ClimbIndex = 13.0 Then
                ' This row uses the same -0.6 bracket as climb 9.0. DragIndex 49.9 gives x = 0.998
                ' and about 9.901, which approaches the 9.9 that exactly drag 50 returns.
                returnValue = weight(26) + (weight_afterbb(26) - weight(26)) * x
            End If


        ElseIf DragIndex = 50.0 Then
            ' At exactly drag 50 only weight_afterbb is read. The same table is the upper curve
            ' just below 50 and the lower curve just above it, so results meet at 50 from both
            ' sides.
            If ClimbIndex = 0.0 Then
                returnValue = weight_afterbb(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                m = (ClimbIndex - 0.0) / 0.5
                returnValue = weight_afterbb(0) - (weight_afterbb(0) - weight_afterbb(1)) * m
            ElseIf ClimbIndex = 0.5 Then
                ' Climb 0.5 at drag 50 reads 0.65. The 0 to 50 band gives 0.55 + 0.1 * x at this
                ' grid point, which tends to this 0.65 as DragIndex nears 50.
                returnValue = weight_afterbb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                m = (ClimbIndex - 0.5) / 0.5
                returnValue = weight_afterbb(1) - (weight_afterbb(1) - weight_afterbb(2)) * m
            ElseIf ClimbIndex = 1 Then
                returnValue = weight_afterbb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                m = (ClimbIndex - 1.0) / 0.5
                ' Climb 1.25 at drag 50 gives m = 0.5 and 1.3 + (2.1 - 1.3) * 0.5 = 1.7.
                returnValue = weight_afterbb(2) - (weight_afterbb(2) - weight_afterbb(3)) * m
            ElseIf ClimbIndex = 1.5 Then
                returnValue = weight_afterbb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                m = (ClimbIndex - 1.5) / 0.5
                returnValue = weight_afterbb(3) - (weight_afterbb(3) - weight_afterbb(4)) * m
            ElseIf ClimbIndex = 2 Then
                returnValue = weight_afterbb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                m = (ClimbIndex - 2.0) / 0.5
                ' For example, ClimbIndex 2.2 gives m = 0.4 and 2.9 + (3.7 - 2.9) * 0.4 = 3.22.
                returnValue = weight_afterbb(4) - (weight_afterbb(4) - weight_afterbb(5)) * m
            ElseIf ClimbIndex = 2.5 Then
                returnValue = weight_afterbb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                m = (ClimbIndex - 2.5) / 0.5
                returnValue = weight_afterbb(5) - (weight_afterbb(5) - weight_afterbb(6)) * m
            ElseIf ClimbIndex = 3.0 Then
                returnValue = weight_afterbb(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                m = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 at drag 50 gives m = 0.5 and 4.5 + (5.35 - 4.5) * 0.5 = 4.925. That
                ' is the same value drag 0 gives one full unit of climb higher.
                returnValue = weight_afterbb(6) - (weight_afterbb(6) - weight_afterbb(7)) * m
            ElseIf ClimbIndex = 3.5 Then
                returnValue = weight_afterbb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                m = (ClimbIndex - 3.5) / 0.5
                returnValue = weight_afterbb(7) - (weight_afterbb(7) - weight_afterbb(8)) * m
            ElseIf ClimbIndex = 4.0 Then
                returnValue = weight_afterbb(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                m = (ClimbIndex - 4.0) / 0.5
                returnValue = weight_afterbb(8) - (weight_afterbb(8) - weight_afterbb(9)) * m
            ElseIf ClimbIndex = 4.5 Then
                returnValue = weight_afterbb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                m = (ClimbIndex - 4.5) / 0.5
                returnValue = weight_afterbb(9) - (weight_afterbb(9) - weight_afterbb(10)) * m
            ElseIf ClimbIndex = 5.0 Then
                returnValue = weight_afterbb(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                m = (ClimbIndex - 5.0) / 0.5
                returnValue = weight_afterbb(10) - (weight_afterbb(10) - weight_afterbb(11)) * m
            ElseIf ClimbIndex = 5.5 Then
                returnValue = weight_afterbb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                m = (ClimbIndex - 5.5) / 0.5
                ' This is the last rising interval at drag 50. Climb 5.75 gives m = 0.5 and 8.95 +
                ' (9.9 - 8.95) * 0.5 = 9.425.
                returnValue = weight_afterbb(11) - (weight_afterbb(11) - weight_afterbb(12)) * m
            ElseIf ClimbIndex = 6.0 Then
                ' Climb 6.0 is the first grid point where drag 50 reads its 9.9 ceiling. Below it
                ' the 0.95 steps still apply.
                returnValue = weight_afterbb(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                m = (ClimbIndex - 6.0) / 0.5
                ' weight_afterbb is 9.9 from index 12 on, so this and all later intervals return
                ' 9.9.
                returnValue = weight_afterbb(12) - (weight_afterbb(12) - weight_afterbb(13)) * m
            ElseIf ClimbIndex = 6.5 Then
                returnValue = weight_afterbb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                m = (ClimbIndex - 6.5) / 0.5
                returnValue = weight_afterbb(13) - (weight_afterbb(13) - weight_afterbb(14)) * m
            ElseIf ClimbIndex = 7.0 Then
                returnValue = weight_afterbb(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                m = (ClimbIndex - 7.0) / 0.5
                returnValue = weight_afterbb(14) - (weight_afterbb(14) - weight_afterbb(15)) * m
            ElseIf ClimbIndex = 7.5 Then
                returnValue = weight_afterbb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                m = (ClimbIndex - 7.5) / 0.5
                returnValue = weight_afterbb(15) - (weight_afterbb(15) - weight_afterbb(16)) * m
            ElseIf ClimbIndex = 8.0 Then
                returnValue = weight_afterbb(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                m = (ClimbIndex - 8.0) / 0.5
                returnValue = weight_afterbb(16) - (weight_afterbb(16) - weight_afterbb(17)) * m
            ElseIf ClimbIndex = 8.5 Then
                returnValue = weight_afterbb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                m = (ClimbIndex - 8.5) / 0.5
                returnValue = weight_afterbb(17) - (weight_afterbb(17) - weight_afterbb(18)) * m
            ElseIf ClimbIndex = 9.0 Then
                returnValue = weight_afterbb(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                m = (ClimbIndex - 9.0) / 0.5
                returnValue = weight_afterbb(18) - (weight_afterbb(18) - weight_afterbb(19)) * m
            ElseIf ClimbIndex = 9.5 Then
                returnValue = weight_afterbb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                m = (ClimbIndex - 9.5) / 0.5
                returnValue = weight_afterbb(19) - (weight_afterbb(19) - weight_afterbb(20)) * m
            ElseIf ClimbIndex = 10 Then
                returnValue = weight_afterbb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                m = (ClimbIndex - 10) / 0.5
                returnValue = weight_afterbb(20) - (weight_afterbb(20) - weight_afterbb(21)) * m
            ElseIf ClimbIndex = 10.5 Then
                returnValue = weight_afterbb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                m = (ClimbIndex - 10.5) / 0.5
                returnValue = weight_afterbb(21) - (weight_afterbb(21) - weight_afterbb(22)) * m
            ElseIf ClimbIndex = 11 Then
                returnValue = weight_afterbb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                m = (ClimbIndex - 11.0) / 0.5
                returnValue = weight_afterbb(22) - (weight_afterbb(22) - weight_afterbb(23)) * m
            ElseIf ClimbIndex = 11.5 Then
                returnValue = weight_afterbb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                m = (ClimbIndex - 11.5) / 0.5
                returnValue = weight_afterbb(23) - (weight_afterbb(23) - weight_afterbb(24)) * m
            ElseIf ClimbIndex = 12 Then
                returnValue = weight_afterbb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                m = (ClimbIndex - 12.0) / 0.5
                returnValue = weight_afterbb(24) - (weight_afterbb(24) - weight_afterbb(25)) * m
            ElseIf ClimbIndex = 12.5 Then
                returnValue = weight_afterbb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                m = (ClimbIndex - 12.5) / 0.5
                returnValue = weight_afterbb(25) - (weight_afterbb(25) - weight_afterbb(26)) * m
            ElseIf ClimbIndex = 13.0 Then
                ' Climb 13.0 at drag 50 reads 9.9, which is 0.6 below the 10.5 that drag 0 returns
                ' at the same climb.
                returnValue = weight_afterbb(26)
            End If


        ElseIf DragIndex > 50.0 And DragIndex < 100.0 Then
            ' The span from 50 to 100 is 50 wide. For example, DragIndex 75 gives x = 0.5.
            x = (DragIndex - 50.0) / 50.0

            ' weight_afterbb(0) and tas(0) are both 0, so the result is the same as a blend.
            If ClimbIndex = 0.0 Then
                returnValue = weight_afterbb(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The lower curve here is weight_afterbb (drag 50) and the upper curve is tas
                ' (drag 100). The argument order follows the drag 0 to 50 band.
                returnValue = Interpolate(0.0, 0.5, ClimbIndex, weight_afterbb(0), tas(0), weight_afterbb(1), tas(1), x)
            ElseIf ClimbIndex = 0.5 Then
                ' Climb 0.5 at DragIndex 75 (x = 0.5) gives 0.65 + (0.75 - 0.65) * 0.5 = 0.7.
                returnValue = weight_afterbb(1) + (tas(1) - weight_afterbb(1)) * x
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                returnValue = Interpolate(0.5, 0.5, ClimbIndex, weight_afterbb(1), tas(1), weight_afterbb(2), tas(2), x)
            ElseIf ClimbIndex = 1 Then
                returnValue = weight_afterbb(2) + (tas(2) - weight_afterbb(2)) * x
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                returnValue = Interpolate(1.0, 0.5, ClimbIndex, weight_afterbb(2), tas(2), weight_afterbb(3), tas(3), x)
            ElseIf ClimbIndex = 1.5 Then
                ' Climb 1.5 at DragIndex 75 gives 2.1 + (2.45 - 2.1) * 0.5 = 2.275.
                returnValue = weight_afterbb(3) + (tas(3) - weight_afterbb(3)) * x
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                returnValue = Interpolate(1.5, 0.5, ClimbIndex, weight_afterbb(3), tas(3), weight_afterbb(4), tas(4), x)
            ElseIf ClimbIndex = 2 Then
                ' For example, DragIndex 75 at climb 2.0 gives 2.9 + (3.4 - 2.9) * 0.5 = 3.15.
                returnValue = weight_afterbb(4) + (tas(4) - weight_afterbb(4)) * x
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                returnValue = Interpolate(2.0, 0.5, ClimbIndex, weight_afterbb(4), tas(4), weight_afterbb(5), tas(5), x)
            ElseIf ClimbIndex = 2.5 Then
                returnValue = weight_afterbb(5) + (tas(5) - weight_afterbb(5)) * x
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                returnValue = Interpolate(2.5, 0.5, ClimbIndex, weight_afterbb(5), tas(5), weight_afterbb(6), tas(6), x)
            ElseIf ClimbIndex = 3 Then
                returnValue = weight_afterbb(6) + (tas(6) - weight_afterbb(6)) * x
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                returnValue = Interpolate(3.0, 0.5, ClimbIndex, weight_afterbb(6), tas(6), weight_afterbb(7), tas(7), x)
            ElseIf ClimbIndex = 3.5 Then
                ' Climb 3.5 at DragIndex 75 gives 5.35 + (7.1 - 5.35) * 0.5 = 6.225.
                returnValue = weight_afterbb(7) + (tas(7) - weight_afterbb(7)) * x
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                returnValue = Interpolate(3.5, 0.5, ClimbIndex, weight_afterbb(7), tas(7), weight_afterbb(8), tas(8), x)
            ElseIf ClimbIndex = 4.0 Then
                returnValue = weight_afterbb(8) + (tas(8) - weight_afterbb(8)) * x
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                returnValue = Interpolate(4.0, 0.5, ClimbIndex, weight_afterbb(8), tas(8), weight_afterbb(9), tas(9), x)
            ElseIf ClimbIndex = 4.5 Then
                returnValue = weight_afterbb(9) + (tas(9) - weight_afterbb(9)) * x
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                returnValue = Interpolate(4.5, 0.5, ClimbIndex, weight_afterbb(9), tas(9), weight_afterbb(10), tas(10), x)
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 has the widest gap between the drag-50 and drag-100 curves, 11.4 - 8 =
                ' 3.4. DragIndex 75 gives 8 + 3.4 * 0.5 = 9.7.
                returnValue = weight_afterbb(10) + (tas(10) - weight_afterbb(10)) * x
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                returnValue = Interpolate(5.0, 0.5, ClimbIndex, weight_afterbb(10), tas(10), weight_afterbb(11), tas(11), x)
            ElseIf ClimbIndex = 5.5 Then
                returnValue = weight_afterbb(11) + (tas(11) - weight_afterbb(11)) * x
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                returnValue = Interpolate(5.5, 0.5, ClimbIndex, weight_afterbb(11), tas(11), weight_afterbb(12), tas(12), x)
            ElseIf ClimbIndex = 6.0 Then
                ' Both curves are flat from here on, so this grid point and every later one return
                ' 9.9 + 1.5 * x. DragIndex 60 gives x = 0.2 and 10.2.
                returnValue = weight_afterbb(12) + (tas(12) - weight_afterbb(12)) * x
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                returnValue = Interpolate(6.0, 0.5, ClimbIndex, weight_afterbb(12), tas(12), weight_afterbb(13), tas(13), x)
            ElseIf ClimbIndex = 6.5 Then
                returnValue = weight_afterbb(13) + (tas(13) - weight_afterbb(13)) * x
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                returnValue = Interpolate(6.5, 0.5, ClimbIndex, weight_afterbb(13), tas(13), weight_afterbb(14), tas(14), x)
            ElseIf ClimbIndex = 7.0 Then
                returnValue = weight_afterbb(14) + (tas(14) - weight_afterbb(14)) * x
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                returnValue = Interpolate(7.0, 0.5, ClimbIndex, weight_afterbb(14), tas(14), weight_afterbb(15), tas(15), x)
            ElseIf ClimbIndex = 7.5 Then
                returnValue = weight_afterbb(15) + (tas(15) - weight_afterbb(15)) * x
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                returnValue = Interpolate(7.5, 0.5, ClimbIndex, weight_afterbb(15), tas(15), weight_afterbb(16), tas(16), x)
            ElseIf ClimbIndex = 8.0 Then
                returnValue = weight_afterbb(16) + (tas(16) - weight_afterbb(16)) * x
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                returnValue = Interpolate(8.0, 0.5, ClimbIndex, weight_afterbb(16), tas(16), weight_afterbb(17), tas(17), x)
            ElseIf ClimbIndex = 8.5 Then
                returnValue = weight_afterbb(17) + (tas(17) - weight_afterbb(17)) * x
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                returnValue = Interpolate(8.5, 0.5, ClimbIndex, weight_afterbb(17), tas(17), weight_afterbb(18), tas(18), x)
            ElseIf ClimbIndex = 9.0 Then
                returnValue = weight_afterbb(18) + (tas(18) - weight_afterbb(18)) * x
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                returnValue = Interpolate(9.0, 0.5, ClimbIndex, weight_afterbb(18), tas(18), weight_afterbb(19), tas(19), x)
            ElseIf ClimbIndex = 9.5 Then
                returnValue = weight_afterbb(19) + (tas(19) - weight_afterbb(19)) * x
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                returnValue = Interpolate(9.5, 0.5, ClimbIndex, weight_afterbb(19), tas(19), weight_afterbb(20), tas(20), x)
            ElseIf ClimbIndex = 10 Then
                returnValue = weight_afterbb(20) + (tas(20) - weight_afterbb(20)) * x
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                returnValue = Interpolate(10.0, 0.5, ClimbIndex, weight_afterbb(20), tas(20), weight_afterbb(21), tas(21), x)
            ElseIf ClimbIndex = 10.5 Then
                returnValue = weight_afterbb(21) + (tas(21) - weight_afterbb(21)) * x
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                returnValue = Interpolate(10.5, 0.5, ClimbIndex, weight_afterbb(21), tas(21), weight_afterbb(22), tas(22), x)
            ElseIf ClimbIndex = 11 Then
                returnValue = weight_afterbb(22) + (tas(22) - weight_afterbb(22)) * x
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                returnValue = Interpolate(11.0, 0.5, ClimbIndex, weight_afterbb(22), tas(22), weight_afterbb(23), tas(23), x)
            ElseIf ClimbIndex = 11.5 Then
                returnValue = weight_afterbb(23) + (tas(23) - weight_afterbb(23)) * x
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                returnValue = Interpolate(11.5, 0.5, ClimbIndex, weight_afterbb(23), tas(23), weight_afterbb(24), tas(24), x)
            ElseIf ClimbIndex = 12.0 Then
                returnValue = weight_afterbb(24) + (tas(24) - weight_afterbb(24)) * x
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                returnValue = Interpolate(12.0, 0.5, ClimbIndex, weight_afterbb(24), tas(24), weight_afterbb(25), tas(25), x)
            ElseIf ClimbIndex = 12.5 Then
                returnValue = weight_afterbb(25) + (tas(25) - weight_afterbb(25)) * x
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                returnValue = Interpolate(12.5, 0.5, ClimbIndex, weight_afterbb(25), tas(25), weight_afterbb(26), tas(26), x)
            ElseIf ClimbIndex = 13.0 Then
                ' DragIndex 99 gives x = 0.98 and 9.9 + 1.5 * 0.98 = 11.37, which approaches the
                ' 11.4 read at exactly drag 100.
                returnValue = weight_afterbb(26) + (tas(26) - weight_afterbb(26)) * x
            End If

        ElseIf DragIndex = 100.0 Then

            ' At exactly drag 100 only tas is read. tas is also the upper curve for 50 to 100 and
            ' the lower curve for 100 to 150.
            If ClimbIndex = 0.0 Then
                returnValue = tas(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                m = (ClimbIndex - 0.0) / 0.5
                returnValue = tas(0) - (tas(0) - tas(1)) * m
            ElseIf ClimbIndex = 0.5 Then
                returnValue = tas(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                m = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 at drag 100 gives m = 0.5 and 0.75 + (1.5 - 0.75) * 0.5 = 1.125.
                returnValue = tas(1) - (tas(1) - tas(2)) * m
            ElseIf ClimbIndex = 1 Then
                returnValue = tas(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                m = (ClimbIndex - 1.0) / 0.5
                returnValue = tas(2) - (tas(2) - tas(3)) * m
            ElseIf ClimbIndex = 1.5 Then
                returnValue = tas(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                m = (ClimbIndex - 1.5) / 0.5
                returnValue = tas(3) - (tas(3) - tas(4)) * m
            ElseIf ClimbIndex = 2 Then
                returnValue = tas(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                m = (ClimbIndex - 2.0) / 0.5
                ' For example, ClimbIndex 2.25 gives m = 0.5 and 3.4 + (4.5 - 3.4) * 0.5 = 3.95.
                returnValue = tas(4) - (tas(4) - tas(5)) * m
            ElseIf ClimbIndex = 2.5 Then
                returnValue = tas(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                m = (ClimbIndex - 2.5) / 0.5
                returnValue = tas(5) - (tas(5) - tas(6)) * m
            ElseIf ClimbIndex = 3.0 Then
                returnValue = tas(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                m = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 at drag 100 gives m = 0.5 and 5.8 + (7.1 - 5.8) * 0.5 = 6.45.
                returnValue = tas(6) - (tas(6) - tas(7)) * m
            ElseIf ClimbIndex = 3.5 Then
                returnValue = tas(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                m = (ClimbIndex - 3.5) / 0.5
                returnValue = tas(7) - (tas(7) - tas(8)) * m
            ElseIf ClimbIndex = 4.0 Then
                returnValue = tas(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                m = (ClimbIndex - 4.0) / 0.5
                returnValue = tas(8) - (tas(8) - tas(9)) * m
            ElseIf ClimbIndex = 4.5 Then
                returnValue = tas(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                m = (ClimbIndex - 4.5) / 0.5
                ' This is the last rising interval at drag 100. Climb 4.75 gives m = 0.5 and 9.9 +
                ' (11.4 - 9.9) * 0.5 = 10.65.
                returnValue = tas(9) - (tas(9) - tas(10)) * m
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 is the first grid point where drag 100 reads 11.4. Below it the 1.5
                ' steps still apply.
                returnValue = tas(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                m = (ClimbIndex - 5.0) / 0.5
                ' tas is 11.4 from index 10 on, so every climb index from 5.0 to 13.0 returns 11.4
                ' at drag 100.
                returnValue = tas(10) - (tas(10) - tas(11)) * m
            ElseIf ClimbIndex = 5.5 Then
                returnValue = tas(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                m = (ClimbIndex - 5.5) / 0.5
                returnValue = tas(11) - (tas(11) - tas(12)) * m
            ElseIf ClimbIndex = 6.0 Then
                returnValue = tas(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                m = (ClimbIndex - 6.0) / 0.5
                returnValue = tas(12) - (tas(12) - tas(13)) * m
            ElseIf ClimbIndex = 6.5 Then
                returnValue = tas(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                m = (ClimbIndex - 6.5) / 0.5
                returnValue = tas(13) - (tas(13) - tas(14)) * m
            ElseIf ClimbIndex = 7.0 Then
                returnValue = tas(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                m = (ClimbIndex - 7.0) / 0.5
                returnValue = tas(14) - (tas(14) - tas(15)) * m
            ElseIf ClimbIndex = 7.5 Then
                returnValue = tas(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                m = (ClimbIndex - 7.5) / 0.5
                returnValue = tas(15) - (tas(15) - tas(16)) * m
            ElseIf ClimbIndex = 8.0 Then
                returnValue = tas(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                m = (ClimbIndex - 8.0) / 0.5
                returnValue = tas(16) - (tas(16) - tas(17)) * m
            ElseIf ClimbIndex = 8.5 Then
                returnValue = tas(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                m = (ClimbIndex - 8.5) / 0.5
                returnValue = tas(17) - (tas(17) - tas(18)) * m
            ElseIf ClimbIndex = 9.0 Then
                returnValue = tas(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                m = (ClimbIndex - 9.0) / 0.5
                returnValue = tas(18) - (tas(18) - tas(19)) * m
            ElseIf ClimbIndex = 9.5 Then
                returnValue = tas(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                m = (ClimbIndex - 9.5) / 0.5
                returnValue = tas(19) - (tas(19) - tas(20)) * m
            ElseIf ClimbIndex = 10 Then
                returnValue = tas(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                m = (ClimbIndex - 10) / 0.5
                returnValue = tas(20) - (tas(20) - tas(21)) * m
            ElseIf ClimbIndex = 10.5 Then
                returnValue = tas(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                m = (ClimbIndex - 10.5) / 0.5
                returnValue = tas(21) - (tas(21) - tas(22)) * m
            ElseIf ClimbIndex = 11 Then
                returnValue = tas(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                m = (ClimbIndex - 11.0) / 0.5
                returnValue = tas(22) - (tas(22) - tas(23)) * m
            ElseIf ClimbIndex = 11.5 Then
                returnValue = tas(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                m = (ClimbIndex - 11.5) / 0.5
                returnValue = tas(23) - (tas(23) - tas(24)) * m
            ElseIf ClimbIndex = 12 Then
                returnValue = tas(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                m = (ClimbIndex - 12.0) / 0.5
                returnValue = tas(24) - (tas(24) - tas(25)) * m
            ElseIf ClimbIndex = 12.5 Then
                returnValue = tas(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                m = (ClimbIndex - 12.5) / 0.5
                returnValue = tas(25) - (tas(25) - tas(26)) * m
            ElseIf ClimbIndex = 13.0 Then
                ' Climb 13.0 at drag 100 reads 11.4, compared with 9.9 at drag 50 and 10.5 at drag
                ' 0 for the same climb.
                returnValue = tas(26)
            End If

        ElseIf DragIndex > 100.0 And DragIndex < 150.0 Then

            ' The span from 100 to 150 is 50 wide. For example, DragIndex 120 gives x = 0.4.
            x = (DragIndex - 100.0) / 50.0

            ' This climb chain repeats the one in the 50 to 100 band row for row, with tas as the
            ' lower curve and tas_afterbb as the upper one. A change to the climb grid has to be
            ' made in every band's chain to stay consistent.
            If ClimbIndex = 0.0 Then
                returnValue = tas(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The lower curve is tas (drag 100) and the upper curve is tas_afterbb (drag 150).
                returnValue = Interpolate(0.0, 0.5, ClimbIndex, tas(0), tas_afterbb(0), tas(1), tas_afterbb(1), x)
            ElseIf ClimbIndex = 0.5 Then
                ' Climb 0.5 at DragIndex 120 (x = 0.4) gives 0.75 + (0.95 - 0.75) * 0.4 = 0.83.
                returnValue = tas(1) + (tas_afterbb(1) - tas(1)) * x
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                returnValue = Interpolate(0.5, 0.5, ClimbIndex, tas(1), tas_afterbb(1), tas(2), tas_afterbb(2), x)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 at DragIndex 120 gives 1.5 + (1.7 - 1.5) * 0.4 = 1.58.
                returnValue = tas(2) + (tas_afterbb(2) - tas(2)) * x
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                returnValue = Interpolate(1.0, 0.5, ClimbIndex, tas(2), tas_afterbb(2), tas(3), tas_afterbb(3), x)
            ElseIf ClimbIndex = 1.5 Then
                returnValue = tas(3) + (tas_afterbb(3) - tas(3)) * x
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                returnValue = Interpolate(1.5, 0.5, ClimbIndex, tas(3), tas_afterbb(3), tas(4), tas_afterbb(4), x)
            ElseIf ClimbIndex = 2.0 Then
                ' Climb 2.0 at DragIndex 120 gives 3.4 + (4 - 3.4) * 0.4 = 3.64.
                returnValue = tas(4) + (tas_afterbb(4) - tas(4)) * x
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                returnValue = Interpolate(2.0, 0.5, ClimbIndex, tas(4), tas_afterbb(4), tas(5), tas_afterbb(5), x)
            ElseIf ClimbIndex = 2.5 Then
                returnValue = tas(5) + (tas_afterbb(5) - tas(5)) * x
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                returnValue = Interpolate(2.5, 0.5, ClimbIndex, tas(5), tas_afterbb(5), tas(6), tas_afterbb(6), x)
            ElseIf ClimbIndex = 3.0 Then
                returnValue = tas(6) + (tas_afterbb(6) - tas(6)) * x
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                returnValue = Interpolate(3.0, 0.5, ClimbIndex, tas(6), tas_afterbb(6), tas(7), tas_afterbb(7), x)
            ElseIf ClimbIndex = 3.5 Then
                ' Climb 3.5 at DragIndex 120 gives 7.1 + (8.5 - 7.1) * 0.4 = 7.66.
                returnValue = tas(7) + (tas_afterbb(7) - tas(7)) * x
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                returnValue = Interpolate(3.5, 0.5, ClimbIndex, tas(7), tas_afterbb(7), tas(8), tas_afterbb(8), x)
            ElseIf ClimbIndex = 4.0 Then
                ' For example, DragIndex 120 at climb 4.0 gives 8.4 + (11.8 - 8.4) * 0.4 = 9.76.
                returnValue = tas(8) + (tas_afterbb(8) - tas(8)) * x
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                returnValue = Interpolate(4.0, 0.5, ClimbIndex, tas(8), tas_afterbb(8), tas(9), tas_afterbb(9), x)
            ElseIf ClimbIndex = 4.5 Then
                ' At climb 4.5 the gap narrows to 11.8 - 9.9 = 1.9. DragIndex 120 gives 9.9 + 1.9
                ' * 0.4 = 10.66.
                returnValue = tas(9) + (tas_afterbb(9) - tas(9)) * x
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                returnValue = Interpolate(4.5, 0.5, ClimbIndex, tas(9), tas_afterbb(9), tas(10), tas_afterbb(10), x)
            ElseIf ClimbIndex = 5.0 Then
                ' Both curves are flat from here on, so grid points give 11.4 + 0.4 * x. DragIndex
                ' 120 gives 11.56.
                returnValue = tas(10) + (tas_afterbb(10) - tas(10)) * x
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                returnValue = Interpolate(5.0, 0.5, ClimbIndex, tas(10), tas_afterbb(10), tas(11), tas_afterbb(11), x)
            ElseIf ClimbIndex = 5.5 Then
                returnValue = tas(11) + (tas_afterbb(11) - tas(11)) * x
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                returnValue = Interpolate(5.5, 0.5, ClimbIndex, tas(11), tas_afterbb(11), tas(12), tas_afterbb(12), x)
            ElseIf ClimbIndex = 6.0 Then
                returnValue = tas(12) + (tas_afterbb(12) - tas(12)) * x
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                returnValue = Interpolate(6.0, 0.5, ClimbIndex, tas(12), tas_afterbb(12), tas(13), tas_afterbb(13), x)
            ElseIf ClimbIndex = 6.5 Then
                returnValue = tas(13) + (tas_afterbb(13) - tas(13)) * x
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                returnValue = Interpolate(6.5, 0.5, ClimbIndex, tas(13), tas_afterbb(13), tas(14), tas_afterbb(14), x)
            ElseIf ClimbIndex = 7.0 Then
                returnValue = tas(14) + (tas_afterbb(14) - tas(14)) * x
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                returnValue = Interpolate(7.0, 0.5, ClimbIndex, tas(14), tas_afterbb(14), tas(15), tas_afterbb(15), x)
            ElseIf ClimbIndex = 7.5 Then
                returnValue = tas(15) + (tas_afterbb(15) - tas(15)) * x
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                returnValue = Interpolate(7.5, 0.5, ClimbIndex, tas(15), tas_afterbb(15), tas(16), tas_afterbb(16), x)
            ElseIf ClimbIndex = 8.0 Then
                returnValue = tas(16) + (tas_afterbb(16) - tas(16)) * x
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                returnValue = Interpolate(8.0, 0.5, ClimbIndex, tas(16), tas_afterbb(16), tas(17), tas_afterbb(17), x)
            ElseIf ClimbIndex = 8.5 Then
                returnValue = tas(17) + (tas_afterbb(17) - tas(17)) * x
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                returnValue = Interpolate(8.5, 0.5, ClimbIndex, tas(17), tas_afterbb(17), tas(18), tas_afterbb(18), x)
            ElseIf ClimbIndex = 9.0 Then
                returnValue = tas(18) + (tas_afterbb(18) - tas(18)) * x
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                returnValue = Interpolate(9.0, 0.5, ClimbIndex, tas(18), tas_afterbb(18), tas(19), tas_afterbb(19), x)
            ElseIf ClimbIndex = 9.5 Then
                returnValue = tas(19) + (tas_afterbb(19) - tas(19)) * x
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                returnValue = Interpolate(9.5, 0.5, ClimbIndex, tas(19), tas_afterbb(19), tas(20), tas_afterbb(20), x)
            ElseIf ClimbIndex = 10 Then
                returnValue = tas(20) + (tas_afterbb(20) - tas(20)) * x
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                returnValue = Interpolate(10.0, 0.5, ClimbIndex, tas(20), tas_afterbb(20), tas(21), tas_afterbb(21), x)
            ElseIf ClimbIndex = 10.5 Then
                returnValue = tas(21) + (tas_afterbb(21) - tas(21)) * x
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                returnValue = Interpolate(10.5, 0.5, ClimbIndex, tas(21), tas_afterbb(21), tas(22), tas_afterbb(22), x)
            ElseIf ClimbIndex = 11 Then
                returnValue = tas(22) + (tas_afterbb(22) - tas(22)) * x
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                returnValue = Interpolate(11.0, 0.5, ClimbIndex, tas(22), tas_afterbb(22), tas(23), tas_afterbb(23), x)
            ElseIf ClimbIndex = 11.5 Then
                returnValue = tas(23) + (tas_afterbb(23) - tas(23)) * x
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                returnValue = Interpolate(11.5, 0.5, ClimbIndex, tas(23), tas_afterbb(23), tas(24), tas_afterbb(24), x)
            ElseIf ClimbIndex = 12.0 Then
                returnValue = tas(24) + (tas_afterbb(24) - tas(24)) * x
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                returnValue = Interpolate(12.0, 0.5, ClimbIndex, tas(24), tas_afterbb(24), tas(25), tas_afterbb(25), x)
            ElseIf ClimbIndex = 12.5 Then
                returnValue = tas(25) + (tas_afterbb(25) - tas(25)) * x
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ' For this row both breakpoint pairs come from the flat part of the curves: 11.4
                ' for tas and 11.8 for tas_afterbb, at index 25 and at index 26.
                returnValue = Interpolate(12.5, 0.5, ClimbIndex, tas(25), tas_afterbb(25), tas(26), tas_afterbb(26), x)
            ElseIf ClimbIndex = 13.0 Then
                ' DragIndex 149 gives x = 0.98 and 11.4 + 0.4 * 0.98 = 11.792, which approaches
                ' the 11.8 read at exactly drag 150.
                returnValue = tas(26) + (tas_afterbb(26) - tas(26)) * x
            End If

        ElseIf DragIndex = 150.0 Then
            ' At exactly drag 150 only tas_afterbb is read. It is shared with the bands 100 to 150
            ' and 150 to 200.
            If ClimbIndex = 0.0 Then
                returnValue = tas_afterbb(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                m = (ClimbIndex - 0.0) / 0.5
                returnValue = tas_afterbb(0) - (tas_afterbb(0) - tas_afterbb(1)) * m
            ElseIf ClimbIndex = 0.5 Then
                returnValue = tas_afterbb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                m = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 at drag 150 gives m = 0.5 and 0.95 + (1.7 - 0.95) * 0.5 = 1.325.
                returnValue = tas_afterbb(1) - (tas_afterbb(1) - tas_afterbb(2)) * m
            ElseIf ClimbIndex = 1 Then
                returnValue = tas_afterbb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                m = (ClimbIndex - 1.0) / 0.5
                ' Climb 1.25 at drag 150 gives m = 0.5 and 1.7 + (2.85 - 1.7) * 0.5 = 2.275.
                returnValue = tas_afterbb(2) - (tas_afterbb(2) - tas_afterbb(3)) * m
            ElseIf ClimbIndex = 1.5 Then
                returnValue = tas_afterbb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                m = (ClimbIndex - 1.5) / 0.5
                returnValue = tas_afterbb(3) - (tas_afterbb(3) - tas_afterbb(4)) * m
            ElseIf ClimbIndex = 2 Then
                returnValue = tas_afterbb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                m = (ClimbIndex - 2.0) / 0.5
                returnValue = tas_afterbb(4) - (tas_afterbb(4) - tas_afterbb(5)) * m
            ElseIf ClimbIndex = 2.5 Then
                returnValue = tas_afterbb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                m = (ClimbIndex - 2.5) / 0.5
                ' Climb 2.75 at drag 150 gives m = 0.5 and 5.3 + (6.8 - 5.3) * 0.5 = 6.05.
                returnValue = tas_afterbb(5) - (tas_afterbb(5) - tas_afterbb(6)) * m
            ElseIf ClimbIndex = 3.0 Then
                returnValue = tas_afterbb(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                m = (ClimbIndex - 3.0) / 0.5
                returnValue = tas_afterbb(6) - (tas_afterbb(6) - tas_afterbb(7)) * m
            ElseIf ClimbIndex = 3.5 Then
                returnValue = tas_afterbb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                m = (ClimbIndex - 3.5) / 0.5
                ' For example, ClimbIndex 3.75 gives m = 0.5 and 8.5 + (11.8 - 8.5) * 0.5 = 10.15.
                returnValue = tas_afterbb(7) - (tas_afterbb(7) - tas_afterbb(8)) * m
            ElseIf ClimbIndex = 4.0 Then
                ' Climb 4.0 is the first grid point where drag 150 reads 11.8. All later grid
                ' points and intervals at this drag give the same value.
                returnValue = tas_afterbb(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                m = (ClimbIndex - 4.0) / 0.5
                returnValue = tas_afterbb(8) - (tas_afterbb(8) - tas_afterbb(9)) * m
            ElseIf ClimbIndex = 4.5 Then
                returnValue = tas_afterbb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                m = (ClimbIndex - 4.5) / 0.5
                returnValue = tas_afterbb(9) - (tas_afterbb(9) - tas_afterbb(10)) * m
            ElseIf ClimbIndex = 5.0 Then
                returnValue = tas_afterbb(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                m = (ClimbIndex - 5.0) / 0.5
                returnValue = tas_afterbb(10) - (tas_afterbb(10) - tas_afterbb(11)) * m
            ElseIf ClimbIndex = 5.5 Then
                returnValue = tas_afterbb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                m = (ClimbIndex - 5.5) / 0.5
                returnValue = tas_afterbb(11) - (tas_afterbb(11) - tas_afterbb(12)) * m
            ElseIf ClimbIndex = 6.0 Then
                returnValue = tas_afterbb(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                m = (ClimbIndex - 6.0) / 0.5
                returnValue = tas_afterbb(12) - (tas_afterbb(12) - tas_afterbb(13)) * m
            ElseIf ClimbIndex = 6.5 Then
                returnValue = tas_afterbb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                m = (ClimbIndex - 6.5) / 0.5
                returnValue = tas_afterbb(13) - (tas_afterbb(13) - tas_afterbb(14)) * m
            ElseIf ClimbIndex = 7.0 Then
                returnValue = tas_afterbb(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                m = (ClimbIndex - 7.0) / 0.5
                returnValue = tas_afterbb(14) - (tas_afterbb(14) - tas_afterbb(15)) * m
            ElseIf ClimbIndex = 7.5 Then
                returnValue = tas_afterbb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                m = (ClimbIndex - 7.5) / 0.5
                returnValue = tas_afterbb(15) - (tas_afterbb(15) - tas_afterbb(16)) * m
            ElseIf ClimbIndex = 8.0 Then
                returnValue = tas_afterbb(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                m = (ClimbIndex - 8.0) / 0.5
                returnValue = tas_afterbb(16) - (tas_afterbb(16) - tas_afterbb(17)) * m
            ElseIf ClimbIndex = 8.5 Then
                returnValue = tas_afterbb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                m = (ClimbIndex - 8.5) / 0.5
                returnValue = tas_afterbb(17) - (tas_afterbb(17) - tas_afterbb(18)) * m
            ElseIf ClimbIndex = 9.0 Then
                returnValue = tas_afterbb(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                m = (ClimbIndex - 9.0) / 0.5
                returnValue = tas_afterbb(18) - (tas_afterbb(18) - tas_afterbb(19)) * m
            ElseIf ClimbIndex = 9.5 Then
                returnValue = tas_afterbb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                m = (ClimbIndex - 9.5) / 0.5
                returnValue = tas_afterbb(19) - (tas_afterbb(19) - tas_afterbb(20)) * m
            ElseIf ClimbIndex = 10 Then
                returnValue = tas_afterbb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                m = (ClimbIndex - 10) / 0.5
                returnValue = tas_afterbb(20) - (tas_afterbb(20) - tas_afterbb(21)) * m
            ElseIf ClimbIndex = 10.5 Then
                returnValue = tas_afterbb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                m = (ClimbIndex - 10.5) / 0.5
                returnValue = tas_afterbb(21) - (tas_afterbb(21) - tas_afterbb(22)) * m
            ElseIf ClimbIndex = 11 Then
                returnValue = tas_afterbb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                m = (ClimbIndex - 11.0) / 0.5
                returnValue = tas_afterbb(22) - (tas_afterbb(22) - tas_afterbb(23)) * m
            ElseIf ClimbIndex = 11.5 Then
                returnValue = tas_afterbb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                m = (ClimbIndex - 11.5) / 0.5
                returnValue = tas_afterbb(23) - (tas_afterbb(23) - tas_afterbb(24)) * m
            ElseIf ClimbIndex = 12 Then
                returnValue = tas_afterbb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                m = (ClimbIndex - 12.0) / 0.5
                returnValue = tas_afterbb(24) - (tas_afterbb(24) - tas_afterbb(25)) * m
            ElseIf ClimbIndex = 12.5 Then
                returnValue = tas_afterbb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                m = (ClimbIndex - 12.5) / 0.5
                returnValue = tas_afterbb(25) - (tas_afterbb(25) - tas_afterbb(26)) * m
            ElseIf ClimbIndex = 13.0 Then
                ' Climb 13.0 at drag 150 reads 11.8, the same as drag 200 at this climb.
                returnValue = tas_afterbb(26)
            End If


        ElseIf DragIndex > 150.0 And DragIndex < 200.0 Then

            ' The span from 150 to 200 is 50 wide. For example, DragIndex 180 gives x = 0.6.
            x = (DragIndex - 150.0) / 50.0

            ' x lies between 0 and 1 in this band. The exact values 150 and 200 are caught by
            ' their own equality branches above and below, so no row here blends with x at either
            ' end.
            If ClimbIndex = 0.0 Then
                returnValue = tas_afterbb(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The lower curve is tas_afterbb (drag 150) and the upper curve is y_increased_1
                ' (drag 200).
                returnValue = Interpolate(0.0, 0.5, ClimbIndex, tas_afterbb(0), y_increased_1(0), tas_afterbb(1), y_increased_1(1), x)
            ElseIf ClimbIndex = 0.5 Then
                ' At climb 0.5 the drag-200 value (0.9) is below the drag-150 value (0.95), so the
                ' bracket is -0.05. DragIndex 180 gives 0.95 - 0.05 * 0.6 = 0.92.
                returnValue = tas_afterbb(1) + (y_increased_1(1) - tas_afterbb(1)) * x
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                returnValue = Interpolate(0.5, 0.5, ClimbIndex, tas_afterbb(1), y_increased_1(1), tas_afterbb(2), y_increased_1(2), x)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 at DragIndex 180 gives 1.7 + (1.8 - 1.7) * 0.6 = 1.76.
                returnValue = tas_afterbb(2) + (y_increased_1(2) - tas_afterbb(2)) * x
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                returnValue = Interpolate(1.0, 0.5, ClimbIndex, tas_afterbb(2), y_increased_1(2), tas_afterbb(3), y_increased_1(3), x)
            ElseIf ClimbIndex = 1.5 Then
                returnValue = tas_afterbb(3) + (y_increased_1(3) - tas_afterbb(3)) * x
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                returnValue = Interpolate(1.5, 0.5, ClimbIndex, tas_afterbb(3), y_increased_1(3), tas_afterbb(4), y_increased_1(4), x)
            ElseIf ClimbIndex = 2.0 Then
                ' For example, DragIndex 180 at climb 2.0 gives 4 + (4.8 - 4) * 0.6 = 4.48.
                returnValue = tas_afterbb(4) + (y_increased_1(4) - tas_afterbb(4)) * x
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                returnValue = Interpolate(2.0, 0.5, ClimbIndex, tas_afterbb(4), y_increased_1(4), tas_afterbb(5), y_increased_1(5), x)
            ElseIf ClimbIndex = 2.5 Then
                returnValue = tas_afterbb(5) + (y_increased_1(5) - tas_afterbb(5)) * x
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                returnValue = Interpolate(2.5, 0.5, ClimbIndex, tas_afterbb(5), y_increased_1(5), tas_afterbb(6), y_increased_1(6), x)
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 at DragIndex 180 gives 6.8 + (8.8 - 6.8) * 0.6 = 8.0.
                returnValue = tas_afterbb(6) + (y_increased_1(6) - tas_afterbb(6)) * x
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                returnValue = Interpolate(3.0, 0.5, ClimbIndex, tas_afterbb(6), y_increased_1(6), tas_afterbb(7), y_increased_1(7), x)
            ElseIf ClimbIndex = 3.5 Then
                ' Climb 3.5 is the widest bracket in this band, 3.3. DragIndex 180 gives 8.5 + 3.3
                ' * 0.6 = 10.48.
                returnValue = tas_afterbb(7) + (y_increased_1(7) - tas_afterbb(7)) * x
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                returnValue = Interpolate(3.5, 0.5, ClimbIndex, tas_afterbb(7), y_increased_1(7), tas_afterbb(8), y_increased_1(8), x)
            ElseIf ClimbIndex = 4.0 Then
                ' Both values are 11.8 here, so the bracket is 0 and every DragIndex in this band
                ' returns 11.8 at climb 4.0.
                returnValue = tas_afterbb(8) + (y_increased_1(8) - tas_afterbb(8)) * x
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                returnValue = Interpolate(4.0, 0.5, ClimbIndex, tas_afterbb(8), y_increased_1(8), tas_afterbb(9), y_increased_1(9), x)
            ElseIf ClimbIndex = 4.5 Then
                returnValue = tas_afterbb(9) + (y_increased_1(9) - tas_afterbb(9)) * x
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                returnValue = Interpolate(4.5, 0.5, ClimbIndex, tas_afterbb(9), y_increased_1(9), tas_afterbb(10), y_increased_1(10), x)
            ElseIf ClimbIndex = 5.0 Then
                returnValue = tas_afterbb(10) + (y_increased_1(10) - tas_afterbb(10)) * x
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                returnValue = Interpolate(5.0, 0.5, ClimbIndex, tas_afterbb(10), y_increased_1(10), tas_afterbb(11), y_increased_1(11), x)
            ElseIf ClimbIndex = 5.5 Then
                returnValue = tas_afterbb(11) + (y_increased_1(11) - tas_afterbb(11)) * x
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                returnValue = Interpolate(5.5, 0.5, ClimbIndex, tas_afterbb(11), y_increased_1(11), tas_afterbb(12), y_increased_1(12), x)
            ElseIf ClimbIndex = 6.0 Then
                returnValue = tas_afterbb(12) + (y_increased_1(12) - tas_afterbb(12)) * x
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                returnValue = Interpolate(6.0, 0.5, ClimbIndex, tas_afterbb(12), y_increased_1(12), tas_afterbb(13), y_increased_1(13), x)
            ElseIf ClimbIndex = 6.5 Then
                returnValue = tas_afterbb(13) + (y_increased_1(13) - tas_afterbb(13)) * x
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                returnValue = Interpolate(6.5, 0.5, ClimbIndex, tas_afterbb(13), y_increased_1(13), tas_afterbb(14), y_increased_1(14), x)
            ElseIf ClimbIndex = 7.0 Then
                returnValue = tas_afterbb(14) + (y_increased_1(14) - tas_afterbb(14)) * x
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                returnValue = Interpolate(7.0, 0.5, ClimbIndex, tas_afterbb(14), y_increased_1(14), tas_afterbb(15), y_increased_1(15), x)
            ElseIf ClimbIndex = 7.5 Then
                returnValue = tas_afterbb(15) + (y_increased_1(15) - tas_afterbb(15)) * x
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                returnValue = Interpolate(7.5, 0.5, ClimbIndex, tas_afterbb(15), y_increased_1(15), tas_afterbb(16), y_increased_1(16), x)
            ElseIf ClimbIndex = 8.0 Then
                returnValue = tas_afterbb(16) + (y_increased_1(16) - tas_afterbb(16)) * x
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                returnValue = Interpolate(8.0, 0.5, ClimbIndex, tas_afterbb(16), y_increased_1(16), tas_afterbb(17), y_increased_1(17), x)
            ElseIf ClimbIndex = 8.5 Then
                returnValue = tas_afterbb(17) + (y_increased_1(17) - tas_afterbb(17)) * x
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                returnValue = Interpolate(8.5, 0.5, ClimbIndex, tas_afterbb(17), y_increased_1(17), tas_afterbb(18), y_increased_1(18), x)
            ElseIf ClimbIndex = 9.0 Then
                returnValue = tas_afterbb(18) + (y_increased_1(18) - tas_afterbb(18)) * x
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                returnValue = Interpolate(9.0, 0.5, ClimbIndex, tas_afterbb(18), y_increased_1(18), tas_afterbb(19), y_increased_1(19), x)
            ElseIf ClimbIndex = 9.5 Then
                returnValue = tas_afterbb(19) + (y_increased_1(19) - tas_afterbb(19)) * x
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                returnValue = Interpolate(9.5, 0.5, ClimbIndex, tas_afterbb(19), y_increased_1(19), tas_afterbb(20), y_increased_1(20), x)
            ElseIf ClimbIndex = 10 Then
                returnValue = tas_afterbb(20) + (y_increased_1(20) - tas_afterbb(20)) * x
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                returnValue = Interpolate(10.0, 0.5, ClimbIndex, tas_afterbb(20), y_increased_1(20), tas_afterbb(21), y_increased_1(21), x)
            ElseIf ClimbIndex = 10.5 Then
                returnValue = tas_afterbb(21) + (y_increased_1(21) - tas_afterbb(21)) * x
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                returnValue = Interpolate(10.5, 0.5, ClimbIndex, tas_afterbb(21), y_increased_1(21), tas_afterbb(22), y_increased_1(22), x)
            ElseIf ClimbIndex = 11 Then
                returnValue = tas_afterbb(22) + (y_increased_1(22) - tas_afterbb(22)) * x
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                returnValue = Interpolate(11.0, 0.5, ClimbIndex, tas_afterbb(22), y_increased_1(22), tas_afterbb(23), y_increased_1(23), x)
            ElseIf ClimbIndex = 11.5 Then
                returnValue = tas_afterbb(23) + (y_increased_1(23) - tas_afterbb(23)) * x
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                returnValue = Interpolate(11.5, 0.5, ClimbIndex, tas_afterbb(23), y_increased_1(23), tas_afterbb(24), y_increased_1(24), x)
            ElseIf ClimbIndex = 12.0 Then
                returnValue = tas_afterbb(24) + (y_increased_1(24) - tas_afterbb(24)) * x
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                returnValue = Interpolate(12.0, 0.5, ClimbIndex, tas_afterbb(24), y_increased_1(24), tas_afterbb(25), y_increased_1(25), x)
            ElseIf ClimbIndex = 12.5 Then
                returnValue = tas_afterbb(25) + (y_increased_1(25) - tas_afterbb(25)) * x
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                returnValue = Interpolate(12.5, 0.5, ClimbIndex, tas_afterbb(25), y_increased_1(25), tas_afterbb(26), y_increased_1(26), x)
            ElseIf ClimbIndex = 13.0 Then
                ' Climb 13.0 returns 11.8 for any DragIndex in this band, because both curves hold
                ' 11.8 at index 26.
                returnValue = tas_afterbb(26) + (y_increased_1(26) - tas_afterbb(26)) * x
            End If


        ElseIf DragIndex = 200.0 Then
            ' At exactly drag 200 only y_increased_1 is read. Above this point the curves are 100
            ' apart instead of 50.
            If ClimbIndex = 0.0 Then
                returnValue = y_increased_1(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                m = (ClimbIndex - 0.0) / 0.5
                returnValue = y_increased_1(0) - (y_increased_1(0) - y_increased_1(1)) * m
            ElseIf ClimbIndex = 0.5 Then
                returnValue = y_increased_1(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                m = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 at drag 200 gives m = 0.5 and 0.9 + (1.8 - 0.9) * 0.5 = 1.35.
                returnValue = y_increased_1(1) - (y_increased_1(1) - y_increased_1(2)) * m
            ElseIf ClimbIndex = 1 Then
                returnValue = y_increased_1(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                m = (ClimbIndex - 1.0) / 0.5
                returnValue = y_increased_1(2) - (y_increased_1(2) - y_increased_1(3)) * m
            ElseIf ClimbIndex = 1.5 Then
                returnValue = y_increased_1(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                m = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 at drag 200 gives m = 0.5 and 3.3 + (4.8 - 3.3) * 0.5 = 4.05.
                returnValue = y_increased_1(3) - (y_increased_1(3) - y_increased_1(4)) * m
            ElseIf ClimbIndex = 2 Then
                returnValue = y_increased_1(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                m = (ClimbIndex - 2.0) / 0.5
                returnValue = y_increased_1(4) - (y_increased_1(4) - y_increased_1(5)) * m
            ElseIf ClimbIndex = 2.5 Then
                returnValue = y_increased_1(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                m = (ClimbIndex - 2.5) / 0.5
                returnValue = y_increased_1(5) - (y_increased_1(5) - y_increased_1(6)) * m
            ElseIf ClimbIndex = 3.0 Then
                returnValue = y_increased_1(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                m = (ClimbIndex - 3.0) / 0.5
                ' This is the last rising interval at drag 200. Climb 3.25 gives m = 0.5 and 8.8 +
                ' (11.8 - 8.8) * 0.5 = 10.3.
                returnValue = y_increased_1(6) - (y_increased_1(6) - y_increased_1(7)) * m
            ElseIf ClimbIndex = 3.5 Then
                ' Climb 3.5 is the first grid point where drag 200 reads 11.8, one half-step
                ' before drag 150 reaches the same value.
                returnValue = y_increased_1(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                m = (ClimbIndex - 3.5) / 0.5
                returnValue = y_increased_1(7) - (y_increased_1(7) - y_increased_1(8)) * m
            ElseIf ClimbIndex = 4.0 Then
                returnValue = y_increased_1(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                m = (ClimbIndex - 4.0) / 0.5
                returnValue = y_increased_1(8) - (y_increased_1(8) - y_increased_1(9)) * m
            ElseIf ClimbIndex = 4.5 Then
                returnValue = y_increased_1(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                m = (ClimbIndex - 4.5) / 0.5
                returnValue = y_increased_1(9) - (y_increased_1(9) - y_increased_1(10)) * m
            ElseIf ClimbIndex = 5.0 Then
                returnValue = y_increased_1(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                m = (ClimbIndex - 5.0) / 0.5
                returnValue = y_increased_1(10) - (y_increased_1(10) - y_increased_1(11)) * m
            ElseIf ClimbIndex = 5.5 Then
                returnValue = y_increased_1(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                m = (ClimbIndex - 5.5) / 0.5
                returnValue = y_increased_1(11) - (y_increased_1(11) - y_increased_1(12)) * m
            ElseIf ClimbIndex = 6.0 Then
                returnValue = y_increased_1(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                m = (ClimbIndex - 6.0) / 0.5
                returnValue = y_increased_1(12) - (y_increased_1(12) - y_increased_1(13)) * m
            ElseIf ClimbIndex = 6.5 Then
                returnValue = y_increased_1(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                m = (ClimbIndex - 6.5) / 0.5
                returnValue = y_increased_1(13) - (y_increased_1(13) - y_increased_1(14)) * m
            ElseIf ClimbIndex = 7.0 Then
                returnValue = y_increased_1(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                m = (ClimbIndex - 7.0) / 0.5
                returnValue = y_increased_1(14) - (y_increased_1(14) - y_increased_1(15)) * m
            ElseIf ClimbIndex = 7.5 Then
                returnValue = y_increased_1(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                m = (ClimbIndex - 7.5) / 0.5
                returnValue = y_increased_1(15) - (y_increased_1(15) - y_increased_1(16)) * m
            ElseIf ClimbIndex = 8.0 Then
                returnValue = y_increased_1(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                m = (ClimbIndex - 8.0) / 0.5
                returnValue = y_increased_1(16) - (y_increased_1(16) - y_increased_1(17)) * m
            ElseIf ClimbIndex = 8.5 Then
                returnValue = y_increased_1(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                m = (ClimbIndex - 8.5) / 0.5
                returnValue = y_increased_1(17) - (y_increased_1(17) - y_increased_1(18)) * m
            ElseIf ClimbIndex = 9.0 Then
                returnValue = y_increased_1(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                m = (ClimbIndex - 9.0) / 0.5
                returnValue = y_increased_1(18) - (y_increased_1(18) - y_increased_1(19)) * m
            ElseIf ClimbIndex = 9.5 Then
                returnValue = y_increased_1(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                m = (ClimbIndex - 9.5) / 0.5
                returnValue = y_increased_1(19) - (y_increased_1(19) - y_increased_1(20)) * m
            ElseIf ClimbIndex = 10 Then
                returnValue = y_increased_1(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                m = (ClimbIndex - 10) / 0.5
                returnValue = y_increased_1(20) - (y_increased_1(20) - y_increased_1(21)) * m
            ElseIf ClimbIndex = 10.5 Then
                returnValue = y_increased_1(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                m = (ClimbIndex - 10.5) / 0.5
                returnValue = y_increased_1(21) - (y_increased_1(21) - y_increased_1(22)) * m
            ElseIf ClimbIndex = 11 Then
                returnValue = y_increased_1(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                m = (ClimbIndex - 11.0) / 0.5
                returnValue = y_increased_1(22) - (y_increased_1(22) - y_increased_1(23)) * m
            ElseIf ClimbIndex = 11.5 Then
                returnValue = y_increased_1(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                m = (ClimbIndex - 11.5) / 0.5
                returnValue = y_increased_1(23) - (y_increased_1(23) - y_increased_1(24)) * m
            ElseIf ClimbIndex = 12 Then
                returnValue = y_increased_1(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                m = (ClimbIndex - 12.0) / 0.5
                returnValue = y_increased_1(24) - (y_increased_1(24) - y_increased_1(25)) * m
            ElseIf ClimbIndex = 12.5 Then
                returnValue = y_increased_1(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                m = (ClimbIndex - 12.5) / 0.5
                returnValue = y_increased_1(25) - (y_increased_1(25) - y_increased_1(26)) * m
            ElseIf ClimbIndex = 13.0 Then
                ' Climb 13.0 at drag 200 reads 11.8.
                returnValue = y_increased_1(26)
            End If


        ElseIf DragIndex > 200.0 And DragIndex < 300.0 Then

            ' The span from 200 to 300 is 100 wide, so the divisor is 100. For example, DragIndex
            ' 250 gives x = 0.5. A divisor of 50 would push x past 1 before 300 and run beyond the
            ' drag-300 curve.
            x = (DragIndex - 200.0) / 100.0

            ' With the 100-wide span, each unit of DragIndex moves x by 0.01 here, half as much as
            ' in the 50-wide bands below 200.
            If ClimbIndex = 0.0 Then
                returnValue = y_increased_1(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The lower curve is y_increased_1 (drag 200) and the upper curve is y_increased_2
                ' (drag 300).
                returnValue = Interpolate(0.0, 0.5, ClimbIndex, y_increased_1(0), y_increased_2(0), y_increased_1(1), y_increased_2(1), x)
            ElseIf ClimbIndex = 0.5 Then
                ' Climb 0.5 at DragIndex 250 (x = 0.5) gives 0.9 + (1 - 0.9) * 0.5 = 0.95.
                returnValue = y_increased_1(1) + (y_increased_2(1) - y_increased_1(1)) * x
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                returnValue = Interpolate(0.5, 0.5, ClimbIndex, y_increased_1(1), y_increased_2(1), y_increased_1(2), y_increased_2(2), x)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 at DragIndex 250 gives 1.8 + (2.1 - 1.8) * 0.5 = 1.95.
                returnValue = y_increased_1(2) + (y_increased_2(2) - y_increased_1(2)) * x
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                returnValue = Interpolate(1.0, 0.5, ClimbIndex, y_increased_1(2), y_increased_2(2), y_increased_1(3), y_increased_2(3), x)
            ElseIf ClimbIndex = 1.5 Then
                returnValue = y_increased_1(3) + (y_increased_2(3) - y_increased_1(3)) * x
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                returnValue = Interpolate(1.5, 0.5, ClimbIndex, y_increased_1(3), y_increased_2(3), y_increased_1(4), y_increased_2(4), x)
            ElseIf ClimbIndex = 2.0 Then
                ' For example, DragIndex 250 at climb 2.0 gives 4.8 + (5.9 - 4.8) * 0.5 = 5.35.
                returnValue = y_increased_1(4) + (y_increased_2(4) - y_increased_1(4)) * x
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                returnValue = Interpolate(2.0, 0.5, ClimbIndex, y_increased_1(4), y_increased_2(4), y_increased_1(5), y_increased_2(5), x)
            ElseIf ClimbIndex = 2.5 Then
                ' Climb 2.5 at DragIndex 250 gives 6.6 + (8.9 - 6.6) * 0.5 = 7.75.
                returnValue = y_increased_1(5) + (y_increased_2(5) - y_increased_1(5)) * x
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                returnValue = Interpolate(2.5, 0.5, ClimbIndex, y_increased_1(5), y_increased_2(5), y_increased_1(6), y_increased_2(6), x)
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 has the widest bracket in this band, 15 - 8.8 = 6.2. DragIndex 250
                ' gives 8.8 + 6.2 * 0.5 = 11.9.
                returnValue = y_increased_1(6) + (y_increased_2(6) - y_increased_1(6)) * x
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                returnValue = Interpolate(3.0, 0.5, ClimbIndex, y_increased_1(6), y_increased_2(6), y_increased_1(7), y_increased_2(7), x)
            ElseIf ClimbIndex = 3.5 Then
                ' Both curves are flat from here on, so grid points give 11.8 + 3.2 * x. DragIndex
                ' 250 gives 13.4.
                returnValue = y_increased_1(7) + (y_increased_2(7) - y_increased_1(7)) * x
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                returnValue = Interpolate(3.5, 0.5, ClimbIndex, y_increased_1(7), y_increased_2(7), y_increased_1(8), y_increased_2(8), x)
            ElseIf ClimbIndex = 4.0 Then
                returnValue = y_increased_1(8) + (y_increased_2(8) - y_increased_1(8)) * x
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                returnValue = Interpolate(4.0, 0.5, ClimbIndex, y_increased_1(8), y_increased_2(8), y_increased_1(9), y_increased_2(9), x)
            ElseIf ClimbIndex = 4.5 Then
                returnValue = y_increased_1(9) + (y_increased_2(9) - y_increased_1(9)) * x
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                returnValue = Interpolate(4.5, 0.5, ClimbIndex, y_increased_1(9), y_increased_2(9), y_increased_1(10), y_increased_2(10), x)
            ElseIf ClimbIndex = 5.0 Then
                returnValue = y_increased_1(10) + (y_increased_2(10) - y_increased_1(10)) * x
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                returnValue = Interpolate(5.0, 0.5, ClimbIndex, y_increased_1(10), y_increased_2(10), y_increased_1(11), y_increased_2(11), x)
            ElseIf ClimbIndex = 5.5 Then
                returnValue = y_increased_1(11) + (y_increased_2(11) - y_increased_1(11)) * x
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                returnValue = Interpolate(5.5, 0.5, ClimbIndex, y_increased_1(11), y_increased_2(11), y_increased_1(12), y_increased_2(12), x)
            ElseIf ClimbIndex = 6.0 Then
                returnValue = y_increased_1(12) + (y_increased_2(12) - y_increased_1(12)) * x
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                returnValue = Interpolate(6.0, 0.5, ClimbIndex, y_increased_1(12), y_increased_2(12), y_increased_1(13), y_increased_2(13), x)
            ElseIf ClimbIndex = 6.5 Then
                returnValue = y_increased_1(13) + (y_increased_2(13) - y_increased_1(13)) * x
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                returnValue = Interpolate(6.5, 0.5, ClimbIndex, y_increased_1(13), y_increased_2(13), y_increased_1(14), y_increased_2(14), x)
            ElseIf ClimbIndex = 7.0 Then
                returnValue = y_increased_1(14) + (y_increased_2(14) - y_increased_1(14)) * x
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                returnValue = Interpolate(7.0, 0.5, ClimbIndex, y_increased_1(14), y_increased_2(14), y_increased_1(15), y_increased_2(15), x)
            ElseIf ClimbIndex = 7.5 Then
                returnValue = y_increased_1(15) + (y_increased_2(15) - y_increased_1(15)) * x
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                returnValue = Interpolate(7.5, 0.5, ClimbIndex, y_increased_1(15), y_increased_2(15), y_increased_1(16), y_increased_2(16), x)
            ElseIf ClimbIndex = 8.0 Then
                returnValue = y_increased_1(16) + (y_increased_2(16) - y_increased_1(16)) * x
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                returnValue = Interpolate(8.0, 0.5, ClimbIndex, y_increased_1(16), y_increased_2(16), y_increased_1(17), y_increased_2(17), x)
            ElseIf ClimbIndex = 8.5 Then
                returnValue = y_increased_1(17) + (y_increased_2(17) - y_increased_1(17)) * x
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                returnValue = Interpolate(8.5, 0.5, ClimbIndex, y_increased_1(17), y_increased_2(17), y_increased_1(18), y_increased_2(18), x)
            ElseIf ClimbIndex = 9.0 Then
                returnValue = y_increased_1(18) + (y_increased_2(18) - y_increased_1(18)) * x
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                returnValue = Interpolate(9.0, 0.5, ClimbIndex, y_increased_1(18), y_increased_2(18), y_increased_1(19), y_increased_2(19), x)
            ElseIf ClimbIndex = 9.5 Then
                returnValue = y_increased_1(19) + (y_increased_2(19) - y_increased_1(19)) * x
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                returnValue = Interpolate(9.5, 0.5, ClimbIndex, y_increased_1(19), y_increased_2(19), y_increased_1(20), y_increased_2(20), x)
            ElseIf ClimbIndex = 10 Then
                returnValue = y_increased_1(20) + (y_increased_2(20) - y_increased_1(20)) * x
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                returnValue = Interpolate(10.0, 0.5, ClimbIndex, y_increased_1(20), y_increased_2(20), y_increased_1(21), y_increased_2(21), x)
            ElseIf ClimbIndex = 10.5 Then
                returnValue = y_increased_1(21) + (y_increased_2(21) - y_increased_1(21)) * x
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                returnValue = Interpolate(10.5, 0.5, ClimbIndex, y_increased_1(21), y_increased_2(21), y_increased_1(22), y_increased_2(22), x)
            ElseIf ClimbIndex = 11 Then
                returnValue = y_increased_1(22) + (y_increased_2(22) - y_increased_1(22)) * x
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                returnValue = Interpolate(11.0, 0.5, ClimbIndex, y_increased_1(22), y_increased_2(22), y_increased_1(23), y_increased_2(23), x)
            ElseIf ClimbIndex = 11.5 Then
                returnValue = y_increased_1(23) + (y_increased_2(23) - y_increased_1(23)) * x
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                returnValue = Interpolate(11.5, 0.5, ClimbIndex, y_increased_1(23), y_increased_2(23), y_increased_1(24), y_increased_2(24), x)
            ElseIf ClimbIndex = 12.0 Then
                returnValue = y_increased_1(24) + (y_increased_2(24) - y_increased_1(24)) * x
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                returnValue = Interpolate(12.0, 0.5, ClimbIndex, y_increased_1(24), y_increased_2(24), y_increased_1(25), y_increased_2(25), x)
            ElseIf ClimbIndex = 12.5 Then
                returnValue = y_increased_1(25) + (y_increased_2(25) - y_increased_1(25)) * x
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                returnValue = Interpolate(12.5, 0.5, ClimbIndex, y_increased_1(25), y_increased_2(25), y_increased_1(26), y_increased_2(26), x)
            ElseIf ClimbIndex = 13.0 Then
                ' DragIndex 299 gives x = 0.99 and 11.8 + 3.2 * 0.99 = 14.968, which approaches
                ' the 15 read at exactly drag 300.
                returnValue = y_increased_1(26) + (y_increased_2(26) - y_increased_1(26)) * x
            End If


        ElseIf DragIndex = 300.0 Then
            ' At exactly drag 300 only y_increased_2 is read. It is shared with the bands 200 to
            ' 300 and 300 to 400.
            If ClimbIndex = 0.0 Then
                returnValue = y_increased_2(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                m = (ClimbIndex - 0.0) / 0.5
                returnValue = y_increased_2(0) - (y_increased_2(0) - y_increased_2(1)) * m
            ElseIf ClimbIndex = 0.5 Then
                returnValue = y_increased_2(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                m = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 at drag 300 gives m = 0.5 and 1 + (2.1 - 1) * 0.5 = 1.55.
                returnValue = y_increased_2(1) - (y_increased_2(1) - y_increased_2(2)) * m
            ElseIf ClimbIndex = 1 Then
                returnValue = y_increased_2(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                m = (ClimbIndex - 1.0) / 0.5
                returnValue = y_increased_2(2) - (y_increased_2(2) - y_increased_2(3)) * m
            ElseIf ClimbIndex = 1.5 Then
                returnValue = y_increased_2(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                m = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 at drag 300 gives m = 0.5 and 3.5 + (5.9 - 3.5) * 0.5 = 4.7.
                returnValue = y_increased_2(3) - (y_increased_2(3) - y_increased_2(4)) * m
            ElseIf ClimbIndex = 2 Then
                returnValue = y_increased_2(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                m = (ClimbIndex - 2.0) / 0.5
                ' For example, ClimbIndex 2.25 gives m = 0.5 and 5.9 + (8.9 - 5.9) * 0.5 = 7.4.
                returnValue = y_increased_2(4) - (y_increased_2(4) - y_increased_2(5)) * m
            ElseIf ClimbIndex = 2.5 Then
                returnValue = y_increased_2(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                m = (ClimbIndex - 2.5) / 0.5
                ' This interval holds the 6.1 jump. Climb 2.75 at drag 300 gives m = 0.5 and 8.9 +
                ' 6.1 * 0.5 = 11.95.
                returnValue = y_increased_2(5) - (y_increased_2(5) - y_increased_2(6)) * m
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 is the first grid point where drag 300 reads 15, the largest value
                ' this method can return before the temperature step.
                returnValue = y_increased_2(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                m = (ClimbIndex - 3.0) / 0.5
                returnValue = y_increased_2(6) - (y_increased_2(6) - y_increased_2(7)) * m
            ElseIf ClimbIndex = 3.5 Then
                returnValue = y_increased_2(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                m = (ClimbIndex - 3.5) / 0.5
                returnValue = y_increased_2(7) - (y_increased_2(7) - y_increased_2(8)) * m
            ElseIf ClimbIndex = 4.0 Then
                returnValue = y_increased_2(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                m = (ClimbIndex - 4.0) / 0.5
                returnValue = y_increased_2(8) - (y_increased_2(8) - y_increased_2(9)) * m
            ElseIf ClimbIndex = 4.5 Then
                returnValue = y_increased_2(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                m = (ClimbIndex - 4.5) / 0.5
                returnValue = y_increased_2(9) - (y_increased_2(9) - y_increased_2(10)) * m
            ElseIf ClimbIndex = 5.0 Then
                returnValue = y_increased_2(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                m = (ClimbIndex - 5.0) / 0.5
                returnValue = y_increased_2(10) - (y_increased_2(10) - y_increased_2(11)) * m
            ElseIf ClimbIndex = 5.5 Then
                returnValue = y_increased_2(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                m = (ClimbIndex - 5.5) / 0.5
                returnValue = y_increased_2(11) - (y_increased_2(11) - y_increased_2(12)) * m
            ElseIf ClimbIndex = 6.0 Then
                returnValue = y_increased_2(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                m = (ClimbIndex - 6.0) / 0.5
                returnValue = y_increased_2(12) - (y_increased_2(12) - y_increased_2(13)) * m
            ElseIf ClimbIndex = 6.5 Then
                returnValue = y_increased_2(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                m = (ClimbIndex - 6.5) / 0.5
                returnValue = y_increased_2(13) - (y_increased_2(13) - y_increased_2(14)) * m
            ElseIf ClimbIndex = 7.0 Then
                returnValue = y_increased_2(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                m = (ClimbIndex - 7.0) / 0.5
                returnValue = y_increased_2(14) - (y_increased_2(14) - y_increased_2(15)) * m
            ElseIf ClimbIndex = 7.5 Then
                returnValue = y_increased_2(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                m = (ClimbIndex - 7.5) / 0.5
                returnValue = y_increased_2(15) - (y_increased_2(15) - y_increased_2(16)) * m
            ElseIf ClimbIndex = 8.0 Then
                returnValue = y_increased_2(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                m = (ClimbIndex - 8.0) / 0.5
                returnValue = y_increased_2(16) - (y_increased_2(16) - y_increased_2(17)) * m
            ElseIf ClimbIndex = 8.5 Then
                returnValue = y_increased_2(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                m = (ClimbIndex - 8.5) / 0.5
                returnValue = y_increased_2(17) - (y_increased_2(17) - y_increased_2(18)) * m
            ElseIf ClimbIndex = 9.0 Then
                returnValue = y_increased_2(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                m = (ClimbIndex - 9.0) / 0.5
                returnValue = y_increased_2(18) - (y_increased_2(18) - y_increased_2(19)) * m
            ElseIf ClimbIndex = 9.5 Then
                returnValue = y_increased_2(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                m = (ClimbIndex - 9.5) / 0.5
                returnValue = y_increased_2(19) - (y_increased_2(19) - y_increased_2(20)) * m
            ElseIf ClimbIndex = 10 Then
                returnValue = y_increased_2(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                m = (ClimbIndex - 10) / 0.5
                returnValue = y_increased_2(20) - (y_increased_2(20) - y_increased_2(21)) * m
            ElseIf ClimbIndex = 10.5 Then
                returnValue = y_increased_2(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                m = (ClimbIndex - 10.5) / 0.5
                returnValue = y_increased_2(21) - (y_increased_2(21) - y_increased_2(22)) * m
            ElseIf ClimbIndex = 11 Then
                returnValue = y_increased_2(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                m = (ClimbIndex - 11.0) / 0.5
                returnValue = y_increased_2(22) - (y_increased_2(22) - y_increased_2(23)) * m
            ElseIf ClimbIndex = 11.5 Then
                returnValue = y_increased_2(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                m = (ClimbIndex - 11.5) / 0.5
                returnValue = y_increased_2(23) - (y_increased_2(23) - y_increased_2(24)) * m
            ElseIf ClimbIndex = 12 Then
                returnValue = y_increased_2(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                m = (ClimbIndex - 12.0) / 0.5
                returnValue = y_increased_2(24) - (y_increased_2(24) - y_increased_2(25)) * m
            ElseIf ClimbIndex = 12.5 Then
                returnValue = y_increased_2(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                m = (ClimbIndex - 12.5) / 0.5
                returnValue = y_increased_2(25) - (y_increased_2(25) - y_increased_2(26)) * m
            ElseIf ClimbIndex = 13.0 Then
                ' Climb 13.0 at drag 300 reads 15.
                returnValue = y_increased_2(26)
            End If

        ElseIf DragIndex > 300.0 And DragIndex < 400.0 Then

            ' The span from 300 to 400 is also 100 wide. For example, DragIndex 350 gives x = 0.5.
            x = (DragIndex - 300.0) / 100.0

            ' DragIndex 300.5 lands in this band with x = 0.005, so results just above 300 differ
            ' only slightly from those of the exact-300 branch.
            If ClimbIndex = 0.0 Then
                returnValue = y_increased_2(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The lower curve is y_increased_2 (drag 300) and the upper curve is y_decreased_3
                ' (drag 400).
                returnValue = Interpolate(0.0, 0.5, ClimbIndex, y_increased_2(0), y_decreased_3(0), y_increased_2(1), y_decreased_3(1), x)
            ElseIf ClimbIndex = 0.5 Then
                ' Climb 0.5 at DragIndex 350 (x = 0.5) gives 1 + (1.2 - 1) * 0.5 = 1.1.
                returnValue = y_increased_2(1) + (y_decreased_3(1) - y_increased_2(1)) * x
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                returnValue = Interpolate(0.5, 0.5, ClimbIndex, y_increased_2(1), y_decreased_3(1), y_increased_2(2), y_decreased_3(2), x)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 at DragIndex 350 gives 2.1 + (2.5 - 2.1) * 0.5 = 2.3.
                returnValue = y_increased_2(2) + (y_decreased_3(2) - y_increased_2(2)) * x
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                returnValue = Interpolate(1.0, 0.5, ClimbIndex, y_increased_2(2), y_decreased_3(2), y_increased_2(3), y_decreased_3(3), x)
            ElseIf ClimbIndex = 1.5 Then
                ' Climb 1.5 at DragIndex 350 gives 3.5 + (4.2 - 3.5) * 0.5 = 3.85.
                returnValue = y_increased_2(3) + (y_decreased_3(3) - y_increased_2(3)) * x
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                returnValue = Interpolate(1.5, 0.5, ClimbIndex, y_increased_2(3), y_decreased_3(3), y_increased_2(4), y_decreased_3(4), x)
            ElseIf ClimbIndex = 2.0 Then
                ' For example, DragIndex 350 at climb 2.0 gives 5.9 + (7.2 - 5.9) * 0.5 = 6.55.
                returnValue = y_increased_2(4) + (y_decreased_3(4) - y_increased_2(4)) * x
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                returnValue = Interpolate(2.0, 0.5, ClimbIndex, y_increased_2(4), y_decreased_3(4), y_increased_2(5), y_decreased_3(5), x)
            ElseIf ClimbIndex = 2.5 Then
                ' Climb 2.5 has the widest positive bracket in this band, 13 - 8.9 = 4.1.
                ' DragIndex 350 gives 8.9 + 4.1 * 0.5 = 10.95.
                returnValue = y_increased_2(5) + (y_decreased_3(5) - y_increased_2(5)) * x
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                returnValue = Interpolate(2.5, 0.5, ClimbIndex, y_increased_2(5), y_decreased_3(5), y_increased_2(6), y_decreased_3(6), x)
            ElseIf ClimbIndex = 3.0 Then
                ' From climb 3.0 up the bracket is 13 - 15 = -2. DragIndex 350 gives 15 - 2 * 0.5
                ' = 14, which is less than at drag 300.
                returnValue = y_increased_2(6) + (y_decreased_3(6) - y_increased_2(6)) * x
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                returnValue = Interpolate(3.0, 0.5, ClimbIndex, y_increased_2(6), y_decreased_3(6), y_increased_2(7), y_decreased_3(7), x)
            ElseIf ClimbIndex = 3.5 Then
                returnValue = y_increased_2(7) + (y_decreased_3(7) - y_increased_2(7)) * x
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                returnValue = Interpolate(3.5, 0.5, ClimbIndex, y_increased_2(7), y_decreased_3(7), y_increased_2(8), y_decreased_3(8), x)
            ElseIf ClimbIndex = 4.0 Then
                returnValue = y_increased_2(8) + (y_decreased_3(8) - y_increased_2(8)) * x
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                returnValue = Interpolate(4.0, 0.5, ClimbIndex, y_increased_2(8), y_decreased_3(8), y_increased_2(9), y_decreased_3(9), x)
            ElseIf ClimbIndex = 4.5 Then
                returnValue = y_increased_2(9) + (y_decreased_3(9) - y_increased_2(9)) * x
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                returnValue = Interpolate(4.5, 0.5, ClimbIndex, y_increased_2(9), y_decreased_3(9), y_increased_2(10), y_decreased_3(10), x)
            ElseIf ClimbIndex = 5.0 Then
                returnValue = y_increased_2(10) + (y_decreased_3(10) - y_increased_2(10)) * x
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                returnValue = Interpolate(5.0, 0.5, ClimbIndex, y_increased_2(10), y_decreased_3(10), y_increased_2(11), y_decreased_3(11), x)
            ElseIf ClimbIndex = 5.5 Then
                returnValue = y_increased_2(11) + (y_decreased_3(11) - y_increased_2(11)) * x
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                returnValue = Interpolate(5.5, 0.5, ClimbIndex, y_increased_2(11), y_decreased_3(11), y_increased_2(12), y_decreased_3(12), x)
            ElseIf ClimbIndex = 6.0 Then
                returnValue = y_increased_2(12) + (y_decreased_3(12) - y_increased_2(12)) * x
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                returnValue = Interpolate(6.0, 0.5, ClimbIndex, y_increased_2(12), y_decreased_3(12), y_increased_2(13), y_decreased_3(13), x)
            ElseIf ClimbIndex = 6.5 Then
                returnValue = y_increased_2(13) + (y_decreased_3(13) - y_increased_2(13)) * x
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                returnValue = Interpolate(6.5, 0.5, ClimbIndex, y_increased_2(13), y_decreased_3(13), y_increased_2(14), y_decreased_3(14), x)
            ElseIf ClimbIndex = 7.0 Then
                returnValue = y_increased_2(14) + (y_decreased_3(14) - y_increased_2(14)) * x
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                returnValue = Interpolate(7.0, 0.5, ClimbIndex, y_increased_2(14), y_decreased_3(14), y_increased_2(15), y_decreased_3(15), x)
            ElseIf ClimbIndex = 7.5 Then
                returnValue = y_increased_2(15) + (y_decreased_3(15) - y_increased_2(15)) * x
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                returnValue = Interpolate(7.5, 0.5, ClimbIndex, y_increased_2(15), y_decreased_3(15), y_increased_2(16), y_decreased_3(16), x)
            ElseIf ClimbIndex = 8.0 Then
                returnValue = y_increased_2(16) + (y_decreased_3(16) - y_increased_2(16)) * x
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                returnValue = Interpolate(8.0, 0.5, ClimbIndex, y_increased_2(16), y_decreased_3(16), y_increased_2(17), y_decreased_3(17), x)
            ElseIf ClimbIndex = 8.5 Then
                returnValue = y_increased_2(17) + (y_decreased_3(17) - y_increased_2(17)) * x
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                returnValue = Interpolate(8.5, 0.5, ClimbIndex, y_increased_2(17), y_decreased_3(17), y_increased_2(18), y_decreased_3(18), x)
            ElseIf ClimbIndex = 9.0 Then
                returnValue = y_increased_2(18) + (y_decreased_3(18) - y_increased_2(18)) * x
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                returnValue = Interpolate(9.0, 0.5, ClimbIndex, y_increased_2(18), y_decreased_3(18), y_increased_2(19), y_decreased_3(19), x)
            ElseIf ClimbIndex = 9.5 Then
                returnValue = y_increased_2(19) + (y_decreased_3(19) - y_increased_2(19)) * x
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                returnValue = Interpolate(9.5, 0.5, ClimbIndex, y_increased_2(19), y_decreased_3(19), y_increased_2(20), y_decreased_3(20), x)
            ElseIf ClimbIndex = 10 Then
                returnValue = y_increased_2(20) + (y_decreased_3(20) - y_increased_2(20)) * x
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                returnValue = Interpolate(10.0, 0.5, ClimbIndex, y_increased_2(20), y_decreased_3(20), y_increased_2(21), y_decreased_3(21), x)
            ElseIf ClimbIndex = 10.5 Then
                returnValue = y_increased_2(21) + (y_decreased_3(21) - y_increased_2(21)) * x
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                returnValue = Interpolate(10.5, 0.5, ClimbIndex, y_increased_2(21), y_decreased_3(21), y_increased_2(22), y_decreased_3(22), x)
            ElseIf ClimbIndex = 11 Then
                returnValue = y_increased_2(22) + (y_decreased_3(22) - y_increased_2(22)) * x
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                returnValue = Interpolate(11.0, 0.5, ClimbIndex, y_increased_2(22), y_decreased_3(22), y_increased_2(23), y_decreased_3(23), x)
            ElseIf ClimbIndex = 11.5 Then
                returnValue = y_increased_2(23) + (y_decreased_3(23) - y_increased_2(23)) * x
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                returnValue = Interpolate(11.5, 0.5, ClimbIndex, y_increased_2(23), y_decreased_3(23), y_increased_2(24), y_decreased_3(24), x)
            ElseIf ClimbIndex = 12.0 Then
                returnValue = y_increased_2(24) + (y_decreased_3(24) - y_increased_2(24)) * x
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                returnValue = Interpolate(12.0, 0.5, ClimbIndex, y_increased_2(24), y_decreased_3(24), y_increased_2(25), y_decreased_3(25), x)
            ElseIf ClimbIndex = 12.5 Then
                returnValue = y_increased_2(25) + (y_decreased_3(25) - y_increased_2(25)) * x
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                returnValue = Interpolate(12.5, 0.5, ClimbIndex, y_increased_2(25), y_decreased_3(25), y_increased_2(26), y_decreased_3(26), x)
            ElseIf ClimbIndex = 13.0 Then
                ' DragIndex 399 gives x = 0.99 and 15 - 2 * 0.99 = 13.02, which approaches the 13
                ' read at exactly drag 400.
                returnValue = y_increased_2(26) + (y_decreased_3(26) - y_increased_2(26)) * x
            End If

        ElseIf DragIndex = 400.0 Then
            ' Drag 400 is the last curve. Any drag index above 400 matches no band and the result
            ' stays 0.
            If ClimbIndex = 0.0 Then
                returnValue = y_decreased_3(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                m = (ClimbIndex - 0.0) / 0.5
                returnValue = y_decreased_3(0) - (y_decreased_3(0) - y_decreased_3(1)) * m
            ElseIf ClimbIndex = 0.5 Then
                returnValue = y_decreased_3(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                m = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 at drag 400 gives m = 0.5 and 1.2 + (2.5 - 1.2) * 0.5 = 1.85.
                returnValue = y_decreased_3(1) - (y_decreased_3(1) - y_decreased_3(2)) * m
            ElseIf ClimbIndex = 1 Then
                returnValue = y_decreased_3(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                m = (ClimbIndex - 1.0) / 0.5
                returnValue = y_decreased_3(2) - (y_decreased_3(2) - y_decreased_3(3)) * m
            ElseIf ClimbIndex = 1.5 Then
                returnValue = y_decreased_3(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                m = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 at drag 400 gives m = 0.5 and 4.2 + (7.2 - 4.2) * 0.5 = 5.7.
                returnValue = y_decreased_3(3) - (y_decreased_3(3) - y_decreased_3(4)) * m
            ElseIf ClimbIndex = 2 Then
                returnValue = y_decreased_3(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                m = (ClimbIndex - 2.0) / 0.5
                ' For example, ClimbIndex 2.25 gives m = 0.5 and 7.2 + (13 - 7.2) * 0.5 = 10.1.
                returnValue = y_decreased_3(4) - (y_decreased_3(4) - y_decreased_3(5)) * m
            ElseIf ClimbIndex = 2.5 Then
                returnValue = y_decreased_3(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                m = (ClimbIndex - 2.5) / 0.5
                returnValue = y_decreased_3(5) - (y_decreased_3(5) - y_decreased_3(6)) * m
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 at drag 400 reads 13, already on the flat part that began at climb
                ' 2.5.
                returnValue = y_decreased_3(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                m = (ClimbIndex - 3.0) / 0.5
                returnValue = y_decreased_3(6) - (y_decreased_3(6) - y_decreased_3(7)) * m
            ElseIf ClimbIndex = 3.5 Then
                returnValue = y_decreased_3(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                m = (ClimbIndex - 3.5) / 0.5
                returnValue = y_decreased_3(7) - (y_decreased_3(7) - y_decreased_3(8)) * m
            ElseIf ClimbIndex = 4.0 Then
                returnValue = y_decreased_3(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                m = (ClimbIndex - 4.0) / 0.5
                returnValue = y_decreased_3(8) - (y_decreased_3(8) - y_decreased_3(9)) * m
            ElseIf ClimbIndex = 4.5 Then
                returnValue = y_decreased_3(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                m = (ClimbIndex - 4.5) / 0.5
                returnValue = y_decreased_3(9) - (y_decreased_3(9) - y_decreased_3(10)) * m
            ElseIf ClimbIndex = 5.0 Then
                returnValue = y_decreased_3(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                m = (ClimbIndex - 5.0) / 0.5
                returnValue = y_decreased_3(10) - (y_decreased_3(10) - y_decreased_3(11)) * m
            ElseIf ClimbIndex = 5.5 Then
                returnValue = y_decreased_3(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                m = (ClimbIndex - 5.5) / 0.5
                returnValue = y_decreased_3(11) - (y_decreased_3(11) - y_decreased_3(12)) * m
            ElseIf ClimbIndex = 6.0 Then
                returnValue = y_decreased_3(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                m = (ClimbIndex - 6.0) / 0.5
                returnValue = y_decreased_3(12) - (y_decreased_3(12) - y_decreased_3(13)) * m
            ElseIf ClimbIndex = 6.5 Then
                returnValue = y_decreased_3(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                m = (ClimbIndex - 6.5) / 0.5
                returnValue = y_decreased_3(13) - (y_decreased_3(13) - y_decreased_3(14)) * m
            ElseIf ClimbIndex = 7.0 Then
                returnValue = y_decreased_3(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                m = (ClimbIndex - 7.0) / 0.5
                returnValue = y_decreased_3(14) - (y_decreased_3(14) - y_decreased_3(15)) * m
            ElseIf ClimbIndex = 7.5 Then
                returnValue = y_decreased_3(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                m = (ClimbIndex - 7.5) / 0.5
                returnValue = y_decreased_3(15) - (y_decreased_3(15) - y_decreased_3(16)) * m
            ElseIf ClimbIndex = 8.0 Then
                returnValue = y_decreased_3(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                m = (ClimbIndex - 8.0) / 0.5
                returnValue = y_decreased_3(16) - (y_decreased_3(16) - y_decreased_3(17)) * m
            ElseIf ClimbIndex = 8.5 Then
                returnValue = y_decreased_3(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                m = (ClimbIndex - 8.5) / 0.5
                returnValue = y_decreased_3(17) - (y_decreased_3(17) - y_decreased_3(18)) * m
            ElseIf ClimbIndex = 9.0 Then
                returnValue = y_decreased_3(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                m = (ClimbIndex - 9.0) / 0.5
                returnValue = y_decreased_3(18) - (y_decreased_3(18) - y_decreased_3(19)) * m
            ElseIf ClimbIndex = 9.5 Then
                returnValue = y_decreased_3(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                m = (ClimbIndex - 9.5) / 0.5
                returnValue = y_decreased_3(19) - (y_decreased_3(19) - y_decreased_3(20)) * m
            ElseIf ClimbIndex = 10 Then
                ' At drag 400 every grid point from climb 2.5 up, including this one, reads 13.
                returnValue = y_decreased_3(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                m = (ClimbIndex - 10) / 0.5
                returnValue = y_decreased_3(20) - (y_decreased_3(20) - y_decreased_3(21)) * m
            ElseIf ClimbIndex = 10.5 Then
                returnValue = y_decreased_3(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                m = (ClimbIndex - 10.5) / 0.5
                returnValue = y_decreased_3(21) - (y_decreased_3(21) - y_decreased_3(22)) * m
            ElseIf ClimbIndex = 11 Then
                returnValue = y_decreased_3(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                m = (ClimbIndex - 11.0) / 0.5
                returnValue = y_decreased_3(22) - (y_decreased_3(22) - y_decreased_3(23)) * m
            ElseIf ClimbIndex = 11.5 Then
                returnValue = y_decreased_3(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                m = (ClimbIndex - 11.5) / 0.5
                returnValue = y_decreased_3(23) - (y_decreased_3(23) - y_decreased_3(24)) * m
            ElseIf ClimbIndex = 12 Then
                returnValue = y_decreased_3(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                m = (ClimbIndex - 12.0) / 0.5
                returnValue = y_decreased_3(24) - (y_decreased_3(24) - y_decreased_3(25)) * m
            ElseIf ClimbIndex = 12.5 Then
                returnValue = y_decreased_3(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                m = (ClimbIndex - 12.5) / 0.5
                ' This is the last interval in the whole grid. Climb 12.75 at drag 400 gives m =
                ' 0.5, and both ends are 13, so the result is 13.
                returnValue = y_decreased_3(25) - (y_decreased_3(25) - y_decreased_3(26)) * m
            ElseIf ClimbIndex = 13.0 Then
                ' This is the top corner of the grid, drag 400 and climb 13.0.
                returnValue = y_decreased_3(26)
            End If
        End If

        ' The temperature step runs after the lookup, on whatever value the branches left,
        ' including 0. A negative deviation multiplies by zero, so the value is left as read from
        ' the tables. A deviation of 0 skips both branches.
        If ISA_Dev < 0 Then
            ' For example, 10.0 with ISA_Dev -5 gives 10.0 + 0.1 * 0 = 10.0, the same as ISA_Dev
            ' 0.
            returnValue = returnValue + (returnValue / 100) * (0 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' A positive deviation adds 0.25 percent of the value per unit of ISA_Dev. For
            ' example, 10.0 with ISA_Dev 8 gives 10.0 + 0.1 * 2 = 10.2. Multiplying by 0.25 makes
            ' the Integer a Double, so nothing is truncated.
            returnValue = returnValue + (returnValue / 100) * (0.25 * ISA_Dev)
        End If
        ' This is the table time after any temperature scaling, or 0 for input outside the grid.
        Return returnValue
    End Function


End Class
