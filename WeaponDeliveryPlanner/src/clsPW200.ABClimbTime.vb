Partial Public Class clsPW200

    ''' <summary>
    ''' Returns a climb time read from seven chart tables, keyed by climb index and drag index, then
    ''' scaled by ISA_Dev. Climb index is charted from 0 to 15 in steps of 0.5. Drag index has
    ''' tables at 0, 50, 100, 150, 200, 300 and 400. Any input that matches none of the tests below
    ''' (a negative value, a climb index above 15, or a drag index above 400) leaves Result at its
    ''' Double default of 0. The temperature step then keeps it at 0, so callers get 0 rather than
    ''' an error.
    ''' </summary>
    Function ABClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double


        ' One table per charted drag index; the suffix is that drag index. Element k of each table
        ' holds the chart value for climb index k / 2, so element 9 belongs to climb index 4.5.
        Dim WeightD0(), WeightD50(), WeightD100(), WeightD150(), WeightD200(), WeightD300(), WeightD400() As Double
        ' Term holds the share of the 0.5 step above the lower climb breakpoint, but only where
        ' the drag index falls exactly on a table (50 through 400). It stays unused elsewhere.
        Dim Term As Double
        ' Interp has two meanings. In the drag-index-0 branch it is the share of the 0.5 climb step
        ' passed. In every branch where the drag index falls between two tables, it is
        ' the fraction of the way from the lighter-drag table to the heavier one. Each branch sets
        ' it before reading it.
        Dim Interp As Double
        ' Result is never assigned before the branches, so it starts at the Double default of 0.
        ' That 0 is what comes back when no branch matches.
        Dim Result As Double

        ' ReDim gives every table 31 elements (indices 0 to 30), all starting at zero. WeightD0
        ' assigns all 31. The other tables assign only indices 0 to 26, which is climb index 0 to
        ' 13.
        ReDim WeightD0(30), WeightD50(30), WeightD100(30), WeightD150(30), WeightD200(30), WeightD300(30), WeightD400(30)

        ' WeightD0 covers climb index 0 to 15. Each value is at least the one before it; for
        ' example, element 9 (climb index 4.5) is 2.5 and element 10 (climb index 5) is 2.7.
        WeightD0(0) = 0
        ' Element 1 holds the chart value at climb index 0.5. The drag-0 branch returns it
        ' directly for ClimbIndex = 0.5 and also uses it as an end point for two half steps: the
        ' one from 0 to 0.5 and the one from 0.5 to 1.
        WeightD0(1) = 0.3
        WeightD0(2) = 0.6
        WeightD0(3) = 0.95
        ' Element 4 belongs to climb index 2. Its value of 1.3 is also the lighter-drag end of the
        ' blend in the 0 to 50 band when ClimbIndex is exactly 2. There it is paired with
        ' WeightD50(4) = 1.35, so DragIndex = 20 gives 1.3 + 0.05 * 0.4 = 1.32.
        WeightD0(4) = 1.3
        WeightD0(5) = 1.55
        WeightD0(6) = 1.8
        ' Elements 5 to 8 each rise by 0.25. That gives a slope of 0.5 per unit of climb index
        ' between climb indices 2 and 4. The first four steps are wider, at 0.3, 0.3, 0.35 and
        ' 0.35.
        WeightD0(7) = 2.05
        WeightD0(8) = 2.3
        WeightD0(9) = 2.5
        WeightD0(10) = 2.7
        WeightD0(11) = 2.95
        WeightD0(12) = 3.2
        WeightD0(13) = 3.35
        WeightD0(14) = 3.5
        WeightD0(15) = 3.68
        ' Element 16 belongs to climb index 8. From here up to element 30 each step is between 0.1
        ' and 0.2 wide, against 0.25 to 0.35 in the early steps. A given error in ClimbIndex
        ' therefore moves the drag-0 result less at the top of the chart than at the bottom.
        WeightD0(16) = 3.85
        WeightD0(17) = 4.03
        WeightD0(18) = 4.2
        WeightD0(19) = 4.4
        WeightD0(20) = 4.6
        WeightD0(21) = 4.78
        WeightD0(22) = 4.95
        ' Element 23 belongs to climb index 11.5. At this element WeightD50 already holds 7.95, so
        ' the two lightest tables differ by 2.82 here. That gap is what the 0 to 50 band spreads
        ' across its drag fraction.
        WeightD0(23) = 5.13
        WeightD0(24) = 5.3
        WeightD0(25) = 5.43
        ' Element 26 belongs to climb index 13. It is the highest element that any between-drag
        ' band reads, because every band from 0 to 50 upward ends its climb tests at 13.
        WeightD0(26) = 5.55
        ' Elements 27 to 30 cover climb index 13.5 to 15. The drag-0 branch reads them, because
        ' its tests run on to climb index 15 and not just to 13.
        WeightD0(27) = 5.73
        WeightD0(28) = 5.9
        WeightD0(29) = 6.0
        ' Element 30 holds 6.1, the largest value in this table. The drag-0 branch returns it for
        ' ClimbIndex = 15 before the temperature step scales it.
        WeightD0(30) = 6.1

        ' WeightD50 is assigned through element 26. From element 23 (climb index 11.5) to element
        ' 26 it repeats 7.95.
        WeightD50(0) = 0
        ' Elements 1 and 2 hold 0.3 and 0.6, the same values as WeightD0 and WeightD100. At climb
        ' index 0.5 and 1, the 0 to 50 and 50 to 100 blends therefore return the same value for
        ' any drag fraction.
        WeightD50(1) = 0.3
        WeightD50(2) = 0.6
        ' Element 3 (climb index 1.5) is 0.98, against 0.95 in WeightD0. This is the first element
        ' where the two lightest tables differ. The gap then widens with climb index, up to 2.4 at
        ' element 26.
        WeightD50(3) = 0.98
        WeightD50(4) = 1.35
        WeightD50(5) = 1.63
        WeightD50(6) = 1.9
        WeightD50(7) = 2.21
        WeightD50(8) = 2.53
        WeightD50(9) = 2.8
        ' Element 10 belongs to climb index 5. Its value of 3.08 is 0.38 above WeightD0(10), so
        ' the 0 to 50 band at ClimbIndex = 5 and DragIndex = 20 gives 2.7 + 0.38 * 0.4 = 2.852.
        WeightD50(10) = 3.08
        WeightD50(11) = 3.36
        WeightD50(12) = 3.65
        WeightD50(13) = 3.93
        WeightD50(14) = 4.2
        WeightD50(15) = 4.5
        WeightD50(16) = 4.8
        WeightD50(17) = 5.13
        WeightD50(18) = 5.45
        ' Elements 18 through 23 rise by exactly 0.5 per half step: 5.45, 5.95, 6.45, 6.95, 7.45,
        ' 7.95. Results at exactly drag 50 therefore grow by 1.0 per unit of climb index over
        ' climb indices 9 to 11.5.
        WeightD50(19) = 5.95
        WeightD50(20) = 6.45
        WeightD50(21) = 6.95
        WeightD50(22) = 7.45
        WeightD50(23) = 7.95
        WeightD50(24) = 7.95
        WeightD50(25) = 7.95
        WeightD50(26) = 7.95

        ' WeightD100 repeats 7.5 from element 19 (climb index 9.5) through element 26 (climb index
        ' 13).
        WeightD100(0) = 0
        ' The first three elements match WeightD50 (0, 0.3 and 0.6). The 50 to 100 band therefore
        ' returns the same value at climb indices 0, 0.5 and 1 whatever its drag fraction.
        WeightD100(1) = 0.3
        WeightD100(2) = 0.6
        ' Element 3 (climb index 1.5) is 1.0, against 0.98 in WeightD50. This is the first element
        ' where the drag-50 and drag-100 tables part.
        WeightD100(3) = 1.0
        WeightD100(4) = 1.4
        WeightD100(5) = 1.7
        WeightD100(6) = 2.0
        WeightD100(7) = 2.38
        WeightD100(8) = 2.75
        WeightD100(9) = 3.1
        WeightD100(10) = 3.45
        WeightD100(11) = 3.78
        WeightD100(12) = 4.1
        WeightD100(13) = 4.5
        WeightD100(14) = 4.9
        WeightD100(15) = 5.33
        WeightD100(16) = 5.75
        WeightD100(17) = 6.23
        ' Element 18 (climb index 9) is 6.7 and element 19 is 7.5. That step of 0.8 is the largest
        ' in this table; every earlier step lies between 0.3 and 0.48.
        WeightD100(18) = 6.7
        WeightD100(19) = 7.5
        WeightD100(20) = 7.5
        WeightD100(21) = 7.5
        WeightD100(22) = 7.5
        ' Element 23 holds 7.5, while WeightD50(23) holds 7.95. From climb index 11.5 upward the
        ' drag-100 table therefore sits below the drag-50 table, and the 50 to 100 band falls as
        ' DragIndex rises there.
        WeightD100(23) = 7.5
        WeightD100(24) = 7.5
        WeightD100(25) = 7.5
        WeightD100(26) = 7.5

        ' WeightD150 repeats 7.11 from element 13 (climb index 6.5) through element 26.
        WeightD150(0) = 0
        ' Element 1 is 0.4. WeightD150 is the first table whose value at climb index 0.5 differs
        ' from 0.3, so the 100 to 150 band blends 0.3 toward 0.4 at that breakpoint.
        WeightD150(1) = 0.4
        WeightD150(2) = 0.8
        WeightD150(3) = 1.24
        WeightD150(4) = 1.68
        WeightD150(5) = 2.08
        WeightD150(6) = 2.48
        WeightD150(7) = 2.9
        WeightD150(8) = 3.33
        WeightD150(9) = 3.79
        WeightD150(10) = 4.35
        WeightD150(11) = 4.99
        ' Elements 11, 12 and 13 hold 4.99, 6.05 and 7.11, which is a step of 1.06 each time. The
        ' table then flattens at 7.11, so the steep part of the drag-150 curve lies between climb
        ' indices 5.5 and 6.5.
        WeightD150(12) = 6.05
        WeightD150(13) = 7.11
        WeightD150(14) = 7.11
        WeightD150(15) = 7.11
        WeightD150(16) = 7.11
        WeightD150(17) = 7.11
        WeightD150(18) = 7.11
        WeightD150(19) = 7.11
        WeightD150(20) = 7.11
        WeightD150(21) = 7.11
        WeightD150(22) = 7.11
        WeightD150(23) = 7.11
        WeightD150(24) = 7.11
        WeightD150(25) = 7.11
        WeightD150(26) = 7.11

        ' WeightD200 repeats 8.0 from element 12 (climb index 6) through element 26.
        WeightD200(0) = 0
        ' Elements 1 and 2 hold 0.5 and 1.0. The drag-200 curve therefore starts at 1.0 per unit
        ' of climb index, against 0.6 per unit for drag 0 and drag 50.
        WeightD200(1) = 0.5
        WeightD200(2) = 1.0
        WeightD200(3) = 1.48
        WeightD200(4) = 1.95
        WeightD200(5) = 2.45
        WeightD200(6) = 2.95
        WeightD200(7) = 3.43
        WeightD200(8) = 3.9
        WeightD200(9) = 4.48
        WeightD200(10) = 5.25
        WeightD200(11) = 6.2
        ' Element 12 jumps 1.8 above element 11 (6.2). Its value of 8.0 is the largest held by any
        ' of the seven tables, so exact drag 200 gives the highest plateau.
        WeightD200(12) = 8.0
        WeightD200(13) = 8.0
        WeightD200(14) = 8.0
        WeightD200(15) = 8.0
        WeightD200(16) = 8.0
        WeightD200(17) = 8.0
        WeightD200(18) = 8.0
        WeightD200(19) = 8.0
        WeightD200(20) = 8.0
        WeightD200(21) = 8.0
        WeightD200(22) = 8.0
        WeightD200(23) = 8.0
        WeightD200(24) = 8.0
        WeightD200(25) = 8.0
        WeightD200(26) = 8.0

        ' WeightD300 repeats 7.1 from element 10 (climb index 5) through element 26.
        WeightD300(0) = 0
        ' Elements 1 to 6 step by 0.62 or 0.63 in turn (0.63, 1.25, 1.88, 2.5, 3.13, 3.75). This
        ' is close to a straight line of 1.25 per unit of climb index.
        WeightD300(1) = 0.63
        WeightD300(2) = 1.25
        WeightD300(3) = 1.88
        WeightD300(4) = 2.5
        WeightD300(5) = 3.13
        WeightD300(6) = 3.75
        WeightD300(7) = 4.4
        WeightD300(8) = 5.05
        WeightD300(9) = 6.0
        ' Element 10 reaches 7.1, which is below WeightD200's plateau of 8.0. For climb index 6
        ' and above, the 200 to 300 band therefore moves from 8.0 down toward 7.1 as DragIndex
        ' rises.
        WeightD300(10) = 7.1
        WeightD300(11) = 7.1
        WeightD300(12) = 7.1
        WeightD300(13) = 7.1
        WeightD300(14) = 7.1
        WeightD300(15) = 7.1
        WeightD300(16) = 7.1
        WeightD300(17) = 7.1
        WeightD300(18) = 7.1
        WeightD300(19) = 7.1
        WeightD300(20) = 7.1
        WeightD300(21) = 7.1
        WeightD300(22) = 7.1
        WeightD300(23) = 7.1
        WeightD300(24) = 7.1
        WeightD300(25) = 7.1
        WeightD300(26) = 7.1

        ' WeightD400 repeats 7.1 from element 8 (climb index 4) through element 26.
        WeightD400(0) = 0
        ' Elements 1 to 4 step by exactly 0.75 (0.75, 1.5, 2.25, 3.0), which is 1.5 per unit of
        ' climb index. This is the steepest start of the seven tables.
        WeightD400(1) = 0.75
        WeightD400(2) = 1.5
        WeightD400(3) = 2.25
        WeightD400(4) = 3.0
        WeightD400(5) = 3.78
        WeightD400(6) = 4.55
        WeightD400(7) = 5.55
        ' From element 8 on, the table holds the same 7.1 as WeightD300's plateau, which starts at
        ' element 10. For climb index 5 and above, the 300 to 400 band therefore returns 7.1
        ' whatever its drag fraction.
        WeightD400(8) = 7.1
        WeightD400(9) = 7.1
        WeightD400(10) = 7.1
        WeightD400(11) = 7.1
        WeightD400(12) = 7.1
        WeightD400(13) = 7.1
        WeightD400(14) = 7.1
        WeightD400(15) = 7.1
        WeightD400(16) = 7.1
        WeightD400(17) = 7.1
        WeightD400(18) = 7.1
        WeightD400(19) = 7.1
        WeightD400(20) = 7.1
        WeightD400(21) = 7.1
        WeightD400(22) = 7.1
        WeightD400(23) = 7.1
        WeightD400(24) = 7.1
        WeightD400(25) = 7.1
        WeightD400(26) = 7.1

        ' The drag tests alternate between exact matches on a charted drag index (tested with =)
        ' and the open interval up to the next one. The tests are disjoint, so each drag index
        ' runs exactly one branch. Exact values such as 50 read one table; values strictly between
        ' two tables, such as 75, blend two tables.
        If DragIndex = 0 Then
            ' Element 0 is 0 in every table, so climb index 0 returns 0 at any drag index.
            If ClimbIndex = 0 Then
                Result = WeightD0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Interp is the share of the 0.5 step above the lower climb breakpoint. Inside this
                ' test it lies strictly between 0 and 1.
                Interp = (ClimbIndex - 0) / 0.5
                ' This is the same arithmetic as WeightD0(0) + (WeightD0(1) - WeightD0(0)) *
                ' Interp. With ClimbIndex = 0.25 it gives 0 - (0 - 0.3) * 0.5 = 0.15. With
                ' ClimbIndex = 2.25 on the WeightD0(4)/WeightD0(5) pair it gives 1.3 - (1.3 -
                ' 1.55) * 0.5 = 1.425.
                Result = WeightD0(0) - (WeightD0(0) - WeightD0(1)) * Interp
            ElseIf ClimbIndex = 0.5 Then
                ' The exact-breakpoint tests use = on a Double. Half steps such as 0.5 and 2.5 are
                ' exact binary doubles, so a typed value matches. A computed value that lands a
                ' hair off a breakpoint goes to the neighbouring open-interval test instead.
                Result = WeightD0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Subtracting the lower breakpoint first puts Interp on a 0-to-1 scale within this
                ' half step. ClimbIndex = 0.75 gives (0.75 - 0.5) / 0.5 = 0.5.
                Interp = (ClimbIndex - 0.5) / 0.5
                ' Subtracting a negative difference adds, so 0.3 - (0.3 - 0.6) * 0.5 = 0.45.
                ' Interp lies strictly between 0 and 1 here, so the result lies strictly between
                ' the two end points 0.3 and 0.6.
                Result = WeightD0(1) - (WeightD0(1) - WeightD0(2)) * Interp
            ElseIf ClimbIndex = 1 Then
                ' The exact test returns element 2 = 0.6. The interpolated values just below and
                ' just above climb index 1 both approach 0.6, so the drag-0 curve has no jump at
                ' this breakpoint.
                Result = WeightD0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' Each open-interval test joins two comparisons with And. In Visual Basic And
                ' evaluates both sides, but with plain Double comparisons this changes no result.
                Interp = (ClimbIndex - 1) / 0.5
                ' ClimbIndex = 1.2 gives Interp = 0.2 / 0.5 = 0.4 and Result = 0.6 + (0.95 - 0.6)
                ' * 0.4 = 0.74. As with all Double arithmetic here, the stored result can differ
                ' from this decimal figure in its last digits.
                Result = WeightD0(2) - (WeightD0(2) - WeightD0(3)) * Interp
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Interp = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex = 1.75 gives Interp = 0.5 and Result = 0.95 + (1.3 - 0.95) * 0.5 =
                ' 1.125.
                Result = WeightD0(3) - (WeightD0(3) - WeightD0(4)) * Interp
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex = 2 returns element 4 = 1.3 with no arithmetic. This is the same
                ' value the half steps on either side reach at their ends.
                Result = WeightD0(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Interp = (ClimbIndex - 2) / 0.5
                Result = WeightD0(4) - (WeightD0(4) - WeightD0(5)) * Interp
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Interp = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex = 2.75 gives Interp = 0.5 and Result = 1.55 + (1.8 - 1.55) * 0.5 =
                ' 1.675.
                Result = WeightD0(5) - (WeightD0(5) - WeightD0(6)) * Interp
            ElseIf ClimbIndex = 3 Then
                Result = WeightD0(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Interp = (ClimbIndex - 3) / 0.5
                Result = WeightD0(6) - (WeightD0(6) - WeightD0(7)) * Interp
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Interp = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex = 3.6 gives Interp = 0.1 / 0.5 = 0.2 and Result = 2.05 + (2.3 - 2.05)
                ' * 0.2 = 2.1.
                Result = WeightD0(7) - (WeightD0(7) - WeightD0(8)) * Interp
            ElseIf ClimbIndex = 4 Then
                Result = WeightD0(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Interp = (ClimbIndex - 4) / 0.5
                ' ClimbIndex = 4.25 gives Interp = 0.5 and Result = 2.3 + (2.5 - 2.3) * 0.5 = 2.4.
                Result = WeightD0(8) - (WeightD0(8) - WeightD0(9)) * Interp
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Interp = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex = 4.75 gives 2.5 + (2.7 - 2.5) * 0.5 = 2.6. This is halfway between
                ' the values charted at 4.5 and 5.
                Result = WeightD0(9) - (WeightD0(9) - WeightD0(10)) * Interp
            ElseIf ClimbIndex = 5 Then
                Result = WeightD0(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Interp = (ClimbIndex - 5) / 0.5
                ' ClimbIndex = 5.1 gives Interp = 0.2 and Result = 2.7 + (2.95 - 2.7) * 0.2 =
                ' 2.75.
                Result = WeightD0(10) - (WeightD0(10) - WeightD0(11)) * Interp
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Interp = (ClimbIndex - 5.5) / 0.5
                Result = WeightD0(11) - (WeightD0(11) - WeightD0(12)) * Interp
            ElseIf ClimbIndex = 6 Then
                Result = WeightD0(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Interp = (ClimbIndex - 6) / 0.5
                ' ClimbIndex = 6.25 gives Interp = 0.5 and Result = 3.2 + (3.35 - 3.2) * 0.5 =
                ' 3.275.
                Result = WeightD0(12) - (WeightD0(12) - WeightD0(13)) * Interp
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Interp = (ClimbIndex - 6.5) / 0.5
                Result = WeightD0(13) - (WeightD0(13) - WeightD0(14)) * Interp
            ElseIf ClimbIndex = 7 Then
                Result = WeightD0(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Interp = (ClimbIndex - 7) / 0.5
                ' ClimbIndex = 7.4 gives Interp = 0.4 / 0.5 = 0.8 and Result = 3.5 + (3.68 - 3.5)
                ' * 0.8 = 3.644.
                Result = WeightD0(14) - (WeightD0(14) - WeightD0(15)) * Interp
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Interp = (ClimbIndex - 7.5) / 0.5
                Result = WeightD0(15) - (WeightD0(15) - WeightD0(16)) * Interp
            ElseIf ClimbIndex = 8 Then
                Result = WeightD0(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Interp = (ClimbIndex - 8) / 0.5
                ' ClimbIndex = 8.25 gives Interp = 0.5 and Result = 3.85 + (4.03 - 3.85) * 0.5 =
                ' 3.94.
                Result = WeightD0(16) - (WeightD0(16) - WeightD0(17)) * Interp
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Interp = (ClimbIndex - 8.5) / 0.5
                Result = WeightD0(17) - (WeightD0(17) - WeightD0(18)) * Interp
            ElseIf ClimbIndex = 9 Then
                Result = WeightD0(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Interp = (ClimbIndex - 9) / 0.5
                ' ClimbIndex = 9.1 gives Interp = 0.2 and Result = 4.2 + (4.4 - 4.2) * 0.2 = 4.24.
                Result = WeightD0(18) - (WeightD0(18) - WeightD0(19)) * Interp
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Interp = (ClimbIndex - 9.5) / 0.5
                Result = WeightD0(19) - (WeightD0(19) - WeightD0(20)) * Interp
            ElseIf ClimbIndex = 10 Then
                Result = WeightD0(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Interp = (ClimbIndex - 10) / 0.5
                ' ClimbIndex = 10.25 gives Interp = 0.5 and Result = 4.6 + (4.78 - 4.6) * 0.5 =
                ' 4.69.
                Result = WeightD0(20) - (WeightD0(20) - WeightD0(21)) * Interp
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Interp = (ClimbIndex - 10.5) / 0.5
                Result = WeightD0(21) - (WeightD0(21) - WeightD0(22)) * Interp
            ElseIf ClimbIndex = 11 Then
                Result = WeightD0(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Interp = (ClimbIndex - 11) / 0.5
                ' ClimbIndex = 11.25 gives Interp = 0.5 and Result = 4.95 + (5.13 - 4.95) * 0.5 =
                ' 5.04.
                Result = WeightD0(22) - (WeightD0(22) - WeightD0(23)) * Interp
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Interp = (ClimbIndex - 11.5) / 0.5
                Result = WeightD0(23) - (WeightD0(23) - WeightD0(24)) * Interp
            ElseIf ClimbIndex = 12 Then
                Result = WeightD0(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Interp = (ClimbIndex - 12) / 0.5
                ' ClimbIndex = 12.4 gives Interp = 0.8 and Result = 5.3 + (5.43 - 5.3) * 0.8 =
                ' 5.404.
                Result = WeightD0(24) - (WeightD0(24) - WeightD0(25)) * Interp
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Interp = (ClimbIndex - 12.5) / 0.5
                Result = WeightD0(25) - (WeightD0(25) - WeightD0(26)) * Interp
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns element 26 = 5.55. Unlike the between-drag bands, which
                ' stop at this breakpoint, the drag-0 chain goes on through 15.
                Result = WeightD0(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Interp = (ClimbIndex - 13) / 0.5
                ' ClimbIndex = 13.25 gives Interp = 0.5 and Result = 5.55 + (5.73 - 5.55) * 0.5 =
                ' 5.64. This reads the elements 27 and up that only WeightD0 assigns.
                Result = WeightD0(26) - (WeightD0(26) - WeightD0(27)) * Interp
            ElseIf ClimbIndex = 13.5 Then
                Result = WeightD0(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Interp = (ClimbIndex - 13.5) / 0.5
                ' ClimbIndex = 13.75 gives Interp = 0.5 and Result = 5.73 + (5.9 - 5.73) * 0.5 =
                ' 5.815.
                Result = WeightD0(27) - (WeightD0(27) - WeightD0(28)) * Interp
            ElseIf ClimbIndex = 14 Then
                Result = WeightD0(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Interp = (ClimbIndex - 14) / 0.5
                ' ClimbIndex = 14.1 gives Interp = 0.2 and Result = 5.9 + (6.0 - 5.9) * 0.2 =
                ' 5.92.
                Result = WeightD0(28) - (WeightD0(28) - WeightD0(29)) * Interp
            ElseIf ClimbIndex = 14.5 Then
                Result = WeightD0(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Interp = (ClimbIndex - 14.5) / 0.5
                ' ClimbIndex = 14.9 gives Interp = 0.8 and Result = 6.0 + (6.1 - 6.0) * 0.8 =
                ' 6.08. This is the last open interval, so values approach 6.1 from below.
                Result = WeightD0(29) - (WeightD0(29) - WeightD0(30)) * Interp
            ElseIf ClimbIndex = 15 Then
                ' This exact test closes the drag-0 chain. The branch therefore covers the closed
                ' range of climb index 0 to 15, and its largest possible value is element 30 =
                ' 6.1.
                Result = WeightD0(30)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' Interp is the fraction of the way from drag 0 to drag 50. DragIndex = 20 gives 20 /
            ' 50 = 0.4.
            Interp = (DragIndex - 0) / 50
            ' No blend is needed at climb index 0, because both tables hold 0 there.
            If ClimbIndex = 0 Then
                Result = WeightD0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Interpolate receives, in this order: the lower climb breakpoint, the 0.5 step,
                ' the climb index, the lower-breakpoint values for the lighter- and heavier-drag
                ' tables, the upper-breakpoint values for the same two tables, and the drag
                ' fraction. Every between-drag call in this function follows the same argument
                ' order.
                Result = Interpolate(0, 0.5, ClimbIndex, WeightD0(0), WeightD50(0), WeightD0(1), WeightD50(1), Interp)
            ElseIf ClimbIndex = 0.5 Then
                ' On an exact climb breakpoint, only the drag blend is applied. DragIndex = 20
                ' with ClimbIndex = 1.5 gives 0.95 + (0.98 - 0.95) * 0.4 = 0.962.
                Result = WeightD0(1) + (WeightD50(1) - WeightD0(1)) * Interp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' With ClimbIndex = 0.75 and DragIndex = 20, this passes breakpoint 0.5, the pair
                ' 0.3/0.3 at climb 0.5, the pair 0.6/0.6 at climb 1, and drag fraction 0.4. The
                ' two tables agree on both pairs here.
                Result = Interpolate(0.5, 0.5, ClimbIndex, WeightD0(1), WeightD50(1), WeightD0(2), WeightD50(2), Interp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex = 1 with DragIndex = 20 gives 0.6 + (0.6 - 0.6) * 0.4 = 0.6. Both
                ' tables hold 0.6 at element 2, so the drag fraction has no effect.
                Result = WeightD0(2) + (WeightD50(2) - WeightD0(2)) * Interp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' Passing 1.0 and 0.5 as the first two arguments selects the half step from climb
                ' index 1 to 1.5. The lower-breakpoint values come from element 2 and the upper
                ' ones from element 3 of each table.
                Result = Interpolate(1.0, 0.5, ClimbIndex, WeightD0(2), WeightD50(2), WeightD0(3), WeightD50(3), Interp)
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD0(3) + (WeightD50(3) - WeightD0(3)) * Interp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Result = Interpolate(1.5, 0.5, ClimbIndex, WeightD0(3), WeightD50(3), WeightD0(4), WeightD50(4), Interp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex = 2 with DragIndex = 20 gives 1.3 + (1.35 - 1.3) * 0.4 = 1.32.
                Result = WeightD0(4) + (WeightD50(4) - WeightD0(4)) * Interp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Result = Interpolate(2, 0.5, ClimbIndex, WeightD0(4), WeightD50(4), WeightD0(5), WeightD50(5), Interp)
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD0(5) + (WeightD50(5) - WeightD0(5)) * Interp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Result = Interpolate(2.5, 0.5, ClimbIndex, WeightD0(5), WeightD50(5), WeightD0(6), WeightD50(6), Interp)
            ElseIf ClimbIndex = 3 Then
                Result = WeightD0(6) + (WeightD50(6) - WeightD0(6)) * Interp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex = 3.25 with DragIndex = 20 passes lower breakpoint 3, the pair
                ' 1.8/1.9 at climb 3, the pair 2.05/2.21 at climb 3.5, and drag fraction 0.4.
                Result = Interpolate(3, 0.5, ClimbIndex, WeightD0(6), WeightD50(6), WeightD0(7), WeightD50(7), Interp)
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD0(7) + (WeightD50(7) - WeightD0(7)) * Interp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Result = Interpolate(3.5, 0.5, ClimbIndex, WeightD0(7), WeightD50(7), WeightD0(8), WeightD50(8), Interp)
            ElseIf ClimbIndex = 4 Then
                Result = WeightD0(8) + (WeightD50(8) - WeightD0(8)) * Interp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Result = Interpolate(4, 0.5, ClimbIndex, WeightD0(8), WeightD50(8), WeightD0(9), WeightD50(9), Interp)
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD0(9) + (WeightD50(9) - WeightD0(9)) * Interp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Result = Interpolate(4.5, 0.5, ClimbIndex, WeightD0(9), WeightD50(9), WeightD0(10), WeightD50(10), Interp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex = 5 with DragIndex = 20 gives 2.7 + (3.08 - 2.7) * 0.4 = 2.852.
                Result = WeightD0(10) + (WeightD50(10) - WeightD0(10)) * Interp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Result = Interpolate(5, 0.5, ClimbIndex, WeightD0(10), WeightD50(10), WeightD0(11), WeightD50(11), Interp)
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD0(11) + (WeightD50(11) - WeightD0(11)) * Interp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Result = Interpolate(5.5, 0.5, ClimbIndex, WeightD0(11), WeightD50(11), WeightD0(12), WeightD50(12), Interp)
            ElseIf ClimbIndex = 6 Then
                Result = WeightD0(12) + (WeightD50(12) - WeightD0(12)) * Interp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' Each Interpolate call passes elements k and k + 1 of both tables, where k is
                ' twice the lower breakpoint. Here the lower breakpoint 6 selects elements 12 and
                ' 13. Any edit to a breakpoint must change the element numbers to match.
                Result = Interpolate(6, 0.5, ClimbIndex, WeightD0(12), WeightD50(12), WeightD0(13), WeightD50(13), Interp)
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD0(13) + (WeightD50(13) - WeightD0(13)) * Interp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Result = Interpolate(6.5, 0.5, ClimbIndex, WeightD0(13), WeightD50(13), WeightD0(14), WeightD50(14), Interp)
            ElseIf ClimbIndex = 7 Then
                Result = WeightD0(14) + (WeightD50(14) - WeightD0(14)) * Interp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Result = Interpolate(7, 0.5, ClimbIndex, WeightD0(14), WeightD50(14), WeightD0(15), WeightD50(15), Interp)
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD0(15) + (WeightD50(15) - WeightD0(15)) * Interp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Result = Interpolate(7.5, 0.5, ClimbIndex, WeightD0(15), WeightD50(15), WeightD0(16), WeightD50(16), Interp)
            ElseIf ClimbIndex = 8 Then
                Result = WeightD0(16) + (WeightD50(16) - WeightD0(16)) * Interp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Result = Interpolate(8, 0.5, ClimbIndex, WeightD0(16), WeightD50(16), WeightD0(17), WeightD50(17), Interp)
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD0(17) + (WeightD50(17) - WeightD0(17)) * Interp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Result = Interpolate(8.5, 0.5, ClimbIndex, WeightD0(17), WeightD50(17), WeightD0(18), WeightD50(18), Interp)
            ElseIf ClimbIndex = 9 Then
                ' ClimbIndex = 9 with DragIndex = 20 gives 4.2 + (5.45 - 4.2) * 0.4 = 4.7. The two
                ' tables are 1.25 apart at this breakpoint, so the drag fraction weighs more here
                ' than at low climb index.
                Result = WeightD0(18) + (WeightD50(18) - WeightD0(18)) * Interp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Result = Interpolate(9, 0.5, ClimbIndex, WeightD0(18), WeightD50(18), WeightD0(19), WeightD50(19), Interp)
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD0(19) + (WeightD50(19) - WeightD0(19)) * Interp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Result = Interpolate(9.5, 0.5, ClimbIndex, WeightD0(19), WeightD50(19), WeightD0(20), WeightD50(20), Interp)
            ElseIf ClimbIndex = 10 Then
                Result = WeightD0(20) + (WeightD50(20) - WeightD0(20)) * Interp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Result = Interpolate(10, 0.5, ClimbIndex, WeightD0(20), WeightD50(20), WeightD0(21), WeightD50(21), Interp)
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD0(21) + (WeightD50(21) - WeightD0(21)) * Interp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Result = Interpolate(10.5, 0.5, ClimbIndex, WeightD0(21), WeightD50(21), WeightD0(22), WeightD50(22), Interp)
            ElseIf ClimbIndex = 11 Then
                ' ClimbIndex = 11 with DragIndex = 20 gives 4.95 + (7.45 - 4.95) * 0.4 = 5.95.
                Result = WeightD0(22) + (WeightD50(22) - WeightD0(22)) * Interp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Result = Interpolate(11, 0.5, ClimbIndex, WeightD0(22), WeightD50(22), WeightD0(23), WeightD50(23), Interp)
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD0(23) + (WeightD50(23) - WeightD0(23)) * Interp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Result = Interpolate(11.5, 0.5, ClimbIndex, WeightD0(23), WeightD50(23), WeightD0(24), WeightD50(24), Interp)
            ElseIf ClimbIndex = 12 Then
                ' ClimbIndex = 12 with DragIndex = 20 gives 5.3 + (7.95 - 5.3) * 0.4 = 6.36.
                Result = WeightD0(24) + (WeightD50(24) - WeightD0(24)) * Interp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Result = Interpolate(12, 0.5, ClimbIndex, WeightD0(24), WeightD50(24), WeightD0(25), WeightD50(25), Interp)
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD0(25) + (WeightD50(25) - WeightD0(25)) * Interp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' ClimbIndex = 12.75 passes lower breakpoint 12.5 and elements 25 and 26, which
                ' are 5.43/7.95 at climb 12.5 and 5.55/7.95 at climb 13.
                Result = Interpolate(12.5, 0.5, ClimbIndex, WeightD0(25), WeightD50(25), WeightD0(26), WeightD50(26), Interp)
            ElseIf ClimbIndex = 13 Then
                ' This is the last climb test in this band. A climb index above 13 with a drag
                ' index strictly between 0 and 50 matches nothing here and returns 0. Every other
                ' between-drag band also stops at climb index 13.
                Result = WeightD0(26) + (WeightD50(26) - WeightD0(26)) * Interp
            End If
        ElseIf DragIndex = 50 Then
            ' At exactly drag 50 only WeightD50 is read. Term carries the climb fraction, and
            ' Interp is left unassigned in this branch.
            If ClimbIndex = 0 Then
                Result = WeightD50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Term plays the part here that Interp plays in the drag-0 branch. After the
                ' branches only Result is read, so neither variable affects anything past this If
                ' block.
                Term = (ClimbIndex - 0) / 0.5
                ' With ClimbIndex = 3.25, Term = 0.5 and Result = 1.9 - (1.9 - 2.21) * 0.5 =
                ' 2.055.
                Result = WeightD50(0) - (WeightD50(0) - WeightD50(1)) * Term
            ElseIf ClimbIndex = 0.5 Then
                Result = WeightD50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Term = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex = 0.75 gives Term = 0.5 and Result = 0.3 + (0.6 - 0.3) * 0.5 = 0.45.
                ' This is the same as drag 0, because the two tables agree on elements 1 and 2.
                Result = WeightD50(1) - (WeightD50(1) - WeightD50(2)) * Term
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex = 1 returns 0.6. This is the same value the 0 to 50 band returns at
                ' climb index 1 for any drag fraction, so exact drag 50 and the band just below it
                ' meet here.
                Result = WeightD50(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Term = (ClimbIndex - 1) / 0.5
                Result = WeightD50(2) - (WeightD50(2) - WeightD50(3)) * Term
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Term = (ClimbIndex - 1.5) / 0.5
                Result = WeightD50(3) - (WeightD50(3) - WeightD50(4)) * Term
            ElseIf ClimbIndex = 2 Then
                Result = WeightD50(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Term = (ClimbIndex - 2) / 0.5
                Result = WeightD50(4) - (WeightD50(4) - WeightD50(5)) * Term
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Term = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex = 2.75 gives Term = 0.5 and Result = 1.63 + (1.9 - 1.63) * 0.5 =
                ' 1.765.
                Result = WeightD50(5) - (WeightD50(5) - WeightD50(6)) * Term
            ElseIf ClimbIndex = 3 Then
                Result = WeightD50(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Term = (ClimbIndex - 3) / 0.5
                Result = WeightD50(6) - (WeightD50(6) - WeightD50(7)) * Term
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Term = (ClimbIndex - 3.5) / 0.5
                Result = WeightD50(7) - (WeightD50(7) - WeightD50(8)) * Term
            ElseIf ClimbIndex = 4 Then
                Result = WeightD50(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Term = (ClimbIndex - 4) / 0.5
                Result = WeightD50(8) - (WeightD50(8) - WeightD50(9)) * Term
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Term = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex = 4.75 gives Term = 0.5 and Result = 2.8 + (3.08 - 2.8) * 0.5 = 2.94.
                Result = WeightD50(9) - (WeightD50(9) - WeightD50(10)) * Term
            ElseIf ClimbIndex = 5 Then
                Result = WeightD50(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Term = (ClimbIndex - 5) / 0.5
                Result = WeightD50(10) - (WeightD50(10) - WeightD50(11)) * Term
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Term = (ClimbIndex - 5.5) / 0.5
                Result = WeightD50(11) - (WeightD50(11) - WeightD50(12)) * Term
            ElseIf ClimbIndex = 6 Then
                Result = WeightD50(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Term = (ClimbIndex - 6) / 0.5
                Result = WeightD50(12) - (WeightD50(12) - WeightD50(13)) * Term
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Term = (ClimbIndex - 6.5) / 0.5
                Result = WeightD50(13) - (WeightD50(13) - WeightD50(14)) * Term
            ElseIf ClimbIndex = 7 Then
                Result = WeightD50(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Term = (ClimbIndex - 7) / 0.5
                ' ClimbIndex = 7.25 gives Term = 0.5 and Result = 4.2 + (4.5 - 4.2) * 0.5 = 4.35.
                Result = WeightD50(14) - (WeightD50(14) - WeightD50(15)) * Term
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Term = (ClimbIndex - 7.5) / 0.5
                Result = WeightD50(15) - (WeightD50(15) - WeightD50(16)) * Term
            ElseIf ClimbIndex = 8 Then
                Result = WeightD50(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Term = (ClimbIndex - 8) / 0.5
                Result = WeightD50(16) - (WeightD50(16) - WeightD50(17)) * Term
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Term = (ClimbIndex - 8.5) / 0.5
                Result = WeightD50(17) - (WeightD50(17) - WeightD50(18)) * Term
            ElseIf ClimbIndex = 9 Then
                Result = WeightD50(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Term = (ClimbIndex - 9) / 0.5
                ' ClimbIndex = 9.25 gives Term = 0.5 and Result = 5.45 + (5.95 - 5.45) * 0.5 =
                ' 5.7.
                Result = WeightD50(18) - (WeightD50(18) - WeightD50(19)) * Term
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Term = (ClimbIndex - 9.5) / 0.5
                Result = WeightD50(19) - (WeightD50(19) - WeightD50(20)) * Term
            ElseIf ClimbIndex = 10 Then
                Result = WeightD50(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Term = (ClimbIndex - 10) / 0.5
                Result = WeightD50(20) - (WeightD50(20) - WeightD50(21)) * Term
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Term = (ClimbIndex - 10.5) / 0.5
                Result = WeightD50(21) - (WeightD50(21) - WeightD50(22)) * Term
            ElseIf ClimbIndex = 11 Then
                Result = WeightD50(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Term = (ClimbIndex - 11) / 0.5
                ' ClimbIndex = 11.25 gives Term = 0.5 and Result = 7.45 + (7.95 - 7.45) * 0.5 =
                ' 7.7.
                Result = WeightD50(22) - (WeightD50(22) - WeightD50(23)) * Term
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Term = (ClimbIndex - 11.5) / 0.5
                ' Both end points are 7.95 here, so the product is 0 and ClimbIndex = 11.75
                ' returns 7.95 whatever Term is.
                Result = WeightD50(23) - (WeightD50(23) - WeightD50(24)) * Term
            ElseIf ClimbIndex = 12 Then
                Result = WeightD50(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Term = (ClimbIndex - 12) / 0.5
                Result = WeightD50(24) - (WeightD50(24) - WeightD50(25)) * Term
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD50(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Term = (ClimbIndex - 12.5) / 0.5
                Result = WeightD50(25) - (WeightD50(25) - WeightD50(26)) * Term
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns element 26 = 7.95. This is the value reached at every
                ' climb index from 11.5 up to this point.
                Result = WeightD50(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Term = (ClimbIndex - 13) / 0.5
                Result = WeightD50(26) - (WeightD50(26) - WeightD50(27)) * Term
            ElseIf ClimbIndex = 13.5 Then
                Result = WeightD50(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Term = (ClimbIndex - 13.5) / 0.5
                Result = WeightD50(27) - (WeightD50(27) - WeightD50(28)) * Term
            ElseIf ClimbIndex = 14 Then
                Result = WeightD50(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Term = (ClimbIndex - 14) / 0.5
                Result = WeightD50(28) - (WeightD50(28) - WeightD50(29)) * Term
            ElseIf ClimbIndex = 14.5 Then
                Result = WeightD50(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Term = (ClimbIndex - 14.5) / 0.5
                Result = WeightD50(29) - (WeightD50(29) - WeightD50(30)) * Term
            ElseIf ClimbIndex = 15 Then
                Result = WeightD50(30)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Interp is the fraction of the way from drag 50 to drag 100. DragIndex = 75 gives (75
            ' - 50) / 50 = 0.5.
            Interp = (DragIndex - 50) / 50
            If ClimbIndex = 0 Then
                Result = WeightD50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' ClimbIndex = 0.25 with DragIndex = 75 passes breakpoint 0, the pair 0/0 at climb
                ' 0, the pair 0.3/0.3 at climb 0.5, and drag fraction 0.5.
                Result = Interpolate(0, 0.5, ClimbIndex, WeightD50(0), WeightD100(0), WeightD50(1), WeightD100(1), Interp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex = 0.5 with DragIndex = 75 gives 0.3 + (0.3 - 0.3) * 0.5 = 0.3. Both
                ' tables hold 0.3 at element 1.
                Result = WeightD50(1) + (WeightD100(1) - WeightD50(1)) * Interp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Result = Interpolate(0.5, 0.5, ClimbIndex, WeightD50(1), WeightD100(1), WeightD50(2), WeightD100(2), Interp)
            ElseIf ClimbIndex = 1 Then
                Result = WeightD50(2) + (WeightD100(2) - WeightD50(2)) * Interp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Result = Interpolate(1.0, 0.5, ClimbIndex, WeightD50(2), WeightD100(2), WeightD50(3), WeightD100(3), Interp)
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD50(3) + (WeightD100(3) - WeightD50(3)) * Interp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Result = Interpolate(1.5, 0.5, ClimbIndex, WeightD50(3), WeightD100(3), WeightD50(4), WeightD100(4), Interp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex = 2 with DragIndex = 75 gives 1.35 + (1.4 - 1.35) * 0.5 = 1.375.
                Result = WeightD50(4) + (WeightD100(4) - WeightD50(4)) * Interp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Result = Interpolate(2, 0.5, ClimbIndex, WeightD50(4), WeightD100(4), WeightD50(5), WeightD100(5), Interp)
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD50(5) + (WeightD100(5) - WeightD50(5)) * Interp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Result = Interpolate(2.5, 0.5, ClimbIndex, WeightD50(5), WeightD100(5), WeightD50(6), WeightD100(6), Interp)
            ElseIf ClimbIndex = 3 Then
                ' DragIndex = 75 with ClimbIndex = 3 gives 1.9 + (2.0 - 1.9) * 0.5 = 1.95.
                Result = WeightD50(6) + (WeightD100(6) - WeightD50(6)) * Interp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex = 3.25 with DragIndex = 75 passes lower breakpoint 3, the pair
                ' 1.9/2.0 at climb 3, the pair 2.21/2.38 at climb 3.5, and drag fraction 0.5.
                Result = Interpolate(3, 0.5, ClimbIndex, WeightD50(6), WeightD100(6), WeightD50(7), WeightD100(7), Interp)
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD50(7) + (WeightD100(7) - WeightD50(7)) * Interp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Result = Interpolate(3.5, 0.5, ClimbIndex, WeightD50(7), WeightD100(7), WeightD50(8), WeightD100(8), Interp)
            ElseIf ClimbIndex = 4 Then
                Result = WeightD50(8) + (WeightD100(8) - WeightD50(8)) * Interp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Result = Interpolate(4, 0.5, ClimbIndex, WeightD50(8), WeightD100(8), WeightD50(9), WeightD100(9), Interp)
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD50(9) + (WeightD100(9) - WeightD50(9)) * Interp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Result = Interpolate(4.5, 0.5, ClimbIndex, WeightD50(9), WeightD100(9), WeightD50(10), WeightD100(10), Interp)
            ElseIf ClimbIndex = 5 Then
                Result = WeightD50(10) + (WeightD100(10) - WeightD50(10)) * Interp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Result = Interpolate(5, 0.5, ClimbIndex, WeightD50(10), WeightD100(10), WeightD50(11), WeightD100(11), Interp)
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD50(11) + (WeightD100(11) - WeightD50(11)) * Interp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Result = Interpolate(5.5, 0.5, ClimbIndex, WeightD50(11), WeightD100(11), WeightD50(12), WeightD100(12), Interp)
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex = 6 with DragIndex = 75 gives 3.65 + (4.1 - 3.65) * 0.5 = 3.875.
                Result = WeightD50(12) + (WeightD100(12) - WeightD50(12)) * Interp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Result = Interpolate(6, 0.5, ClimbIndex, WeightD50(12), WeightD100(12), WeightD50(13), WeightD100(13), Interp)
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD50(13) + (WeightD100(13) - WeightD50(13)) * Interp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Result = Interpolate(6.5, 0.5, ClimbIndex, WeightD50(13), WeightD100(13), WeightD50(14), WeightD100(14), Interp)
            ElseIf ClimbIndex = 7 Then
                Result = WeightD50(14) + (WeightD100(14) - WeightD50(14)) * Interp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Result = Interpolate(7, 0.5, ClimbIndex, WeightD50(14), WeightD100(14), WeightD50(15), WeightD100(15), Interp)
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD50(15) + (WeightD100(15) - WeightD50(15)) * Interp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Result = Interpolate(7.5, 0.5, ClimbIndex, WeightD50(15), WeightD100(15), WeightD50(16), WeightD100(16), Interp)
            ElseIf ClimbIndex = 8 Then
                Result = WeightD50(16) + (WeightD100(16) - WeightD50(16)) * Interp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Result = Interpolate(8, 0.5, ClimbIndex, WeightD50(16), WeightD100(16), WeightD50(17), WeightD100(17), Interp)
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD50(17) + (WeightD100(17) - WeightD50(17)) * Interp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Result = Interpolate(8.5, 0.5, ClimbIndex, WeightD50(17), WeightD100(17), WeightD50(18), WeightD100(18), Interp)
            ElseIf ClimbIndex = 9 Then
                ' ClimbIndex = 9 with DragIndex = 75 gives 5.45 + (6.7 - 5.45) * 0.5 = 6.075.
                Result = WeightD50(18) + (WeightD100(18) - WeightD50(18)) * Interp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Result = Interpolate(9, 0.5, ClimbIndex, WeightD50(18), WeightD100(18), WeightD50(19), WeightD100(19), Interp)
            ElseIf ClimbIndex = 9.5 Then
                ' ClimbIndex = 9.5 with DragIndex = 75 gives 5.95 + (7.5 - 5.95) * 0.5 = 6.725. At
                ' this element WeightD100 has already reached its plateau.
                Result = WeightD50(19) + (WeightD100(19) - WeightD50(19)) * Interp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Result = Interpolate(9.5, 0.5, ClimbIndex, WeightD50(19), WeightD100(19), WeightD50(20), WeightD100(20), Interp)
            ElseIf ClimbIndex = 10 Then
                Result = WeightD50(20) + (WeightD100(20) - WeightD50(20)) * Interp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Result = Interpolate(10, 0.5, ClimbIndex, WeightD50(20), WeightD100(20), WeightD50(21), WeightD100(21), Interp)
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD50(21) + (WeightD100(21) - WeightD50(21)) * Interp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Result = Interpolate(10.5, 0.5, ClimbIndex, WeightD50(21), WeightD100(21), WeightD50(22), WeightD100(22), Interp)
            ElseIf ClimbIndex = 11 Then
                Result = WeightD50(22) + (WeightD100(22) - WeightD50(22)) * Interp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Result = Interpolate(11, 0.5, ClimbIndex, WeightD50(22), WeightD100(22), WeightD50(23), WeightD100(23), Interp)
            ElseIf ClimbIndex = 11.5 Then
                ' ClimbIndex = 11.5 with DragIndex = 75 gives 7.95 + (7.5 - 7.95) * 0.5 = 7.725.
                ' The difference is negative here, so the blend lies below the drag-50 value.
                Result = WeightD50(23) + (WeightD100(23) - WeightD50(23)) * Interp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Result = Interpolate(11.5, 0.5, ClimbIndex, WeightD50(23), WeightD100(23), WeightD50(24), WeightD100(24), Interp)
            ElseIf ClimbIndex = 12 Then
                Result = WeightD50(24) + (WeightD100(24) - WeightD50(24)) * Interp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Result = Interpolate(12, 0.5, ClimbIndex, WeightD50(24), WeightD100(24), WeightD50(25), WeightD100(25), Interp)
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD50(25) + (WeightD100(25) - WeightD50(25)) * Interp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Result = Interpolate(12.5, 0.5, ClimbIndex, WeightD50(25), WeightD100(25), WeightD50(26), WeightD100(26), Interp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 with DragIndex = 75 gives 7.95 + (7.5 - 7.95) * 0.5 = 7.725. As
                ' DragIndex nears 100 the value nears 7.5, which is what exact drag 100 returns.
                Result = WeightD50(26) + (WeightD100(26) - WeightD50(26)) * Interp
            End If
        ElseIf DragIndex = 100 Then
            ' At exactly drag 100 only WeightD100 is read. The climb fraction goes into Term.
            If ClimbIndex = 0 Then
                Result = WeightD100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Term = (ClimbIndex - 0) / 0.5
                ' ClimbIndex = 0.25 gives Term = 0.5 and Result = 0 + (0.3 - 0) * 0.5 = 0.15, the
                ' same as at drag 0.
                Result = WeightD100(0) - (WeightD100(0) - WeightD100(1)) * Term
            ElseIf ClimbIndex = 0.5 Then
                Result = WeightD100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Term = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex = 0.75 gives Term = 0.5 and Result = 0.3 + (0.6 - 0.3) * 0.5 = 0.45.
                Result = WeightD100(1) - (WeightD100(1) - WeightD100(2)) * Term
            ElseIf ClimbIndex = 1 Then
                Result = WeightD100(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Term = (ClimbIndex - 1) / 0.5
                Result = WeightD100(2) - (WeightD100(2) - WeightD100(3)) * Term
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Term = (ClimbIndex - 1.5) / 0.5
                Result = WeightD100(3) - (WeightD100(3) - WeightD100(4)) * Term
            ElseIf ClimbIndex = 2 Then
                Result = WeightD100(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Term = (ClimbIndex - 2) / 0.5
                ' ClimbIndex = 2.25 gives Term = 0.5 and Result = 1.4 + (1.7 - 1.4) * 0.5 = 1.55.
                Result = WeightD100(4) - (WeightD100(4) - WeightD100(5)) * Term
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Term = (ClimbIndex - 2.5) / 0.5
                Result = WeightD100(5) - (WeightD100(5) - WeightD100(6)) * Term
            ElseIf ClimbIndex = 3 Then
                Result = WeightD100(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Term = (ClimbIndex - 3) / 0.5
                Result = WeightD100(6) - (WeightD100(6) - WeightD100(7)) * Term
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Term = (ClimbIndex - 3.5) / 0.5
                Result = WeightD100(7) - (WeightD100(7) - WeightD100(8)) * Term
            ElseIf ClimbIndex = 4 Then
                Result = WeightD100(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Term = (ClimbIndex - 4) / 0.5
                Result = WeightD100(8) - (WeightD100(8) - WeightD100(9)) * Term
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Term = (ClimbIndex - 4.5) / 0.5
                Result = WeightD100(9) - (WeightD100(9) - WeightD100(10)) * Term
            ElseIf ClimbIndex = 5 Then
                Result = WeightD100(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Term = (ClimbIndex - 5) / 0.5
                Result = WeightD100(10) - (WeightD100(10) - WeightD100(11)) * Term
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Term = (ClimbIndex - 5.5) / 0.5
                Result = WeightD100(11) - (WeightD100(11) - WeightD100(12)) * Term
            ElseIf ClimbIndex = 6 Then
                Result = WeightD100(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Term = (ClimbIndex - 6) / 0.5
                Result = WeightD100(12) - (WeightD100(12) - WeightD100(13)) * Term
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Term = (ClimbIndex - 6.5) / 0.5
                Result = WeightD100(13) - (WeightD100(13) - WeightD100(14)) * Term
            ElseIf ClimbIndex = 7 Then
                Result = WeightD100(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Term = (ClimbIndex - 7) / 0.5
                ' ClimbIndex = 7.25 gives Term = 0.5 and Result = 4.9 + (5.33 - 4.9) * 0.5 =
                ' 5.115.
                Result = WeightD100(14) - (WeightD100(14) - WeightD100(15)) * Term
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Term = (ClimbIndex - 7.5) / 0.5
                Result = WeightD100(15) - (WeightD100(15) - WeightD100(16)) * Term
            ElseIf ClimbIndex = 8 Then
                Result = WeightD100(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Term = (ClimbIndex - 8) / 0.5
                Result = WeightD100(16) - (WeightD100(16) - WeightD100(17)) * Term
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Term = (ClimbIndex - 8.5) / 0.5
                ' ClimbIndex = 8.75 gives Term = 0.5 and Result = 6.23 + (6.7 - 6.23) * 0.5 =
                ' 6.465.
                Result = WeightD100(17) - (WeightD100(17) - WeightD100(18)) * Term
            ElseIf ClimbIndex = 9 Then
                Result = WeightD100(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Term = (ClimbIndex - 9) / 0.5
                ' ClimbIndex = 9.25 gives Term = 0.5 and Result = 6.7 + (7.5 - 6.7) * 0.5 = 7.1.
                ' This half step is the table's largest step, 0.8.
                Result = WeightD100(18) - (WeightD100(18) - WeightD100(19)) * Term
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Term = (ClimbIndex - 9.5) / 0.5
                ' Elements 19 and 20 both hold 7.5, so any ClimbIndex between 9.5 and 10 returns
                ' 7.5.
                Result = WeightD100(19) - (WeightD100(19) - WeightD100(20)) * Term
            ElseIf ClimbIndex = 10 Then
                Result = WeightD100(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Term = (ClimbIndex - 10) / 0.5
                Result = WeightD100(20) - (WeightD100(20) - WeightD100(21)) * Term
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Term = (ClimbIndex - 10.5) / 0.5
                Result = WeightD100(21) - (WeightD100(21) - WeightD100(22)) * Term
            ElseIf ClimbIndex = 11 Then
                Result = WeightD100(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Term = (ClimbIndex - 11) / 0.5
                Result = WeightD100(22) - (WeightD100(22) - WeightD100(23)) * Term
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Term = (ClimbIndex - 11.5) / 0.5
                Result = WeightD100(23) - (WeightD100(23) - WeightD100(24)) * Term
            ElseIf ClimbIndex = 12 Then
                Result = WeightD100(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Term = (ClimbIndex - 12) / 0.5
                Result = WeightD100(24) - (WeightD100(24) - WeightD100(25)) * Term
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD100(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Term = (ClimbIndex - 12.5) / 0.5
                Result = WeightD100(25) - (WeightD100(25) - WeightD100(26)) * Term
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns 7.5. This is the plateau value held from element 19
                ' onward.
                Result = WeightD100(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Term = (ClimbIndex - 13) / 0.5
                Result = WeightD100(26) - (WeightD100(26) - WeightD100(27)) * Term
            ElseIf ClimbIndex = 13.5 Then
                Result = WeightD100(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Term = (ClimbIndex - 13.5) / 0.5
                Result = WeightD100(27) - (WeightD100(27) - WeightD100(28)) * Term
            ElseIf ClimbIndex = 14 Then
                Result = WeightD100(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Term = (ClimbIndex - 14) / 0.5
                Result = WeightD100(28) - (WeightD100(28) - WeightD100(29)) * Term
            ElseIf ClimbIndex = 14.5 Then
                Result = WeightD100(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Term = (ClimbIndex - 14.5) / 0.5
                Result = WeightD100(29) - (WeightD100(29) - WeightD100(30)) * Term
            ElseIf ClimbIndex = 15 Then
                Result = WeightD100(30)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Interp is the fraction of the way from drag 100 to drag 150. DragIndex = 120 gives
            ' 20 / 50 = 0.4.
            Interp = (DragIndex - 100) / 50
            If ClimbIndex = 0 Then
                Result = WeightD100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' ClimbIndex = 0.25 with DragIndex = 120 passes breakpoint 0, the pair 0/0, the
                ' pair 0.3/0.4 and fraction 0.4. This is the first band whose two tables differ at
                ' element 1.
                Result = Interpolate(0, 0.5, ClimbIndex, WeightD100(0), WeightD150(0), WeightD100(1), WeightD150(1), Interp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex = 0.5 with DragIndex = 120 gives 0.3 + (0.4 - 0.3) * 0.4 = 0.34.
                Result = WeightD100(1) + (WeightD150(1) - WeightD100(1)) * Interp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Result = Interpolate(0.5, 0.5, ClimbIndex, WeightD100(1), WeightD150(1), WeightD100(2), WeightD150(2), Interp)
            ElseIf ClimbIndex = 1 Then
                Result = WeightD100(2) + (WeightD150(2) - WeightD100(2)) * Interp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex = 1.25 passes lower breakpoint 1.0 and elements 2 and 3 of both
                ' tables, which are 0.6/0.8 at climb 1 and 1.0/1.24 at climb 1.5.
                Result = Interpolate(1.0, 0.5, ClimbIndex, WeightD100(2), WeightD150(2), WeightD100(3), WeightD150(3), Interp)
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD100(3) + (WeightD150(3) - WeightD100(3)) * Interp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Result = Interpolate(1.5, 0.5, ClimbIndex, WeightD100(3), WeightD150(3), WeightD100(4), WeightD150(4), Interp)
            ElseIf ClimbIndex = 2 Then
                Result = WeightD100(4) + (WeightD150(4) - WeightD100(4)) * Interp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Result = Interpolate(2, 0.5, ClimbIndex, WeightD100(4), WeightD150(4), WeightD100(5), WeightD150(5), Interp)
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD100(5) + (WeightD150(5) - WeightD100(5)) * Interp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Result = Interpolate(2.5, 0.5, ClimbIndex, WeightD100(5), WeightD150(5), WeightD100(6), WeightD150(6), Interp)
            ElseIf ClimbIndex = 3 Then
                Result = WeightD100(6) + (WeightD150(6) - WeightD100(6)) * Interp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Result = Interpolate(3, 0.5, ClimbIndex, WeightD100(6), WeightD150(6), WeightD100(7), WeightD150(7), Interp)
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD100(7) + (WeightD150(7) - WeightD100(7)) * Interp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Result = Interpolate(3.5, 0.5, ClimbIndex, WeightD100(7), WeightD150(7), WeightD100(8), WeightD150(8), Interp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex = 4 with DragIndex = 120 gives 2.75 + (3.33 - 2.75) * 0.4 = 2.982.
                Result = WeightD100(8) + (WeightD150(8) - WeightD100(8)) * Interp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Result = Interpolate(4, 0.5, ClimbIndex, WeightD100(8), WeightD150(8), WeightD100(9), WeightD150(9), Interp)
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD100(9) + (WeightD150(9) - WeightD100(9)) * Interp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Result = Interpolate(4.5, 0.5, ClimbIndex, WeightD100(9), WeightD150(9), WeightD100(10), WeightD150(10), Interp)
            ElseIf ClimbIndex = 5 Then
                Result = WeightD100(10) + (WeightD150(10) - WeightD100(10)) * Interp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Result = Interpolate(5, 0.5, ClimbIndex, WeightD100(10), WeightD150(10), WeightD100(11), WeightD150(11), Interp)
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD100(11) + (WeightD150(11) - WeightD100(11)) * Interp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Result = Interpolate(5.5, 0.5, ClimbIndex, WeightD100(11), WeightD150(11), WeightD100(12), WeightD150(12), Interp)
            ElseIf ClimbIndex = 6 Then
                Result = WeightD100(12) + (WeightD150(12) - WeightD100(12)) * Interp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Result = Interpolate(6, 0.5, ClimbIndex, WeightD100(12), WeightD150(12), WeightD100(13), WeightD150(13), Interp)
            ElseIf ClimbIndex = 6.5 Then
                ' ClimbIndex = 6.5 with DragIndex = 120 gives 4.5 + (7.11 - 4.5) * 0.4 = 5.544.
                ' WeightD150 has just reached its plateau at this element.
                Result = WeightD100(13) + (WeightD150(13) - WeightD100(13)) * Interp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Result = Interpolate(6.5, 0.5, ClimbIndex, WeightD100(13), WeightD150(13), WeightD100(14), WeightD150(14), Interp)
            ElseIf ClimbIndex = 7 Then
                Result = WeightD100(14) + (WeightD150(14) - WeightD100(14)) * Interp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Result = Interpolate(7, 0.5, ClimbIndex, WeightD100(14), WeightD150(14), WeightD100(15), WeightD150(15), Interp)
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD100(15) + (WeightD150(15) - WeightD100(15)) * Interp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Result = Interpolate(7.5, 0.5, ClimbIndex, WeightD100(15), WeightD150(15), WeightD100(16), WeightD150(16), Interp)
            ElseIf ClimbIndex = 8 Then
                Result = WeightD100(16) + (WeightD150(16) - WeightD100(16)) * Interp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Result = Interpolate(8, 0.5, ClimbIndex, WeightD100(16), WeightD150(16), WeightD100(17), WeightD150(17), Interp)
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD100(17) + (WeightD150(17) - WeightD100(17)) * Interp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Result = Interpolate(8.5, 0.5, ClimbIndex, WeightD100(17), WeightD150(17), WeightD100(18), WeightD150(18), Interp)
            ElseIf ClimbIndex = 9 Then
                Result = WeightD100(18) + (WeightD150(18) - WeightD100(18)) * Interp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Result = Interpolate(9, 0.5, ClimbIndex, WeightD100(18), WeightD150(18), WeightD100(19), WeightD150(19), Interp)
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD100(19) + (WeightD150(19) - WeightD100(19)) * Interp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Result = Interpolate(9.5, 0.5, ClimbIndex, WeightD100(19), WeightD150(19), WeightD100(20), WeightD150(20), Interp)
            ElseIf ClimbIndex = 10 Then
                ' ClimbIndex = 10 with DragIndex = 120 gives 7.5 + (7.11 - 7.5) * 0.4 = 7.344.
                ' Both tables are flat here, so every climb index from 9.5 through 13 gives this
                ' same value at this drag index.
                Result = WeightD100(20) + (WeightD150(20) - WeightD100(20)) * Interp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Result = Interpolate(10, 0.5, ClimbIndex, WeightD100(20), WeightD150(20), WeightD100(21), WeightD150(21), Interp)
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD100(21) + (WeightD150(21) - WeightD100(21)) * Interp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Result = Interpolate(10.5, 0.5, ClimbIndex, WeightD100(21), WeightD150(21), WeightD100(22), WeightD150(22), Interp)
            ElseIf ClimbIndex = 11 Then
                Result = WeightD100(22) + (WeightD150(22) - WeightD100(22)) * Interp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Result = Interpolate(11, 0.5, ClimbIndex, WeightD100(22), WeightD150(22), WeightD100(23), WeightD150(23), Interp)
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD100(23) + (WeightD150(23) - WeightD100(23)) * Interp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Result = Interpolate(11.5, 0.5, ClimbIndex, WeightD100(23), WeightD150(23), WeightD100(24), WeightD150(24), Interp)
            ElseIf ClimbIndex = 12 Then
                Result = WeightD100(24) + (WeightD150(24) - WeightD100(24)) * Interp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Result = Interpolate(12, 0.5, ClimbIndex, WeightD100(24), WeightD150(24), WeightD100(25), WeightD150(25), Interp)
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD100(25) + (WeightD150(25) - WeightD100(25)) * Interp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Result = Interpolate(12.5, 0.5, ClimbIndex, WeightD100(25), WeightD150(25), WeightD100(26), WeightD150(26), Interp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 with DragIndex = 120 gives 7.344, as at climb index 10, because
                ' elements 19 to 26 are flat in both tables.
                Result = WeightD100(26) + (WeightD150(26) - WeightD100(26)) * Interp
            End If
        ElseIf DragIndex = 150 Then
            ' At exactly drag 150 only WeightD150 is read. Because that table repeats 7.11 from
            ' element 13 through element 26, every climb index from 6.5 through 13 returns 7.11
            ' here.
            If ClimbIndex = 0 Then
                Result = WeightD150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Term = (ClimbIndex - 0) / 0.5
                ' ClimbIndex = 0.25 gives Term = 0.5 and Result = 0 + (0.4 - 0) * 0.5 = 0.2.
                Result = WeightD150(0) - (WeightD150(0) - WeightD150(1)) * Term
            ElseIf ClimbIndex = 0.5 Then
                Result = WeightD150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Term = (ClimbIndex - 0.5) / 0.5
                Result = WeightD150(1) - (WeightD150(1) - WeightD150(2)) * Term
            ElseIf ClimbIndex = 1 Then
                Result = WeightD150(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Term = (ClimbIndex - 1) / 0.5
                Result = WeightD150(2) - (WeightD150(2) - WeightD150(3)) * Term
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Term = (ClimbIndex - 1.5) / 0.5
                Result = WeightD150(3) - (WeightD150(3) - WeightD150(4)) * Term
            ElseIf ClimbIndex = 2 Then
                Result = WeightD150(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Term = (ClimbIndex - 2) / 0.5
                Result = WeightD150(4) - (WeightD150(4) - WeightD150(5)) * Term
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Term = (ClimbIndex - 2.5) / 0.5
                Result = WeightD150(5) - (WeightD150(5) - WeightD150(6)) * Term
            ElseIf ClimbIndex = 3 Then
                Result = WeightD150(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Term = (ClimbIndex - 3) / 0.5
                Result = WeightD150(6) - (WeightD150(6) - WeightD150(7)) * Term
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Term = (ClimbIndex - 3.5) / 0.5
                Result = WeightD150(7) - (WeightD150(7) - WeightD150(8)) * Term
            ElseIf ClimbIndex = 4 Then
                Result = WeightD150(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Term = (ClimbIndex - 4) / 0.5
                Result = WeightD150(8) - (WeightD150(8) - WeightD150(9)) * Term
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Term = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex = 4.75 gives Term = 0.5 and Result = 3.79 + (4.35 - 3.79) * 0.5 =
                ' 4.07.
                Result = WeightD150(9) - (WeightD150(9) - WeightD150(10)) * Term
            ElseIf ClimbIndex = 5 Then
                Result = WeightD150(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Term = (ClimbIndex - 5) / 0.5
                Result = WeightD150(10) - (WeightD150(10) - WeightD150(11)) * Term
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Term = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex = 5.75 gives Term = 0.5 and Result = 4.99 + (6.05 - 4.99) * 0.5 =
                ' 5.52.
                Result = WeightD150(11) - (WeightD150(11) - WeightD150(12)) * Term
            ElseIf ClimbIndex = 6 Then
                Result = WeightD150(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Term = (ClimbIndex - 6) / 0.5
                ' ClimbIndex = 6.25 gives Term = 0.5 and Result = 6.05 + (7.11 - 6.05) * 0.5 =
                ' 6.58. This half step sits on the steepest part of the drag-150 curve.
                Result = WeightD150(12) - (WeightD150(12) - WeightD150(13)) * Term
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Term = (ClimbIndex - 6.5) / 0.5
                ' Both end points are 7.11 here, so ClimbIndex = 6.75 returns 7.11 and Term has no
                ' effect.
                Result = WeightD150(13) - (WeightD150(13) - WeightD150(14)) * Term
            ElseIf ClimbIndex = 7 Then
                Result = WeightD150(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Term = (ClimbIndex - 7) / 0.5
                Result = WeightD150(14) - (WeightD150(14) - WeightD150(15)) * Term
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Term = (ClimbIndex - 7.5) / 0.5
                Result = WeightD150(15) - (WeightD150(15) - WeightD150(16)) * Term
            ElseIf ClimbIndex = 8 Then
                Result = WeightD150(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Term = (ClimbIndex - 8) / 0.5
                Result = WeightD150(16) - (WeightD150(16) - WeightD150(17)) * Term
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Term = (ClimbIndex - 8.5) / 0.5
                Result = WeightD150(17) - (WeightD150(17) - WeightD150(18)) * Term
            ElseIf ClimbIndex = 9 Then
                Result = WeightD150(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Term = (ClimbIndex - 9) / 0.5
                Result = WeightD150(18) - (WeightD150(18) - WeightD150(19)) * Term
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Term = (ClimbIndex - 9.5) / 0.5
                Result = WeightD150(19) - (WeightD150(19) - WeightD150(20)) * Term
            ElseIf ClimbIndex = 10 Then
                Result = WeightD150(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Term = (ClimbIndex - 10) / 0.5
                Result = WeightD150(20) - (WeightD150(20) - WeightD150(21)) * Term
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Term = (ClimbIndex - 10.5) / 0.5
                Result = WeightD150(21) - (WeightD150(21) - WeightD150(22)) * Term
            ElseIf ClimbIndex = 11 Then
                Result = WeightD150(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Term = (ClimbIndex - 11) / 0.5
                Result = WeightD150(22) - (WeightD150(22) - WeightD150(23)) * Term
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Term = (ClimbIndex - 11.5) / 0.5
                Result = WeightD150(23) - (WeightD150(23) - WeightD150(24)) * Term
            ElseIf ClimbIndex = 12 Then
                Result = WeightD150(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Term = (ClimbIndex - 12) / 0.5
                Result = WeightD150(24) - (WeightD150(24) - WeightD150(25)) * Term
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD150(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Term = (ClimbIndex - 12.5) / 0.5
                Result = WeightD150(25) - (WeightD150(25) - WeightD150(26)) * Term
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns element 26 = 7.11. The value is the same as at climb
                ' index 6.5.
                Result = WeightD150(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Term = (ClimbIndex - 13) / 0.5
                Result = WeightD150(26) - (WeightD150(26) - WeightD150(27)) * Term
            ElseIf ClimbIndex = 13.5 Then
                Result = WeightD150(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Term = (ClimbIndex - 13.5) / 0.5
                Result = WeightD150(27) - (WeightD150(27) - WeightD150(28)) * Term
            ElseIf ClimbIndex = 14 Then
                Result = WeightD150(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Term = (ClimbIndex - 14) / 0.5
                Result = WeightD150(28) - (WeightD150(28) - WeightD150(29)) * Term
            ElseIf ClimbIndex = 14.5 Then
                Result = WeightD150(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Term = (ClimbIndex - 14.5) / 0.5
                Result = WeightD150(29) - (WeightD150(29) - WeightD150(30)) * Term
            ElseIf ClimbIndex = 15 Then
                Result = WeightD150(30)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Interp is the fraction of the way from drag 150 to drag 200, over a band 50 wide.
            Interp = (DragIndex - 150) / 50
            ' DragIndex = 175 gives Interp = (175 - 150) / 50 = 0.5. The worked figures in this
            ' band use that value.
            If ClimbIndex = 0 Then
                Result = WeightD150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Result = Interpolate(0, 0.5, ClimbIndex, WeightD150(0), WeightD200(0), WeightD150(1), WeightD200(1), Interp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex = 0.5 with DragIndex = 175 gives 0.4 + (0.5 - 0.4) * 0.5 = 0.45.
                Result = WeightD150(1) + (WeightD200(1) - WeightD150(1)) * Interp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Result = Interpolate(0.5, 0.5, ClimbIndex, WeightD150(1), WeightD200(1), WeightD150(2), WeightD200(2), Interp)
            ElseIf ClimbIndex = 1 Then
                Result = WeightD150(2) + (WeightD200(2) - WeightD150(2)) * Interp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Result = Interpolate(1.0, 0.5, ClimbIndex, WeightD150(2), WeightD200(2), WeightD150(3), WeightD200(3), Interp)
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD150(3) + (WeightD200(3) - WeightD150(3)) * Interp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' ClimbIndex = 1.75 with DragIndex = 175 passes lower breakpoint 1.5, the pair
                ' 1.24/1.48 at climb 1.5, the pair 1.68/1.95 at climb 2, and drag fraction 0.5.
                Result = Interpolate(1.5, 0.5, ClimbIndex, WeightD150(3), WeightD200(3), WeightD150(4), WeightD200(4), Interp)
            ElseIf ClimbIndex = 2 Then
                Result = WeightD150(4) + (WeightD200(4) - WeightD150(4)) * Interp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Result = Interpolate(2, 0.5, ClimbIndex, WeightD150(4), WeightD200(4), WeightD150(5), WeightD200(5), Interp)
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD150(5) + (WeightD200(5) - WeightD150(5)) * Interp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Result = Interpolate(2.5, 0.5, ClimbIndex, WeightD150(5), WeightD200(5), WeightD150(6), WeightD200(6), Interp)
            ElseIf ClimbIndex = 3 Then
                Result = WeightD150(6) + (WeightD200(6) - WeightD150(6)) * Interp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Result = Interpolate(3, 0.5, ClimbIndex, WeightD150(6), WeightD200(6), WeightD150(7), WeightD200(7), Interp)
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD150(7) + (WeightD200(7) - WeightD150(7)) * Interp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Result = Interpolate(3.5, 0.5, ClimbIndex, WeightD150(7), WeightD200(7), WeightD150(8), WeightD200(8), Interp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex = 4 with DragIndex = 175 gives 3.33 + (3.9 - 3.33) * 0.5 = 3.615.
                Result = WeightD150(8) + (WeightD200(8) - WeightD150(8)) * Interp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Result = Interpolate(4, 0.5, ClimbIndex, WeightD150(8), WeightD200(8), WeightD150(9), WeightD200(9), Interp)
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD150(9) + (WeightD200(9) - WeightD150(9)) * Interp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Result = Interpolate(4.5, 0.5, ClimbIndex, WeightD150(9), WeightD200(9), WeightD150(10), WeightD200(10), Interp)
            ElseIf ClimbIndex = 5 Then
                Result = WeightD150(10) + (WeightD200(10) - WeightD150(10)) * Interp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Result = Interpolate(5, 0.5, ClimbIndex, WeightD150(10), WeightD200(10), WeightD150(11), WeightD200(11), Interp)
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD150(11) + (WeightD200(11) - WeightD150(11)) * Interp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Result = Interpolate(5.5, 0.5, ClimbIndex, WeightD150(11), WeightD200(11), WeightD150(12), WeightD200(12), Interp)
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex = 6 with DragIndex = 175 gives 6.05 + (8.0 - 6.05) * 0.5 = 7.025.
                ' WeightD200 has already jumped to 8.0 at this element.
                Result = WeightD150(12) + (WeightD200(12) - WeightD150(12)) * Interp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Result = Interpolate(6, 0.5, ClimbIndex, WeightD150(12), WeightD200(12), WeightD150(13), WeightD200(13), Interp)
            ElseIf ClimbIndex = 6.5 Then
                ' ClimbIndex = 6.5 with DragIndex = 175 gives 7.11 + (8.0 - 7.11) * 0.5 = 7.555.
                ' Both tables are flat from here, so the value holds through climb index 13.
                Result = WeightD150(13) + (WeightD200(13) - WeightD150(13)) * Interp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Result = Interpolate(6.5, 0.5, ClimbIndex, WeightD150(13), WeightD200(13), WeightD150(14), WeightD200(14), Interp)
            ElseIf ClimbIndex = 7 Then
                Result = WeightD150(14) + (WeightD200(14) - WeightD150(14)) * Interp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Result = Interpolate(7, 0.5, ClimbIndex, WeightD150(14), WeightD200(14), WeightD150(15), WeightD200(15), Interp)
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD150(15) + (WeightD200(15) - WeightD150(15)) * Interp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Result = Interpolate(7.5, 0.5, ClimbIndex, WeightD150(15), WeightD200(15), WeightD150(16), WeightD200(16), Interp)
            ElseIf ClimbIndex = 8 Then
                Result = WeightD150(16) + (WeightD200(16) - WeightD150(16)) * Interp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Result = Interpolate(8, 0.5, ClimbIndex, WeightD150(16), WeightD200(16), WeightD150(17), WeightD200(17), Interp)
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD150(17) + (WeightD200(17) - WeightD150(17)) * Interp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Result = Interpolate(8.5, 0.5, ClimbIndex, WeightD150(17), WeightD200(17), WeightD150(18), WeightD200(18), Interp)
            ElseIf ClimbIndex = 9 Then
                Result = WeightD150(18) + (WeightD200(18) - WeightD150(18)) * Interp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Result = Interpolate(9, 0.5, ClimbIndex, WeightD150(18), WeightD200(18), WeightD150(19), WeightD200(19), Interp)
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD150(19) + (WeightD200(19) - WeightD150(19)) * Interp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Result = Interpolate(9.5, 0.5, ClimbIndex, WeightD150(19), WeightD200(19), WeightD150(20), WeightD200(20), Interp)
            ElseIf ClimbIndex = 10 Then
                Result = WeightD150(20) + (WeightD200(20) - WeightD150(20)) * Interp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Result = Interpolate(10, 0.5, ClimbIndex, WeightD150(20), WeightD200(20), WeightD150(21), WeightD200(21), Interp)
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD150(21) + (WeightD200(21) - WeightD150(21)) * Interp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Result = Interpolate(10.5, 0.5, ClimbIndex, WeightD150(21), WeightD200(21), WeightD150(22), WeightD200(22), Interp)
            ElseIf ClimbIndex = 11 Then
                Result = WeightD150(22) + (WeightD200(22) - WeightD150(22)) * Interp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Result = Interpolate(11, 0.5, ClimbIndex, WeightD150(22), WeightD200(22), WeightD150(23), WeightD200(23), Interp)
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD150(23) + (WeightD200(23) - WeightD150(23)) * Interp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Result = Interpolate(11.5, 0.5, ClimbIndex, WeightD150(23), WeightD200(23), WeightD150(24), WeightD200(24), Interp)
            ElseIf ClimbIndex = 12 Then
                Result = WeightD150(24) + (WeightD200(24) - WeightD150(24)) * Interp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Result = Interpolate(12, 0.5, ClimbIndex, WeightD150(24), WeightD200(24), WeightD150(25), WeightD200(25), Interp)
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD150(25) + (WeightD200(25) - WeightD150(25)) * Interp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Result = Interpolate(12.5, 0.5, ClimbIndex, WeightD150(25), WeightD200(25), WeightD150(26), WeightD200(26), Interp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 with DragIndex = 175 gives 7.555, the same as at climb index
                ' 6.5.
                Result = WeightD150(26) + (WeightD200(26) - WeightD150(26)) * Interp
            End If
        ElseIf DragIndex = 200 Then
            ' At exactly drag 200 only WeightD200 is read. Every climb index from 6 through 13
            ' returns 8.0.
            If ClimbIndex = 0 Then
                Result = WeightD200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Term = (ClimbIndex - 0) / 0.5
                ' ClimbIndex = 0.25 gives Term = 0.5 and Result = 0 + (0.5 - 0) * 0.5 = 0.25.
                Result = WeightD200(0) - (WeightD200(0) - WeightD200(1)) * Term
            ElseIf ClimbIndex = 0.5 Then
                Result = WeightD200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Term = (ClimbIndex - 0.5) / 0.5
                Result = WeightD200(1) - (WeightD200(1) - WeightD200(2)) * Term
            ElseIf ClimbIndex = 1 Then
                Result = WeightD200(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Term = (ClimbIndex - 1) / 0.5
                Result = WeightD200(2) - (WeightD200(2) - WeightD200(3)) * Term
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Term = (ClimbIndex - 1.5) / 0.5
                Result = WeightD200(3) - (WeightD200(3) - WeightD200(4)) * Term
            ElseIf ClimbIndex = 2 Then
                Result = WeightD200(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Term = (ClimbIndex - 2) / 0.5
                Result = WeightD200(4) - (WeightD200(4) - WeightD200(5)) * Term
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Term = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex = 2.75 gives Term = 0.5 and Result = 2.45 + (2.95 - 2.45) * 0.5 =
                ' 2.7.
                Result = WeightD200(5) - (WeightD200(5) - WeightD200(6)) * Term
            ElseIf ClimbIndex = 3 Then
                Result = WeightD200(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Term = (ClimbIndex - 3) / 0.5
                Result = WeightD200(6) - (WeightD200(6) - WeightD200(7)) * Term
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Term = (ClimbIndex - 3.5) / 0.5
                Result = WeightD200(7) - (WeightD200(7) - WeightD200(8)) * Term
            ElseIf ClimbIndex = 4 Then
                Result = WeightD200(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Term = (ClimbIndex - 4) / 0.5
                Result = WeightD200(8) - (WeightD200(8) - WeightD200(9)) * Term
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Term = (ClimbIndex - 4.5) / 0.5
                Result = WeightD200(9) - (WeightD200(9) - WeightD200(10)) * Term
            ElseIf ClimbIndex = 5 Then
                Result = WeightD200(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Term = (ClimbIndex - 5) / 0.5
                ' ClimbIndex = 5.25 gives Term = 0.5 and Result = 5.25 + (6.2 - 5.25) * 0.5 =
                ' 5.725.
                Result = WeightD200(10) - (WeightD200(10) - WeightD200(11)) * Term
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Term = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex = 5.75 gives Term = 0.5 and Result = 6.2 + (8.0 - 6.2) * 0.5 = 7.1.
                ' This half step covers the 1.8 jump into the plateau.
                Result = WeightD200(11) - (WeightD200(11) - WeightD200(12)) * Term
            ElseIf ClimbIndex = 6 Then
                Result = WeightD200(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Term = (ClimbIndex - 6) / 0.5
                ' Both end points are 8.0, so any ClimbIndex between 6 and 6.5 returns 8.0.
                Result = WeightD200(12) - (WeightD200(12) - WeightD200(13)) * Term
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Term = (ClimbIndex - 6.5) / 0.5
                Result = WeightD200(13) - (WeightD200(13) - WeightD200(14)) * Term
            ElseIf ClimbIndex = 7 Then
                Result = WeightD200(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Term = (ClimbIndex - 7) / 0.5
                Result = WeightD200(14) - (WeightD200(14) - WeightD200(15)) * Term
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Term = (ClimbIndex - 7.5) / 0.5
                Result = WeightD200(15) - (WeightD200(15) - WeightD200(16)) * Term
            ElseIf ClimbIndex = 8 Then
                Result = WeightD200(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Term = (ClimbIndex - 8) / 0.5
                Result = WeightD200(16) - (WeightD200(16) - WeightD200(17)) * Term
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Term = (ClimbIndex - 8.5) / 0.5
                Result = WeightD200(17) - (WeightD200(17) - WeightD200(18)) * Term
            ElseIf ClimbIndex = 9 Then
                Result = WeightD200(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Term = (ClimbIndex - 9) / 0.5
                Result = WeightD200(18) - (WeightD200(18) - WeightD200(19)) * Term
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Term = (ClimbIndex - 9.5) / 0.5
                Result = WeightD200(19) - (WeightD200(19) - WeightD200(20)) * Term
            ElseIf ClimbIndex = 10 Then
                Result = WeightD200(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Term = (ClimbIndex - 10) / 0.5
                Result = WeightD200(20) - (WeightD200(20) - WeightD200(21)) * Term
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Term = (ClimbIndex - 10.5) / 0.5
                Result = WeightD200(21) - (WeightD200(21) - WeightD200(22)) * Term
            ElseIf ClimbIndex = 11 Then
                Result = WeightD200(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Term = (ClimbIndex - 11) / 0.5
                Result = WeightD200(22) - (WeightD200(22) - WeightD200(23)) * Term
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Term = (ClimbIndex - 11.5) / 0.5
                Result = WeightD200(23) - (WeightD200(23) - WeightD200(24)) * Term
            ElseIf ClimbIndex = 12 Then
                Result = WeightD200(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Term = (ClimbIndex - 12) / 0.5
                Result = WeightD200(24) - (WeightD200(24) - WeightD200(25)) * Term
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD200(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Term = (ClimbIndex - 12.5) / 0.5
                Result = WeightD200(25) - (WeightD200(25) - WeightD200(26)) * Term
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns 8.0. This is the largest value any exact-drag branch can
                ' return.
                Result = WeightD200(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Term = (ClimbIndex - 13) / 0.5
                Result = WeightD200(26) - (WeightD200(26) - WeightD200(27)) * Term
            ElseIf ClimbIndex = 13.5 Then
                Result = WeightD200(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Term = (ClimbIndex - 13.5) / 0.5
                Result = WeightD200(27) - (WeightD200(27) - WeightD200(28)) * Term
            ElseIf ClimbIndex = 14 Then
                Result = WeightD200(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Term = (ClimbIndex - 14) / 0.5
                Result = WeightD200(28) - (WeightD200(28) - WeightD200(29)) * Term
            ElseIf ClimbIndex = 14.5 Then
                Result = WeightD200(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Term = (ClimbIndex - 14.5) / 0.5
                Result = WeightD200(29) - (WeightD200(29) - WeightD200(30)) * Term
            ElseIf ClimbIndex = 15 Then
                Result = WeightD200(30)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' From here on the drag tables are 100 apart, so the divisor changes from 50 to 100.
            ' DragIndex = 250 gives (250 - 200) / 100 = 0.5.
            Interp = (DragIndex - 200) / 100
            If ClimbIndex = 0 Then
                Result = WeightD200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' ClimbIndex = 0.25 with DragIndex = 250 passes breakpoint 0, the pair 0/0 at
                ' climb 0, the pair 0.5/0.63 at climb 0.5, and drag fraction 0.5.
                Result = Interpolate(0, 0.5, ClimbIndex, WeightD200(0), WeightD300(0), WeightD200(1), WeightD300(1), Interp)
            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex = 250 with ClimbIndex = 0.5 gives 0.5 + (0.63 - 0.5) * 0.5 = 0.565.
                Result = WeightD200(1) + (WeightD300(1) - WeightD200(1)) * Interp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Result = Interpolate(0.5, 0.5, ClimbIndex, WeightD200(1), WeightD300(1), WeightD200(2), WeightD300(2), Interp)
            ElseIf ClimbIndex = 1 Then
                Result = WeightD200(2) + (WeightD300(2) - WeightD200(2)) * Interp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Result = Interpolate(1.0, 0.5, ClimbIndex, WeightD200(2), WeightD300(2), WeightD200(3), WeightD300(3), Interp)
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD200(3) + (WeightD300(3) - WeightD200(3)) * Interp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Result = Interpolate(1.5, 0.5, ClimbIndex, WeightD200(3), WeightD300(3), WeightD200(4), WeightD300(4), Interp)
            ElseIf ClimbIndex = 2 Then
                Result = WeightD200(4) + (WeightD300(4) - WeightD200(4)) * Interp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Result = Interpolate(2, 0.5, ClimbIndex, WeightD200(4), WeightD300(4), WeightD200(5), WeightD300(5), Interp)
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD200(5) + (WeightD300(5) - WeightD200(5)) * Interp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Result = Interpolate(2.5, 0.5, ClimbIndex, WeightD200(5), WeightD300(5), WeightD200(6), WeightD300(6), Interp)
            ElseIf ClimbIndex = 3 Then
                Result = WeightD200(6) + (WeightD300(6) - WeightD200(6)) * Interp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Result = Interpolate(3, 0.5, ClimbIndex, WeightD200(6), WeightD300(6), WeightD200(7), WeightD300(7), Interp)
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD200(7) + (WeightD300(7) - WeightD200(7)) * Interp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Result = Interpolate(3.5, 0.5, ClimbIndex, WeightD200(7), WeightD300(7), WeightD200(8), WeightD300(8), Interp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex = 4 with DragIndex = 250 gives 3.9 + (5.05 - 3.9) * 0.5 = 4.475.
                Result = WeightD200(8) + (WeightD300(8) - WeightD200(8)) * Interp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Result = Interpolate(4, 0.5, ClimbIndex, WeightD200(8), WeightD300(8), WeightD200(9), WeightD300(9), Interp)
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD200(9) + (WeightD300(9) - WeightD200(9)) * Interp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Result = Interpolate(4.5, 0.5, ClimbIndex, WeightD200(9), WeightD300(9), WeightD200(10), WeightD300(10), Interp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex = 5 with DragIndex = 250 gives 5.25 + (7.1 - 5.25) * 0.5 = 6.175.
                Result = WeightD200(10) + (WeightD300(10) - WeightD200(10)) * Interp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Result = Interpolate(5, 0.5, ClimbIndex, WeightD200(10), WeightD300(10), WeightD200(11), WeightD300(11), Interp)
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD200(11) + (WeightD300(11) - WeightD200(11)) * Interp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Result = Interpolate(5.5, 0.5, ClimbIndex, WeightD200(11), WeightD300(11), WeightD200(12), WeightD300(12), Interp)
            ElseIf ClimbIndex = 6 Then
                Result = WeightD200(12) + (WeightD300(12) - WeightD200(12)) * Interp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Result = Interpolate(6, 0.5, ClimbIndex, WeightD200(12), WeightD300(12), WeightD200(13), WeightD300(13), Interp)
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD200(13) + (WeightD300(13) - WeightD200(13)) * Interp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Result = Interpolate(6.5, 0.5, ClimbIndex, WeightD200(13), WeightD300(13), WeightD200(14), WeightD300(14), Interp)
            ElseIf ClimbIndex = 7 Then
                Result = WeightD200(14) + (WeightD300(14) - WeightD200(14)) * Interp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Result = Interpolate(7, 0.5, ClimbIndex, WeightD200(14), WeightD300(14), WeightD200(15), WeightD300(15), Interp)
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD200(15) + (WeightD300(15) - WeightD200(15)) * Interp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Result = Interpolate(7.5, 0.5, ClimbIndex, WeightD200(15), WeightD300(15), WeightD200(16), WeightD300(16), Interp)
            ElseIf ClimbIndex = 8 Then
                ' ClimbIndex = 8 with DragIndex = 250 gives 8.0 + (7.1 - 8.0) * 0.5 = 7.55.
                ' DragIndex = 201 gives Interp = 0.01 and 8.0 - 0.009 = 7.991, close to the 8.0
                ' that exact drag 200 returns.
                Result = WeightD200(16) + (WeightD300(16) - WeightD200(16)) * Interp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Result = Interpolate(8, 0.5, ClimbIndex, WeightD200(16), WeightD300(16), WeightD200(17), WeightD300(17), Interp)
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD200(17) + (WeightD300(17) - WeightD200(17)) * Interp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Result = Interpolate(8.5, 0.5, ClimbIndex, WeightD200(17), WeightD300(17), WeightD200(18), WeightD300(18), Interp)
            ElseIf ClimbIndex = 9 Then
                Result = WeightD200(18) + (WeightD300(18) - WeightD200(18)) * Interp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Result = Interpolate(9, 0.5, ClimbIndex, WeightD200(18), WeightD300(18), WeightD200(19), WeightD300(19), Interp)
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD200(19) + (WeightD300(19) - WeightD200(19)) * Interp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Result = Interpolate(9.5, 0.5, ClimbIndex, WeightD200(19), WeightD300(19), WeightD200(20), WeightD300(20), Interp)
            ElseIf ClimbIndex = 10 Then
                Result = WeightD200(20) + (WeightD300(20) - WeightD200(20)) * Interp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Result = Interpolate(10, 0.5, ClimbIndex, WeightD200(20), WeightD300(20), WeightD200(21), WeightD300(21), Interp)
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD200(21) + (WeightD300(21) - WeightD200(21)) * Interp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Result = Interpolate(10.5, 0.5, ClimbIndex, WeightD200(21), WeightD300(21), WeightD200(22), WeightD300(22), Interp)
            ElseIf ClimbIndex = 11 Then
                Result = WeightD200(22) + (WeightD300(22) - WeightD200(22)) * Interp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Result = Interpolate(11, 0.5, ClimbIndex, WeightD200(22), WeightD300(22), WeightD200(23), WeightD300(23), Interp)
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD200(23) + (WeightD300(23) - WeightD200(23)) * Interp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Result = Interpolate(11.5, 0.5, ClimbIndex, WeightD200(23), WeightD300(23), WeightD200(24), WeightD300(24), Interp)
            ElseIf ClimbIndex = 12 Then
                Result = WeightD200(24) + (WeightD300(24) - WeightD200(24)) * Interp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Result = Interpolate(12, 0.5, ClimbIndex, WeightD200(24), WeightD300(24), WeightD200(25), WeightD300(25), Interp)
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD200(25) + (WeightD300(25) - WeightD200(25)) * Interp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Result = Interpolate(12.5, 0.5, ClimbIndex, WeightD200(25), WeightD300(25), WeightD200(26), WeightD300(26), Interp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 with DragIndex = 250 gives 7.55. Both tables are flat at 8.0 and
                ' 7.1 from element 12 on.
                Result = WeightD200(26) + (WeightD300(26) - WeightD200(26)) * Interp
            End If
        ElseIf DragIndex = 300 Then
            ' At exactly drag 300 only WeightD300 is read. Every climb index from 5 through 13
            ' returns 7.1.
            If ClimbIndex = 0 Then
                Result = WeightD300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Term = (ClimbIndex - 0) / 0.5
                Result = WeightD300(0) - (WeightD300(0) - WeightD300(1)) * Term
            ElseIf ClimbIndex = 0.5 Then
                Result = WeightD300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Term = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex = 0.75 gives Term = 0.5 and Result = 0.63 + (1.25 - 0.63) * 0.5 =
                ' 0.94.
                Result = WeightD300(1) - (WeightD300(1) - WeightD300(2)) * Term
            ElseIf ClimbIndex = 1 Then
                Result = WeightD300(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Term = (ClimbIndex - 1) / 0.5
                Result = WeightD300(2) - (WeightD300(2) - WeightD300(3)) * Term
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Term = (ClimbIndex - 1.5) / 0.5
                Result = WeightD300(3) - (WeightD300(3) - WeightD300(4)) * Term
            ElseIf ClimbIndex = 2 Then
                Result = WeightD300(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Term = (ClimbIndex - 2) / 0.5
                Result = WeightD300(4) - (WeightD300(4) - WeightD300(5)) * Term
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Term = (ClimbIndex - 2.5) / 0.5
                Result = WeightD300(5) - (WeightD300(5) - WeightD300(6)) * Term
            ElseIf ClimbIndex = 3 Then
                Result = WeightD300(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Term = (ClimbIndex - 3) / 0.5
                Result = WeightD300(6) - (WeightD300(6) - WeightD300(7)) * Term
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Term = (ClimbIndex - 3.5) / 0.5
                Result = WeightD300(7) - (WeightD300(7) - WeightD300(8)) * Term
            ElseIf ClimbIndex = 4 Then
                Result = WeightD300(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Term = (ClimbIndex - 4) / 0.5
                ' ClimbIndex = 4.25 gives Term = 0.5 and Result = 5.05 + (6.0 - 5.05) * 0.5 =
                ' 5.525.
                Result = WeightD300(8) - (WeightD300(8) - WeightD300(9)) * Term
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Term = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex = 4.75 gives Term = 0.5 and Result = 6.0 + (7.1 - 6.0) * 0.5 = 6.55.
                Result = WeightD300(9) - (WeightD300(9) - WeightD300(10)) * Term
            ElseIf ClimbIndex = 5 Then
                Result = WeightD300(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Term = (ClimbIndex - 5) / 0.5
                ' Both end points are 7.1 here, so ClimbIndex = 5.25 returns 7.1 and Term has no
                ' effect.
                Result = WeightD300(10) - (WeightD300(10) - WeightD300(11)) * Term
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Term = (ClimbIndex - 5.5) / 0.5
                Result = WeightD300(11) - (WeightD300(11) - WeightD300(12)) * Term
            ElseIf ClimbIndex = 6 Then
                Result = WeightD300(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Term = (ClimbIndex - 6) / 0.5
                Result = WeightD300(12) - (WeightD300(12) - WeightD300(13)) * Term
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Term = (ClimbIndex - 6.5) / 0.5
                Result = WeightD300(13) - (WeightD300(13) - WeightD300(14)) * Term
            ElseIf ClimbIndex = 7 Then
                Result = WeightD300(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Term = (ClimbIndex - 7) / 0.5
                Result = WeightD300(14) - (WeightD300(14) - WeightD300(15)) * Term
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Term = (ClimbIndex - 7.5) / 0.5
                Result = WeightD300(15) - (WeightD300(15) - WeightD300(16)) * Term
            ElseIf ClimbIndex = 8 Then
                Result = WeightD300(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Term = (ClimbIndex - 8) / 0.5
                Result = WeightD300(16) - (WeightD300(16) - WeightD300(17)) * Term
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Term = (ClimbIndex - 8.5) / 0.5
                Result = WeightD300(17) - (WeightD300(17) - WeightD300(18)) * Term
            ElseIf ClimbIndex = 9 Then
                Result = WeightD300(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Term = (ClimbIndex - 9) / 0.5
                Result = WeightD300(18) - (WeightD300(18) - WeightD300(19)) * Term
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Term = (ClimbIndex - 9.5) / 0.5
                Result = WeightD300(19) - (WeightD300(19) - WeightD300(20)) * Term
            ElseIf ClimbIndex = 10 Then
                Result = WeightD300(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Term = (ClimbIndex - 10) / 0.5
                Result = WeightD300(20) - (WeightD300(20) - WeightD300(21)) * Term
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Term = (ClimbIndex - 10.5) / 0.5
                Result = WeightD300(21) - (WeightD300(21) - WeightD300(22)) * Term
            ElseIf ClimbIndex = 11 Then
                Result = WeightD300(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Term = (ClimbIndex - 11) / 0.5
                Result = WeightD300(22) - (WeightD300(22) - WeightD300(23)) * Term
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Term = (ClimbIndex - 11.5) / 0.5
                Result = WeightD300(23) - (WeightD300(23) - WeightD300(24)) * Term
            ElseIf ClimbIndex = 12 Then
                Result = WeightD300(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Term = (ClimbIndex - 12) / 0.5
                Result = WeightD300(24) - (WeightD300(24) - WeightD300(25)) * Term
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD300(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Term = (ClimbIndex - 12.5) / 0.5
                Result = WeightD300(25) - (WeightD300(25) - WeightD300(26)) * Term
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns 7.1. This is the same value as at climb index 5.
                Result = WeightD300(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Term = (ClimbIndex - 13) / 0.5
                Result = WeightD300(26) - (WeightD300(26) - WeightD300(27)) * Term
            ElseIf ClimbIndex = 13.5 Then
                Result = WeightD300(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Term = (ClimbIndex - 13.5) / 0.5
                Result = WeightD300(27) - (WeightD300(27) - WeightD300(28)) * Term
            ElseIf ClimbIndex = 14 Then
                Result = WeightD300(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Term = (ClimbIndex - 14) / 0.5
                Result = WeightD300(28) - (WeightD300(28) - WeightD300(29)) * Term
            ElseIf ClimbIndex = 14.5 Then
                Result = WeightD300(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Term = (ClimbIndex - 14.5) / 0.5
                Result = WeightD300(29) - (WeightD300(29) - WeightD300(30)) * Term
            ElseIf ClimbIndex = 15 Then
                Result = WeightD300(30)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Interp is the fraction of the way from drag 300 to drag 400. DragIndex = 340 gives
            ' 40 / 100 = 0.4.
            Interp = (DragIndex - 300) / 100
            If ClimbIndex = 0 Then
                Result = WeightD300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' ClimbIndex = 0.25 with DragIndex = 340 passes breakpoint 0, the pair 0/0 at
                ' climb 0, the pair 0.63/0.75 at climb 0.5, and drag fraction 0.4.
                Result = Interpolate(0, 0.5, ClimbIndex, WeightD300(0), WeightD400(0), WeightD300(1), WeightD400(1), Interp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex = 0.5 with DragIndex = 340 gives 0.63 + (0.75 - 0.63) * 0.4 = 0.678.
                Result = WeightD300(1) + (WeightD400(1) - WeightD300(1)) * Interp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Result = Interpolate(0.5, 0.5, ClimbIndex, WeightD300(1), WeightD400(1), WeightD300(2), WeightD400(2), Interp)
            ElseIf ClimbIndex = 1 Then
                Result = WeightD300(2) + (WeightD400(2) - WeightD300(2)) * Interp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Result = Interpolate(1.0, 0.5, ClimbIndex, WeightD300(2), WeightD400(2), WeightD300(3), WeightD400(3), Interp)
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD300(3) + (WeightD400(3) - WeightD300(3)) * Interp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Result = Interpolate(1.5, 0.5, ClimbIndex, WeightD300(3), WeightD400(3), WeightD300(4), WeightD400(4), Interp)
            ElseIf ClimbIndex = 2 Then
                Result = WeightD300(4) + (WeightD400(4) - WeightD300(4)) * Interp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Result = Interpolate(2, 0.5, ClimbIndex, WeightD300(4), WeightD400(4), WeightD300(5), WeightD400(5), Interp)
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD300(5) + (WeightD400(5) - WeightD300(5)) * Interp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Result = Interpolate(2.5, 0.5, ClimbIndex, WeightD300(5), WeightD400(5), WeightD300(6), WeightD400(6), Interp)
            ElseIf ClimbIndex = 3 Then
                Result = WeightD300(6) + (WeightD400(6) - WeightD300(6)) * Interp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Result = Interpolate(3, 0.5, ClimbIndex, WeightD300(6), WeightD400(6), WeightD300(7), WeightD400(7), Interp)
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD300(7) + (WeightD400(7) - WeightD300(7)) * Interp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Result = Interpolate(3.5, 0.5, ClimbIndex, WeightD300(7), WeightD400(7), WeightD300(8), WeightD400(8), Interp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex = 4 with DragIndex = 340 gives 5.05 + (7.1 - 5.05) * 0.4 = 5.87.
                ' WeightD400 reaches its plateau at this element, two half steps before WeightD300
                ' does.
                Result = WeightD300(8) + (WeightD400(8) - WeightD300(8)) * Interp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Result = Interpolate(4, 0.5, ClimbIndex, WeightD300(8), WeightD400(8), WeightD300(9), WeightD400(9), Interp)
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD300(9) + (WeightD400(9) - WeightD300(9)) * Interp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Result = Interpolate(4.5, 0.5, ClimbIndex, WeightD300(9), WeightD400(9), WeightD300(10), WeightD400(10), Interp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex = 5 with DragIndex = 340 gives 7.1 + (7.1 - 7.1) * 0.4 = 7.1. From
                ' here both tables hold 7.1.
                Result = WeightD300(10) + (WeightD400(10) - WeightD300(10)) * Interp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Result = Interpolate(5, 0.5, ClimbIndex, WeightD300(10), WeightD400(10), WeightD300(11), WeightD400(11), Interp)
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD300(11) + (WeightD400(11) - WeightD300(11)) * Interp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Result = Interpolate(5.5, 0.5, ClimbIndex, WeightD300(11), WeightD400(11), WeightD300(12), WeightD400(12), Interp)
            ElseIf ClimbIndex = 6 Then
                Result = WeightD300(12) + (WeightD400(12) - WeightD300(12)) * Interp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Result = Interpolate(6, 0.5, ClimbIndex, WeightD300(12), WeightD400(12), WeightD300(13), WeightD400(13), Interp)
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD300(13) + (WeightD400(13) - WeightD300(13)) * Interp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Result = Interpolate(6.5, 0.5, ClimbIndex, WeightD300(13), WeightD400(13), WeightD300(14), WeightD400(14), Interp)
            ElseIf ClimbIndex = 7 Then
                Result = WeightD300(14) + (WeightD400(14) - WeightD300(14)) * Interp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Result = Interpolate(7, 0.5, ClimbIndex, WeightD300(14), WeightD400(14), WeightD300(15), WeightD400(15), Interp)
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD300(15) + (WeightD400(15) - WeightD300(15)) * Interp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Result = Interpolate(7.5, 0.5, ClimbIndex, WeightD300(15), WeightD400(15), WeightD300(16), WeightD400(16), Interp)
            ElseIf ClimbIndex = 8 Then
                Result = WeightD300(16) + (WeightD400(16) - WeightD300(16)) * Interp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Result = Interpolate(8, 0.5, ClimbIndex, WeightD300(16), WeightD400(16), WeightD300(17), WeightD400(17), Interp)
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD300(17) + (WeightD400(17) - WeightD300(17)) * Interp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Result = Interpolate(8.5, 0.5, ClimbIndex, WeightD300(17), WeightD400(17), WeightD300(18), WeightD400(18), Interp)
            ElseIf ClimbIndex = 9 Then
                Result = WeightD300(18) + (WeightD400(18) - WeightD300(18)) * Interp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Result = Interpolate(9, 0.5, ClimbIndex, WeightD300(18), WeightD400(18), WeightD300(19), WeightD400(19), Interp)
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD300(19) + (WeightD400(19) - WeightD300(19)) * Interp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Result = Interpolate(9.5, 0.5, ClimbIndex, WeightD300(19), WeightD400(19), WeightD300(20), WeightD400(20), Interp)
            ElseIf ClimbIndex = 10 Then
                Result = WeightD300(20) + (WeightD400(20) - WeightD300(20)) * Interp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Result = Interpolate(10, 0.5, ClimbIndex, WeightD300(20), WeightD400(20), WeightD300(21), WeightD400(21), Interp)
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD300(21) + (WeightD400(21) - WeightD300(21)) * Interp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Result = Interpolate(10.5, 0.5, ClimbIndex, WeightD300(21), WeightD400(21), WeightD300(22), WeightD400(22), Interp)
            ElseIf ClimbIndex = 11 Then
                Result = WeightD300(22) + (WeightD400(22) - WeightD300(22)) * Interp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Result = Interpolate(11, 0.5, ClimbIndex, WeightD300(22), WeightD400(22), WeightD300(23), WeightD400(23), Interp)
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD300(23) + (WeightD400(23) - WeightD300(23)) * Interp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Result = Interpolate(11.5, 0.5, ClimbIndex, WeightD300(23), WeightD400(23), WeightD300(24), WeightD400(24), Interp)
            ElseIf ClimbIndex = 12 Then
                Result = WeightD300(24) + (WeightD400(24) - WeightD300(24)) * Interp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Result = Interpolate(12, 0.5, ClimbIndex, WeightD300(24), WeightD400(24), WeightD300(25), WeightD400(25), Interp)
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD300(25) + (WeightD400(25) - WeightD300(25)) * Interp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Result = Interpolate(12.5, 0.5, ClimbIndex, WeightD300(25), WeightD400(25), WeightD300(26), WeightD400(26), Interp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns 7.1 for any DragIndex in this band, because elements 10
                ' to 26 of both tables are all 7.1.
                Result = WeightD300(26) + (WeightD400(26) - WeightD300(26)) * Interp
            End If
        ElseIf DragIndex = 400 Then
            ' At exactly drag 400 only WeightD400 is read. Every climb index from 4 through 13
            ' returns 7.1.
            If ClimbIndex = 0 Then
                Result = WeightD400(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Term = (ClimbIndex - 0) / 0.5
                ' ClimbIndex = 0.25 gives Term = 0.5 and Result = 0 + (0.75 - 0) * 0.5 = 0.375.
                Result = WeightD400(0) - (WeightD400(0) - WeightD400(1)) * Term
            ElseIf ClimbIndex = 0.5 Then
                Result = WeightD400(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Term = (ClimbIndex - 0.5) / 0.5
                Result = WeightD400(1) - (WeightD400(1) - WeightD400(2)) * Term
            ElseIf ClimbIndex = 1 Then
                Result = WeightD400(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Term = (ClimbIndex - 1) / 0.5
                Result = WeightD400(2) - (WeightD400(2) - WeightD400(3)) * Term
            ElseIf ClimbIndex = 1.5 Then
                Result = WeightD400(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Term = (ClimbIndex - 1.5) / 0.5
                Result = WeightD400(3) - (WeightD400(3) - WeightD400(4)) * Term
            ElseIf ClimbIndex = 2 Then
                Result = WeightD400(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Term = (ClimbIndex - 2) / 0.5
                Result = WeightD400(4) - (WeightD400(4) - WeightD400(5)) * Term
            ElseIf ClimbIndex = 2.5 Then
                Result = WeightD400(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Term = (ClimbIndex - 2.5) / 0.5
                Result = WeightD400(5) - (WeightD400(5) - WeightD400(6)) * Term
            ElseIf ClimbIndex = 3 Then
                Result = WeightD400(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Term = (ClimbIndex - 3) / 0.5
                ' ClimbIndex = 3.25 gives Term = 0.5 and Result = 4.55 + (5.55 - 4.55) * 0.5 =
                ' 5.05.
                Result = WeightD400(6) - (WeightD400(6) - WeightD400(7)) * Term
            ElseIf ClimbIndex = 3.5 Then
                Result = WeightD400(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Term = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex = 3.75 gives Term = 0.5 and Result = 5.55 + (7.1 - 5.55) * 0.5 =
                ' 6.325. This half step carries the table's largest step, 1.55.
                Result = WeightD400(7) - (WeightD400(7) - WeightD400(8)) * Term
            ElseIf ClimbIndex = 4 Then
                Result = WeightD400(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Term = (ClimbIndex - 4) / 0.5
                ' Both end points are 7.1, so any ClimbIndex between 4 and 4.5 returns 7.1.
                Result = WeightD400(8) - (WeightD400(8) - WeightD400(9)) * Term
            ElseIf ClimbIndex = 4.5 Then
                Result = WeightD400(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Term = (ClimbIndex - 4.5) / 0.5
                Result = WeightD400(9) - (WeightD400(9) - WeightD400(10)) * Term
            ElseIf ClimbIndex = 5 Then
                Result = WeightD400(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Term = (ClimbIndex - 5) / 0.5
                Result = WeightD400(10) - (WeightD400(10) - WeightD400(11)) * Term
            ElseIf ClimbIndex = 5.5 Then
                Result = WeightD400(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Term = (ClimbIndex - 5.5) / 0.5
                Result = WeightD400(11) - (WeightD400(11) - WeightD400(12)) * Term
            ElseIf ClimbIndex = 6 Then
                Result = WeightD400(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Term = (ClimbIndex - 6) / 0.5
                Result = WeightD400(12) - (WeightD400(12) - WeightD400(13)) * Term
            ElseIf ClimbIndex = 6.5 Then
                Result = WeightD400(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Term = (ClimbIndex - 6.5) / 0.5
                Result = WeightD400(13) - (WeightD400(13) - WeightD400(14)) * Term
            ElseIf ClimbIndex = 7 Then
                Result = WeightD400(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Term = (ClimbIndex - 7) / 0.5
                Result = WeightD400(14) - (WeightD400(14) - WeightD400(15)) * Term
            ElseIf ClimbIndex = 7.5 Then
                Result = WeightD400(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Term = (ClimbIndex - 7.5) / 0.5
                Result = WeightD400(15) - (WeightD400(15) - WeightD400(16)) * Term
            ElseIf ClimbIndex = 8 Then
                Result = WeightD400(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Term = (ClimbIndex - 8) / 0.5
                Result = WeightD400(16) - (WeightD400(16) - WeightD400(17)) * Term
            ElseIf ClimbIndex = 8.5 Then
                Result = WeightD400(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Term = (ClimbIndex - 8.5) / 0.5
                Result = WeightD400(17) - (WeightD400(17) - WeightD400(18)) * Term
            ElseIf ClimbIndex = 9 Then
                Result = WeightD400(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Term = (ClimbIndex - 9) / 0.5
                Result = WeightD400(18) - (WeightD400(18) - WeightD400(19)) * Term
            ElseIf ClimbIndex = 9.5 Then
                Result = WeightD400(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Term = (ClimbIndex - 9.5) / 0.5
                Result = WeightD400(19) - (WeightD400(19) - WeightD400(20)) * Term
            ElseIf ClimbIndex = 10 Then
                Result = WeightD400(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Term = (ClimbIndex - 10) / 0.5
                Result = WeightD400(20) - (WeightD400(20) - WeightD400(21)) * Term
            ElseIf ClimbIndex = 10.5 Then
                Result = WeightD400(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Term = (ClimbIndex - 10.5) / 0.5
                Result = WeightD400(21) - (WeightD400(21) - WeightD400(22)) * Term
            ElseIf ClimbIndex = 11 Then
                Result = WeightD400(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Term = (ClimbIndex - 11) / 0.5
                Result = WeightD400(22) - (WeightD400(22) - WeightD400(23)) * Term
            ElseIf ClimbIndex = 11.5 Then
                Result = WeightD400(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Term = (ClimbIndex - 11.5) / 0.5
                Result = WeightD400(23) - (WeightD400(23) - WeightD400(24)) * Term
            ElseIf ClimbIndex = 12 Then
                Result = WeightD400(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Term = (ClimbIndex - 12) / 0.5
                Result = WeightD400(24) - (WeightD400(24) - WeightD400(25)) * Term
            ElseIf ClimbIndex = 12.5 Then
                Result = WeightD400(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Term = (ClimbIndex - 12.5) / 0.5
                Result = WeightD400(25) - (WeightD400(25) - WeightD400(26)) * Term
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex = 13 returns 7.1. This is the same value as at climb index 4.
                Result = WeightD400(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Term = (ClimbIndex - 13) / 0.5
                Result = WeightD400(26) - (WeightD400(26) - WeightD400(27)) * Term
            ElseIf ClimbIndex = 13.5 Then
                Result = WeightD400(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Term = (ClimbIndex - 13.5) / 0.5
                Result = WeightD400(27) - (WeightD400(27) - WeightD400(28)) * Term
            ElseIf ClimbIndex = 14 Then
                Result = WeightD400(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Term = (ClimbIndex - 14) / 0.5
                Result = WeightD400(28) - (WeightD400(28) - WeightD400(29)) * Term
            ElseIf ClimbIndex = 14.5 Then
                Result = WeightD400(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Term = (ClimbIndex - 14.5) / 0.5
                Result = WeightD400(29) - (WeightD400(29) - WeightD400(30)) * Term
            ElseIf ClimbIndex = 15 Then
                Result = WeightD400(30)
            End If
        End If

        ' The temperature step runs after the table lookup and scales whatever Result holds. A
        ' zero deviation skips both arms and returns the chart value unchanged, and a Result of 0
        ' stays 0 for any deviation. ISA_Dev is an Integer, so only whole units reach this step.
        If ISA_Dev < 0 Then
            ' The scale is 0.5 percent of Result per unit of ISA_Dev. Because ISA_Dev is negative
            ' here, the subtraction adds. With Result = 4.0 and ISA_Dev = -10: 4.0 - 4.0 / 100 *
            ' (0.5 * -10) = 4.0 + 0.2 = 4.2.
            Result = Result - Result / 100 * (0.5 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' The scale is 2.5 percent of Result per unit of ISA_Dev. With Result = 4.0 and
            ' ISA_Dev = 4: 4.0 + 4.0 / 100 * (2.5 * 4) = 4.0 + 0.4 = 4.4.
            Result = Result + Result / 100 * (2.5 * ISA_Dev)
        End If

        ' A NaN in ClimbIndex or DragIndex fails every comparison above, so it also arrives here
        ' with Result = 0. For a table value, ISA_Dev = -200 makes the factor 0.5 * -200 = -100
        ' and doubles Result. ISA_Dev = 40 makes the factor 2.5 * 40 = 100 and also doubles it.
        ' Drag 50 at climb index 3 with ISA_Dev = 2 returns 1.9 + 1.9 / 100 * 5 = 1.995.
        Return Result

    End Function


End Class
