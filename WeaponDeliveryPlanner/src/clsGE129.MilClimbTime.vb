Partial Public Class clsGE129
    ''' <summary>
    ''' Returns a climb time from seven tables, one per drag column: 0, 50, 100, 150, 200, 300 and
    ''' 400. Each table has rows for ClimbIndex 0 to 13 in steps of 0.5. The value is blended
    ''' linearly between neighbouring rows and columns, then raised for ISA_Dev above zero. A
    ''' ClimbIndex outside 0 to 13, a DragIndex outside 0 to 400, or NaN in either input matches no
    ''' branch, so MilClimbTime keeps its default of 0. That 0 stays 0 through the temperature step.
    ''' </summary>
    Function MilClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double

        ' New Double(26) allocates 27 elements, indices 0 to 26, because VB takes the upper bound
        ' rather than the count. Index i holds the value for ClimbIndex i * 0.5, so index 26 is
        ' ClimbIndex 13. Every branch below reads up to index 26, so a shorter array would throw
        ' IndexOutOfRangeException for high climb indexes.
        Dim ClimbTime0() As Double = New Double(26) {}
        ' ClimbTime50 is read in three places: on its own when DragIndex is exactly 50, as the
        ' upper column of the 0 to 50 band, and as the lower column of the 50 to 100 band.
        ' ClimbTime100, ClimbTime150, ClimbTime200 and ClimbTime300 are shared in the same way.
        ' Editing one of their entries therefore moves the result on that column and in both bands
        ' beside it, not just at the column itself.
        Dim ClimbTime50() As Double = New Double(26) {}
        ' The two bands that meet at ClimbTime100 both use its entries at their shared edge, one
        ' as the upper column and one as the lower. As DragIndex nears 100 from either side,
        ' grid-point results approach the same ClimbTime100 value that the DragIndex = 100 block
        ' returns. ClimbIndex 2 at DragIndex 100 reads index 4, which holds 3.4.
        Dim ClimbTime100() As Double = New Double(26) {}
        ' ClimbTime150 has the largest single row-to-row rise of the five tables spaced 50 apart:
        ' 3.3, from 8.5 at index 7 to 11.8 at index 8. So between ClimbIndex 3.5 and 4, a small
        ' change in ClimbIndex moves the DragIndex 150 result by up to 3.3.
        Dim ClimbTime150() As Double = New Double(26) {}
        ' ClimbTime200 is where the column spacing changes. The band below it divides by 50 and
        ' the band above it by 100. Its entries therefore feed blends with two different drag step
        ' sizes, and a change to one of them affects every DragIndex from just above 150 to just
        ' below 300.
        Dim ClimbTime200() As Double = New Double(26) {}
        ' The drag columns are 50 apart up to 200 and 100 apart after that. The between-column
        ' branches divide by the matching gap. A new column needs its own exact branch, two new
        ' bands and the right divisor in each.
        Dim ClimbTime300() As Double = New Double(26) {}
        ' ClimbTime400 is read only as the upper column of the 300 to 400 band and on its own at
        ' exactly 400. No band lies above it, so DragIndex 401 returns 0 rather than the DragIndex
        ' 400 values. To get the 400 values for a larger DragIndex, the caller has to pass 400
        ' itself.
        Dim ClimbTime400() As Double = New Double(26) {}

        ' n is the fraction of the way from the lower ClimbIndex grid point to the next. It is
        ' used only on exact drag columns. It stays strictly between 0 and 1, because grid points
        ' themselves go to the equality branches.
        Dim n As Double
        ' Dragoff is the fraction of the way from the lower drag column to the upper one. It is
        ' set only in the between-column branches and stays strictly between 0 and 1, because each
        ' column value has its own exact branch. DragIndex 20 gives 0.4.
        Dim Dragoff As Double

        ' Every table starts at 0 for ClimbIndex 0. So the ClimbIndex = 0 branches in the
        ' between-column bands can return the lower table's first value without blending and still
        ' match what a blend would give.
        ClimbTime0(0) = 0
        ' Index 1 is ClimbIndex 0.5. ClimbTime0 rises by 0.55 to 0.65 per row all the way to index
        ' 18. So at DragIndex 0 the result grows almost in a straight line, 1.1 to 1.3 per whole
        ' ClimbIndex unit, until it meets the 10.5 ceiling.
        ClimbTime0(1) = 0.55
        ' Each line fills exactly one slot. A slot that no line assigns keeps the 0 that New
        ' Double gives it. That would show as a drop to 0 at that grid point and a dip in the two
        ' segments beside it, with no error raised.
        ClimbTime0(2) = 1.1
        ClimbTime0(3) = 1.7
        ClimbTime0(4) = 2.3
        ' At ClimbIndex 2.5 the seven tables hold 2.9, 3.7, 4.5, 5.3, 6.6, 8.9 and 13.0 from
        ' DragIndex 0 to 400, so at this row the result rises with drag in every band. Higher rows
        ' do not all behave this way: from ClimbIndex 9 ClimbTime50 is below ClimbTime0, and from
        ' ClimbIndex 3 ClimbTime400 is below ClimbTime300.
        ClimbTime0(5) = 2.9
        ClimbTime0(6) = 3.5
        ClimbTime0(7) = 4.05
        ClimbTime0(8) = 4.6
        ClimbTime0(9) = 5.25
        ClimbTime0(10) = 5.9
        ClimbTime0(11) = 6.45
        ClimbTime0(12) = 7.0
        ClimbTime0(13) = 7.6
        ClimbTime0(14) = 8.2
        ClimbTime0(15) = 8.75
        ClimbTime0(16) = 9.3
        ' Index 17, ClimbIndex 8.5, is the last ClimbTime0 point below the ceiling. The step from
        ' here to index 18 is a full 0.6, so the zero-drag curve climbs at its usual rate right up
        ' to ClimbIndex 9 and then turns flat with no easing in between.
        ClimbTime0(17) = 9.9
        ' From index 18, ClimbIndex 9, through index 26 ClimbTime0 holds 10.5. At DragIndex 0 any
        ' ClimbIndex from 9 to 13 returns 10.5 before the temperature step. Filling the tail keeps
        ' every slot defined, so high climb indexes read a finite value.
        ClimbTime0(18) = 10.5
        ClimbTime0(19) = 10.5
        ClimbTime0(20) = 10.5
        ClimbTime0(21) = 10.5
        ClimbTime0(22) = 10.5
        ClimbTime0(23) = 10.5
        ClimbTime0(24) = 10.5
        ClimbTime0(25) = 10.5
        ClimbTime0(26) = 10.5

        ClimbTime50(0) = 0
        ' ClimbTime50 is above ClimbTime0 from index 1 to 16, equal to it at index 17 where both
        ' are 9.9, and below it from index 18, 9.9 against 10.5. So at grid points in the 0 to 50
        ' band, the result grows with DragIndex from ClimbIndex 0.5 to 8, is flat across drag at
        ' 8.5, and falls with DragIndex from 9 up.
        ClimbTime50(1) = 0.65
        ClimbTime50(2) = 1.3
        ClimbTime50(3) = 2.1
        ClimbTime50(4) = 2.9
        ClimbTime50(5) = 3.7
        ' ClimbTime50 steps grow slowly with the row: 0.65 twice, 0.8 four times, then 0.85, 0.9
        ' and 0.95 twice each, up to index 12. The table has no jump like the one in ClimbTime150,
        ' so the DragIndex 50 curve bends gently into its 9.9 ceiling.
        ClimbTime50(6) = 4.5
        ClimbTime50(7) = 5.35
        ClimbTime50(8) = 6.2
        ClimbTime50(9) = 7.1
        ClimbTime50(10) = 8.0
        ClimbTime50(11) = 8.95
        ' ClimbTime50 holds 9.9 from index 12, ClimbIndex 6, through index 26.
        ClimbTime50(12) = 9.9
        ClimbTime50(13) = 9.9
        ClimbTime50(14) = 9.9
        ClimbTime50(15) = 9.9
        ClimbTime50(16) = 9.9
        ClimbTime50(17) = 9.9
        ClimbTime50(18) = 9.9
        ClimbTime50(19) = 9.9
        ClimbTime50(20) = 9.9
        ClimbTime50(21) = 9.9
        ClimbTime50(22) = 9.9
        ClimbTime50(23) = 9.9
        ClimbTime50(24) = 9.9
        ClimbTime50(25) = 9.9
        ClimbTime50(26) = 9.9

        ClimbTime100(0) = 0
        ' ClimbTime100 steepens from 0.75 to 1.5 per row. Its steps are 0.75, 0.75, 0.95, 0.95,
        ' 1.1, 1.3, 1.3, 1.3, 1.5 and 1.5. It reaches its 11.4 ceiling at index 10, ClimbIndex 5,
        ' one whole unit before ClimbTime50 reaches its ceiling at ClimbIndex 6.
        ClimbTime100(1) = 0.75
        ClimbTime100(2) = 1.5
        ClimbTime100(3) = 2.45
        ClimbTime100(4) = 3.4
        ClimbTime100(5) = 4.5
        ClimbTime100(6) = 5.8
        ClimbTime100(7) = 7.1
        ClimbTime100(8) = 8.4
        ClimbTime100(9) = 9.9
        ' ClimbTime100 holds 11.4 from index 10, ClimbIndex 5, through index 26.
        ClimbTime100(10) = 11.4
        ClimbTime100(11) = 11.4
        ClimbTime100(12) = 11.4
        ClimbTime100(13) = 11.4
        ClimbTime100(14) = 11.4
        ClimbTime100(15) = 11.4
        ClimbTime100(16) = 11.4
        ClimbTime100(17) = 11.4
        ClimbTime100(18) = 11.4
        ClimbTime100(19) = 11.4
        ClimbTime100(20) = 11.4
        ClimbTime100(21) = 11.4
        ClimbTime100(22) = 11.4
        ClimbTime100(23) = 11.4
        ClimbTime100(24) = 11.4
        ClimbTime100(25) = 11.4
        ClimbTime100(26) = 11.4

        ClimbTime150(0) = 0
        ' ClimbTime150 rises 0.95 in its first row but only 0.75 in its second, from 0.95 to 1.7.
        ' It is the one table of the seven whose second step is smaller than its first. Its index
        ' 1 value, 0.95, is also above ClimbTime200(1), 0.9.
        ClimbTime150(1) = 0.95
        ClimbTime150(2) = 1.7
        ClimbTime150(3) = 2.85
        ClimbTime150(4) = 4.0
        ClimbTime150(5) = 5.3
        ClimbTime150(6) = 6.8
        ClimbTime150(7) = 8.5
        ' ClimbTime150 jumps from 8.5 to 11.8 between ClimbIndex 3.5 and 4, then holds 11.8
        ' through index 26. ClimbIndex 3.75 at DragIndex 150 gives 8.5 + 3.3 * 0.5 = 10.15.
        ClimbTime150(8) = 11.8
        ClimbTime150(9) = 11.8
        ClimbTime150(10) = 11.8
        ClimbTime150(11) = 11.8
        ClimbTime150(12) = 11.8
        ClimbTime150(13) = 11.8
        ClimbTime150(14) = 11.8
        ClimbTime150(15) = 11.8
        ClimbTime150(16) = 11.8
        ClimbTime150(17) = 11.8
        ClimbTime150(18) = 11.8
        ClimbTime150(19) = 11.8
        ClimbTime150(20) = 11.8
        ClimbTime150(21) = 11.8
        ClimbTime150(22) = 11.8
        ClimbTime150(23) = 11.8
        ClimbTime150(24) = 11.8
        ClimbTime150(25) = 11.8
        ClimbTime150(26) = 11.8

        ClimbTime200(0) = 0
        ClimbTime200(1) = 0.9
        ClimbTime200(2) = 1.8
        ' ClimbTime200 steps are 0.9, 0.9, 1.5, 1.5, 1.8, 2.2 and 3.0 up to index 7. From index 2
        ' it sits above ClimbTime150 at every row until both reach 11.8. So in the 150 to 200
        ' band, grid rows from ClimbIndex 1 to 3.5 rise with DragIndex.
        ClimbTime200(3) = 3.3
        ClimbTime200(4) = 4.8
        ClimbTime200(5) = 6.6
        ' At ClimbIndex 3, ClimbTime200 holds 8.8 while ClimbTime300 is already on its 15.0
        ' ceiling. The 6.2 difference is the widest between neighbouring columns at any grid
        ' point, so this row of the 200 to 300 band moves most steeply with DragIndex.
        ClimbTime200(6) = 8.8
        ' ClimbTime200 reaches 11.8 at index 7, ClimbIndex 3.5, and holds it. That is the same
        ' plateau as ClimbTime150. So in the 150 to 200 band, every ClimbIndex from 4 up gives
        ' 11.8 whatever Dragoff is.
        ClimbTime200(7) = 11.8
        ClimbTime200(8) = 11.8
        ClimbTime200(9) = 11.8
        ClimbTime200(10) = 11.8
        ClimbTime200(11) = 11.8
        ClimbTime200(12) = 11.8
        ClimbTime200(13) = 11.8
        ClimbTime200(14) = 11.8
        ClimbTime200(15) = 11.8
        ClimbTime200(16) = 11.8
        ClimbTime200(17) = 11.8
        ClimbTime200(18) = 11.8
        ClimbTime200(19) = 11.8
        ClimbTime200(20) = 11.8
        ClimbTime200(21) = 11.8
        ClimbTime200(22) = 11.8
        ClimbTime200(23) = 11.8
        ClimbTime200(24) = 11.8
        ClimbTime200(25) = 11.8
        ClimbTime200(26) = 11.8

        ClimbTime300(0) = 0
        ClimbTime300(1) = 1.0
        ClimbTime300(2) = 2.1
        ClimbTime300(3) = 3.5
        ' ClimbTime300 rises by 1.0, 1.1, 1.4, 2.4 and 3.0, then by 6.1 into its 15.0 ceiling at
        ' ClimbIndex 3. At DragIndex 300 the last half unit before ClimbIndex 3 therefore adds
        ' more than twice the step before it.
        ClimbTime300(4) = 5.9
        ClimbTime300(5) = 8.9
        ' ClimbTime300 holds 15.0 from index 6, ClimbIndex 3, through index 26.
        ClimbTime300(6) = 15.0
        ClimbTime300(7) = 15.0
        ClimbTime300(8) = 15.0
        ClimbTime300(9) = 15.0
        ClimbTime300(10) = 15.0
        ClimbTime300(11) = 15.0
        ClimbTime300(12) = 15.0
        ClimbTime300(13) = 15.0
        ClimbTime300(14) = 15.0
        ClimbTime300(15) = 15.0
        ClimbTime300(16) = 15.0
        ClimbTime300(17) = 15.0
        ClimbTime300(18) = 15.0
        ClimbTime300(19) = 15.0
        ClimbTime300(20) = 15.0
        ClimbTime300(21) = 15.0
        ClimbTime300(22) = 15.0
        ClimbTime300(23) = 15.0
        ClimbTime300(24) = 15.0
        ClimbTime300(25) = 15.0
        ClimbTime300(26) = 15.0

        ClimbTime400(0) = 0
        ClimbTime400(1) = 1.2
        ClimbTime400(2) = 2.5
        ' ClimbTime400 rises by 1.2, 1.3, 1.7, 3.0 and 5.8 and reaches its 13.0 ceiling at
        ' ClimbIndex 2.5, earlier than any other table. Its low rows are above those of
        ' ClimbTime300, yet its ceiling is below ClimbTime300's 15.0.
        ClimbTime400(3) = 4.2
        ClimbTime400(4) = 7.2
        ' ClimbTime400 holds 13.0 from index 5, ClimbIndex 2.5, through index 26.
        ClimbTime400(5) = 13.0
        ClimbTime400(6) = 13.0
        ClimbTime400(7) = 13.0
        ClimbTime400(8) = 13.0
        ClimbTime400(9) = 13.0
        ClimbTime400(10) = 13.0
        ClimbTime400(11) = 13.0
        ClimbTime400(12) = 13.0
        ClimbTime400(13) = 13.0
        ClimbTime400(14) = 13.0
        ClimbTime400(15) = 13.0
        ClimbTime400(16) = 13.0
        ClimbTime400(17) = 13.0
        ClimbTime400(18) = 13.0
        ClimbTime400(19) = 13.0
        ClimbTime400(20) = 13.0
        ClimbTime400(21) = 13.0
        ClimbTime400(22) = 13.0
        ClimbTime400(23) = 13.0
        ClimbTime400(24) = 13.0
        ClimbTime400(25) = 13.0
        ClimbTime400(26) = 13.0

        ' Whole numbers, and all multiples of 0.5 used below, are exact in Double. So these =
        ' tests hit grid points reliably, and the open intervals between them cover every value
        ' from 0 to 13. A negative DragIndex falls through every test and the function returns 0.
        If DragIndex = 0 Then
            ' The branch tests are checked top to bottom and no two of them overlap. So each
            ' ClimbIndex from 0 to 13 matches exactly one test: a grid point takes its equality
            ' test, anything else the one open interval around it. VB's And evaluates both
            ' comparisons every time, which here costs only time. Deleting an equality test would
            ' make that exact value return 0, because the intervals on both sides exclude it.
            If ClimbIndex = 0 Then
                ' In each exact-column block, the index read is twice the ClimbIndex bound tested.
                ' Pairing a bound with the wrong index would shift the curve by one row without
                ' any error.
                MilClimbTime = ClimbTime0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
2:              n = (ClimbIndex - 0) / 0.5
                ' a - (a - b) * n is the same as a + (b - a) * n, the form the drag blends use
                ' below. ClimbIndex 0.25 gives n 0.5 and 0 - (0 - 0.55) * 0.5 = 0.275.
                MilClimbTime = ClimbTime0(0) - (ClimbTime0(0) - ClimbTime0(1)) * n
            ElseIf ClimbIndex = 0.5 Then
                ' A grid point returns the table entry itself rather than running the blend with n
                ' at 0 or 1. Computing a - (a - b) * 1 can land a rounding step away from b, so
                ' returning the entry keeps exact inputs equal to the stored value.
                MilClimbTime = ClimbTime0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
4:              n = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives n 0.5 and 0.55 + 0.55 * 0.5 = 0.825.
                MilClimbTime = ClimbTime0(1) - (ClimbTime0(1) - ClimbTime0(2)) * n
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads index 2, which holds 1.1. A computed ClimbIndex that lands a
                ' hair above 1 takes the 1 to 1.5 branch instead. With n near 0 that blend gives
                ' nearly 1.1 anyway, so tiny rounding in the input does not cause a jump.
                MilClimbTime = ClimbTime0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
6:              n = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives n 0.4 and 1.1 + 0.6 * 0.4 = 1.34.
                MilClimbTime = ClimbTime0(2) - (ClimbTime0(2) - ClimbTime0(3)) * n
            ElseIf ClimbIndex = 1.5 Then
                MilClimbTime = ClimbTime0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
8:              n = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.8 gives n (1.8 - 1.5) / 0.5 = 0.6 and 1.7 + (2.3 - 1.7) * 0.6 =
                ' 2.06. At n 0 and n 1 the formula meets the stored 1.7 and 2.3, so this segment
                ' joins the grid points on both sides.
                MilClimbTime = ClimbTime0(3) - (ClimbTime0(3) - ClimbTime0(4)) * n
            ElseIf ClimbIndex = 2 Then
                MilClimbTime = ClimbTime0(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
10:             n = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.1 gives n 0.2 and 2.3 + 0.6 * 0.2 = 2.42. The lower bound
                ' subtracted in n must be this segment's own start, 2 here. With a neighbour's
                ' bound, n would leave the 0 to 1 range and the blend would run past the two
                ' entries it reads.
                MilClimbTime = ClimbTime0(4) - (ClimbTime0(4) - ClimbTime0(5)) * n
            ElseIf ClimbIndex = 2.5 Then
                MilClimbTime = ClimbTime0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
12:             n = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.9 gives n 0.8 and 2.9 + 0.6 * 0.8 = 3.38, just short of the 3.5
                ' that ClimbIndex 3 returns.
                MilClimbTime = ClimbTime0(5) - (ClimbTime0(5) - ClimbTime0(6)) * n
            ElseIf ClimbIndex = 3 Then
                MilClimbTime = ClimbTime0(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
14:             n = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.2 gives n 0.4 and 3.5 + 0.55 * 0.4 = 3.72. The 0.55 step here is
                ' slightly smaller than the 0.6 steps just below it.
                MilClimbTime = ClimbTime0(6) - (ClimbTime0(6) - ClimbTime0(7)) * n
            ElseIf ClimbIndex = 3.5 Then
                MilClimbTime = ClimbTime0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
16:             n = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.6 gives n 0.2 and 4.05 + 0.55 * 0.2 = 4.16.
                MilClimbTime = ClimbTime0(7) - (ClimbTime0(7) - ClimbTime0(8)) * n
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime0(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
18:             n = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.25 gives n 0.5 and 4.6 + 0.65 * 0.5 = 4.925.
                MilClimbTime = ClimbTime0(8) - (ClimbTime0(8) - ClimbTime0(9)) * n
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
20:             n = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.9 gives n 0.8 and 5.25 + 0.65 * 0.8 = 5.77. Together with the
                ' segment below, this is one of the two 0.65 steps in ClimbTime0, the steepest in
                ' the table.
                MilClimbTime = ClimbTime0(9) - (ClimbTime0(9) - ClimbTime0(10)) * n
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime0(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
22:             n = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.3 gives n 0.6 and 5.9 + 0.55 * 0.6 = 6.23.
                MilClimbTime = ClimbTime0(10) - (ClimbTime0(10) - ClimbTime0(11)) * n
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
24:             n = (ClimbIndex - 5.5) / 0.5
                MilClimbTime = ClimbTime0(11) - (ClimbTime0(11) - ClimbTime0(12)) * n
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime0(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
26:             n = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.1 gives n 0.2 and 7.0 + 0.6 * 0.2 = 7.12.
                MilClimbTime = ClimbTime0(12) - (ClimbTime0(12) - ClimbTime0(13)) * n
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
28:             n = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.75 gives n 0.5 and 7.6 + 0.6 * 0.5 = 7.9, halfway between the 7.6
                ' and 8.2 grid values.
                MilClimbTime = ClimbTime0(13) - (ClimbTime0(13) - ClimbTime0(14)) * n
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime0(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
30:             n = (ClimbIndex - 7) / 0.5
                ' ClimbIndex 7.4 gives n 0.8 and 8.2 + 0.55 * 0.8 = 8.64.
                MilClimbTime = ClimbTime0(14) - (ClimbTime0(14) - ClimbTime0(15)) * n
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
32:             n = (ClimbIndex - 7.5) / 0.5
                MilClimbTime = ClimbTime0(15) - (ClimbTime0(15) - ClimbTime0(16)) * n
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime0(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
34:             n = (ClimbIndex - 8) / 0.5
                ' ClimbIndex 8.3 gives n 0.6 and 9.3 + 0.6 * 0.6 = 9.66. The segment after this
                ' one is the last rising one in ClimbTime0.
                MilClimbTime = ClimbTime0(16) - (ClimbTime0(16) - ClimbTime0(17)) * n
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
36:             n = (ClimbIndex - 8.5) / 0.5
                ' ClimbIndex 8.75 gives n 0.5 and 9.9 + 0.6 * 0.5 = 10.2.
                MilClimbTime = ClimbTime0(17) - (ClimbTime0(17) - ClimbTime0(18)) * n
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime0(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
38:             n = (ClimbIndex - 9) / 0.5
                ' From ClimbIndex 9 upward both ends are 10.5, so n has no effect and every
                ' remaining branch in this block returns 10.5.
                MilClimbTime = ClimbTime0(18) - (ClimbTime0(18) - ClimbTime0(19)) * n
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
40:             n = (ClimbIndex - 9.5) / 0.5
                MilClimbTime = ClimbTime0(19) - (ClimbTime0(19) - ClimbTime0(20)) * n
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime0(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
42:             n = (ClimbIndex - 10) / 0.5
                MilClimbTime = ClimbTime0(20) - (ClimbTime0(20) - ClimbTime0(21)) * n
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
44:             n = (ClimbIndex - 10.5) / 0.5
                MilClimbTime = ClimbTime0(21) - (ClimbTime0(21) - ClimbTime0(22)) * n
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime0(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
46:             n = (ClimbIndex - 11) / 0.5
                MilClimbTime = ClimbTime0(22) - (ClimbTime0(22) - ClimbTime0(23)) * n
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
48:             n = (ClimbIndex - 11.5) / 0.5
                MilClimbTime = ClimbTime0(23) - (ClimbTime0(23) - ClimbTime0(24)) * n
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime0(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
50:             n = (ClimbIndex - 12) / 0.5
                MilClimbTime = ClimbTime0(24) - (ClimbTime0(24) - ClimbTime0(25)) * n
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
52:             n = (ClimbIndex - 12.5) / 0.5
                MilClimbTime = ClimbTime0(25) - (ClimbTime0(25) - ClimbTime0(26)) * n
            ElseIf ClimbIndex = 13 Then
                ' 13 is the last accepted ClimbIndex. Any larger value matches no branch, and the
                ' function returns 0.
                MilClimbTime = ClimbTime0(26)
            End If

        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' Dragoff is DragIndex / 50 here. DragIndex 20 gives 0.4. As DragIndex nears 50,
            ' Dragoff nears 1 and grid-point results approach the DragIndex = 50 values, so the
            ' bands join without a step.
            Dragoff = (DragIndex - 0) / 50
            ' Grid-point rows blend the two columns inline with Dragoff. Rows in between pass
            ' Interpolate the lower ClimbIndex bound, the 0.5 step, ClimbIndex, the lower row's
            ' low and high column values, the upper row's low and high column values, then
            ' Dragoff, in that order. The same order holds in every band below.
            If ClimbIndex = 0 Then
                ' ClimbTime50(0) is also 0, so returning the lower column unblended gives the
                ' blended value.
                MilClimbTime = ClimbTime0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
53:             MilClimbTime = Interpolate(0, 0.5, ClimbIndex, ClimbTime0(0), ClimbTime50(0), ClimbTime0(1), ClimbTime50(1), Dragoff)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 20 gives 0.55 + (0.65 - 0.55) * 0.4 = 0.59.
                MilClimbTime = ClimbTime0(1) + (ClimbTime50(1) - ClimbTime0(1)) * Dragoff
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
55:             MilClimbTime = Interpolate(0.5, 0.5, ClimbIndex, ClimbTime0(1), ClimbTime50(1), ClimbTime0(2), ClimbTime50(2), Dragoff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 25 gives 1.1 + (1.3 - 1.1) * 0.5 = 1.2.
                MilClimbTime = ClimbTime0(2) + (ClimbTime50(2) - ClimbTime0(2)) * Dragoff
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
56:             MilClimbTime = Interpolate(1, 0.5, ClimbIndex, ClimbTime0(2), ClimbTime50(2), ClimbTime0(3), ClimbTime50(3), Dragoff)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 10 gives Dragoff 0.2 and 1.7 + (2.1 - 1.7) * 0.2 =
                ' 1.78. Grid-point rows blend across drag alone, so inside the band their result
                ' moves in a straight line with DragIndex.
                MilClimbTime = ClimbTime0(3) + (ClimbTime50(3) - ClimbTime0(3)) * Dragoff
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
57:             MilClimbTime = Interpolate(1.5, 0.5, ClimbIndex, ClimbTime0(3), ClimbTime50(3), ClimbTime0(4), ClimbTime50(4), Dragoff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 45 gives Dragoff 0.9 and 2.3 + (2.9 - 2.3) * 0.9 =
                ' 2.84. That is close to the 2.9 that DragIndex 50 returns for the same row.
                MilClimbTime = ClimbTime0(4) + (ClimbTime50(4) - ClimbTime0(4)) * Dragoff
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
58:             MilClimbTime = Interpolate(2, 0.5, ClimbIndex, ClimbTime0(4), ClimbTime50(4), ClimbTime0(5), ClimbTime50(5), Dragoff)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 25 gives 2.9 + (3.7 - 2.9) * 0.5 = 3.3, the midpoint
                ' of the two columns.
                MilClimbTime = ClimbTime0(5) + (ClimbTime50(5) - ClimbTime0(5)) * Dragoff
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
59:             MilClimbTime = Interpolate(2.5, 0.5, ClimbIndex, ClimbTime0(5), ClimbTime50(5), ClimbTime0(6), ClimbTime50(6), Dragoff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 30 gives Dragoff 0.6 and 3.5 + (4.5 - 3.5) * 0.6 =
                ' 4.1.
                MilClimbTime = ClimbTime0(6) + (ClimbTime50(6) - ClimbTime0(6)) * Dragoff
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
61:             MilClimbTime = Interpolate(3, 0.5, ClimbIndex, ClimbTime0(6), ClimbTime50(6), ClimbTime0(7), ClimbTime50(7), Dragoff)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 25 gives 4.05 + (5.35 - 4.05) * 0.5 = 4.7.
                MilClimbTime = ClimbTime0(7) + (ClimbTime50(7) - ClimbTime0(7)) * Dragoff
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
63:             MilClimbTime = Interpolate(3.5, 0.5, ClimbIndex, ClimbTime0(7), ClimbTime50(7), ClimbTime0(8), ClimbTime50(8), Dragoff)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 12.5 gives Dragoff 0.25 and 4.6 + (6.2 - 4.6) * 0.25 =
                ' 5.0. DragIndex need not be whole: any value strictly between 0 and 50 lands in
                ' this band.
                MilClimbTime = ClimbTime0(8) + (ClimbTime50(8) - ClimbTime0(8)) * Dragoff
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
65:             MilClimbTime = Interpolate(4, 0.5, ClimbIndex, ClimbTime0(8), ClimbTime50(8), ClimbTime0(9), ClimbTime50(9), Dragoff)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 30 gives Dragoff 0.6 and 5.25 + (7.1 - 5.25) * 0.6 =
                ' 6.36.
                MilClimbTime = ClimbTime0(9) + (ClimbTime50(9) - ClimbTime0(9)) * Dragoff
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
67:             MilClimbTime = Interpolate(4.5, 0.5, ClimbIndex, ClimbTime0(9), ClimbTime50(9), ClimbTime0(10), ClimbTime50(10), Dragoff)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 at DragIndex 40 gives 5.9 + (8.0 - 5.9) * 0.8 = 7.58.
                MilClimbTime = ClimbTime0(10) + (ClimbTime50(10) - ClimbTime0(10)) * Dragoff
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
69:             MilClimbTime = Interpolate(5, 0.5, ClimbIndex, ClimbTime0(10), ClimbTime50(10), ClimbTime0(11), ClimbTime50(11), Dragoff)
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 at DragIndex 20 gives Dragoff 0.4 and 6.45 + (8.95 - 6.45) * 0.4
                ' = 7.45.
                MilClimbTime = ClimbTime0(11) + (ClimbTime50(11) - ClimbTime0(11)) * Dragoff
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
71:             MilClimbTime = Interpolate(5.5, 0.5, ClimbIndex, ClimbTime0(11), ClimbTime50(11), ClimbTime0(12), ClimbTime50(12), Dragoff)
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex 6 at DragIndex 25 gives 7.0 + (9.9 - 7.0) * 0.5 = 8.45. The 2.9 gap
                ' between the columns at this row is the widest in the band, so here DragIndex
                ' moves the result the most.
                MilClimbTime = ClimbTime0(12) + (ClimbTime50(12) - ClimbTime0(12)) * Dragoff
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
73:             MilClimbTime = Interpolate(6, 0.5, ClimbIndex, ClimbTime0(12), ClimbTime50(12), ClimbTime0(13), ClimbTime50(13), Dragoff)
            ElseIf ClimbIndex = 6.5 Then
                ' From ClimbIndex 6.5 to 8, ClimbTime50 is already flat at 9.9 while ClimbTime0
                ' keeps rising. The gap shrinks row by row: 2.3 at 6.5, 1.7 at 7, 1.15 at 7.5 and
                ' 0.6 at 8. So drag counts for less at each higher row.
                MilClimbTime = ClimbTime0(13) + (ClimbTime50(13) - ClimbTime0(13)) * Dragoff
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
75:             MilClimbTime = Interpolate(6.5, 0.5, ClimbIndex, ClimbTime0(13), ClimbTime50(13), ClimbTime0(14), ClimbTime50(14), Dragoff)
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime0(14) + (ClimbTime50(14) - ClimbTime0(14)) * Dragoff
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
77:             MilClimbTime = Interpolate(7, 0.5, ClimbIndex, ClimbTime0(14), ClimbTime50(14), ClimbTime0(15), ClimbTime50(15), Dragoff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime0(15) + (ClimbTime50(15) - ClimbTime0(15)) * Dragoff
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
79:             MilClimbTime = Interpolate(7.5, 0.5, ClimbIndex, ClimbTime0(15), ClimbTime50(15), ClimbTime0(16), ClimbTime50(16), Dragoff)
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime0(16) + (ClimbTime50(16) - ClimbTime0(16)) * Dragoff
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
81:             MilClimbTime = Interpolate(8, 0.5, ClimbIndex, ClimbTime0(16), ClimbTime50(16), ClimbTime0(17), ClimbTime50(17), Dragoff)
            ElseIf ClimbIndex = 8.5 Then
                ' At ClimbIndex 8.5 both columns hold 9.9, so the difference is 0 and every
                ' DragIndex in this band returns 9.9. Apart from ClimbIndex 0, it is the one grid
                ' row in this band where drag has no effect.
                MilClimbTime = ClimbTime0(17) + (ClimbTime50(17) - ClimbTime0(17)) * Dragoff
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
83:             MilClimbTime = Interpolate(8.5, 0.5, ClimbIndex, ClimbTime0(17), ClimbTime50(17), ClimbTime0(18), ClimbTime50(18), Dragoff)
            ElseIf ClimbIndex = 9 Then
                ' Here the higher-drag column is the smaller one. ClimbIndex 9 at DragIndex 10
                ' gives 10.5 + (9.9 - 10.5) * 0.2 = 10.38. The same formula handles the negative
                ' difference.
                MilClimbTime = ClimbTime0(18) + (ClimbTime50(18) - ClimbTime0(18)) * Dragoff
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
85:             MilClimbTime = Interpolate(9, 0.5, ClimbIndex, ClimbTime0(18), ClimbTime50(18), ClimbTime0(19), ClimbTime50(19), Dragoff)
            ElseIf ClimbIndex = 9.5 Then
                ' ClimbIndex 9.5 gives the same as ClimbIndex 9, because both columns are flat
                ' from index 18. Every row from 9 to 13 in this band returns 10.5 - 0.6 * Dragoff.
                ' So DragIndex 40 gives 10.5 - 0.6 * 0.8 = 10.02 for any of them.
                MilClimbTime = ClimbTime0(19) + (ClimbTime50(19) - ClimbTime0(19)) * Dragoff
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
87:             MilClimbTime = Interpolate(9.5, 0.5, ClimbIndex, ClimbTime0(19), ClimbTime50(19), ClimbTime0(20), ClimbTime50(20), Dragoff)
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime0(20) + (ClimbTime50(20) - ClimbTime0(20)) * Dragoff
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
89:             MilClimbTime = Interpolate(10, 0.5, ClimbIndex, ClimbTime0(20), ClimbTime50(20), ClimbTime0(21), ClimbTime50(21), Dragoff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime0(21) + (ClimbTime50(21) - ClimbTime0(21)) * Dragoff
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
91:             MilClimbTime = Interpolate(10.5, 0.5, ClimbIndex, ClimbTime0(21), ClimbTime50(21), ClimbTime0(22), ClimbTime50(22), Dragoff)
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime0(22) + (ClimbTime50(22) - ClimbTime0(22)) * Dragoff
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
93:             MilClimbTime = Interpolate(11, 0.5, ClimbIndex, ClimbTime0(22), ClimbTime50(22), ClimbTime0(23), ClimbTime50(23), Dragoff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime0(23) + (ClimbTime50(23) - ClimbTime0(23)) * Dragoff
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
95:             MilClimbTime = Interpolate(11.5, 0.5, ClimbIndex, ClimbTime0(23), ClimbTime50(23), ClimbTime0(24), ClimbTime50(24), Dragoff)
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime0(24) + (ClimbTime50(24) - ClimbTime0(24)) * Dragoff
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
97:             MilClimbTime = Interpolate(12, 0.5, ClimbIndex, ClimbTime0(24), ClimbTime50(24), ClimbTime0(25), ClimbTime50(25), Dragoff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime0(25) + (ClimbTime50(25) - ClimbTime0(25)) * Dragoff
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
99:             MilClimbTime = Interpolate(12.5, 0.5, ClimbIndex, ClimbTime0(25), ClimbTime50(25), ClimbTime0(26), ClimbTime50(26), Dragoff)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 25 gives 10.5 + (9.9 - 10.5) * 0.5 = 10.2.
                MilClimbTime = ClimbTime0(26) + (ClimbTime50(26) - ClimbTime0(26)) * Dragoff
            End If

        ElseIf DragIndex = 50 Then

            ' Exactly 50 reads ClimbTime50 alone and never sets Dragoff.
            If ClimbIndex = 0 Then
                ' At ClimbIndex 0 each exact-column block returns its table's first entry, and
                ' each band returns its lower column's first entry. All of these are 0, so
                ' ClimbIndex 0 gives 0 at any accepted DragIndex, before and after the temperature
                ' step. That 0 looks the same as the 0 returned for out-of-range input.
                MilClimbTime = ClimbTime50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
100:            n = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.4 gives n 0.8 and 0.65 * 0.8 = 0.52.
                MilClimbTime = ClimbTime50(0) - (ClimbTime50(0) - ClimbTime50(1)) * n
            ElseIf ClimbIndex = 0.5 Then
                MilClimbTime = ClimbTime50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
102:            n = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.6 gives n 0.2 and 0.65 + (1.3 - 0.65) * 0.2 = 0.78.
                MilClimbTime = ClimbTime50(1) - (ClimbTime50(1) - ClimbTime50(2)) * n
            ElseIf ClimbIndex = 1 Then
                MilClimbTime = ClimbTime50(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
104:            n = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.25 gives n 0.5 and 1.3 + (2.1 - 1.3) * 0.5 = 1.7. This is the first
                ' 0.8 step in ClimbTime50.
                MilClimbTime = ClimbTime50(2) - (ClimbTime50(2) - ClimbTime50(3)) * n
            ElseIf ClimbIndex = 1.5 Then
                MilClimbTime = ClimbTime50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
106:            n = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.9 gives n 0.8 and 2.1 + (2.9 - 2.1) * 0.8 = 2.74.
                MilClimbTime = ClimbTime50(3) - (ClimbTime50(3) - ClimbTime50(4)) * n
            ElseIf ClimbIndex = 2 Then
                MilClimbTime = ClimbTime50(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
108:            n = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.2 gives n 0.4 and 2.9 + (3.7 - 2.9) * 0.4 = 3.22.
                MilClimbTime = ClimbTime50(4) - (ClimbTime50(4) - ClimbTime50(5)) * n
            ElseIf ClimbIndex = 2.5 Then
                MilClimbTime = ClimbTime50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
110:            n = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.6 gives n 0.2 and 3.7 + (4.5 - 3.7) * 0.2 = 3.86.
                MilClimbTime = ClimbTime50(5) - (ClimbTime50(5) - ClimbTime50(6)) * n
            ElseIf ClimbIndex = 3 Then
                MilClimbTime = ClimbTime50(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
112:            n = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.1 gives n 0.2 and 4.5 + (5.35 - 4.5) * 0.2 = 4.67.
                MilClimbTime = ClimbTime50(6) - (ClimbTime50(6) - ClimbTime50(7)) * n
            ElseIf ClimbIndex = 3.5 Then
                MilClimbTime = ClimbTime50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
114:            n = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.75 gives n 0.5 and 5.35 + (6.2 - 5.35) * 0.5 = 5.775.
                MilClimbTime = ClimbTime50(7) - (ClimbTime50(7) - ClimbTime50(8)) * n
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime50(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
116:            n = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.4 gives n 0.8 and 6.2 + (7.1 - 6.2) * 0.8 = 6.92.
                MilClimbTime = ClimbTime50(8) - (ClimbTime50(8) - ClimbTime50(9)) * n
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
118:            n = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.75 gives n 0.5 and 7.1 + (8.0 - 7.1) * 0.5 = 7.55.
                MilClimbTime = ClimbTime50(9) - (ClimbTime50(9) - ClimbTime50(10)) * n
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime50(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
120:            n = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.25 gives n 0.5 and 8.0 + 0.95 * 0.5 = 8.475.
                MilClimbTime = ClimbTime50(10) - (ClimbTime50(10) - ClimbTime50(11)) * n
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
122:            n = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.9 gives n 0.8 and 8.95 + 0.95 * 0.8 = 9.71. This is the last rising
                ' segment of ClimbTime50.
                MilClimbTime = ClimbTime50(11) - (ClimbTime50(11) - ClimbTime50(12)) * n
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime50(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
124:            n = (ClimbIndex - 6) / 0.5
                ' Both ends are 9.9 from ClimbIndex 6 onward, so the rest of this block returns
                ' 9.9.
                MilClimbTime = ClimbTime50(12) - (ClimbTime50(12) - ClimbTime50(13)) * n
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
126:            n = (ClimbIndex - 6.5) / 0.5
                MilClimbTime = ClimbTime50(13) - (ClimbTime50(13) - ClimbTime50(14)) * n
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime50(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
128:            n = (ClimbIndex - 7) / 0.5
                MilClimbTime = ClimbTime50(14) - (ClimbTime50(14) - ClimbTime50(15)) * n
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
130:            n = (ClimbIndex - 7.5) / 0.5
                MilClimbTime = ClimbTime50(15) - (ClimbTime50(15) - ClimbTime50(16)) * n
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime50(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
132:            n = (ClimbIndex - 8) / 0.5
                MilClimbTime = ClimbTime50(16) - (ClimbTime50(16) - ClimbTime50(17)) * n
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
134:            n = (ClimbIndex - 8.5) / 0.5
                MilClimbTime = ClimbTime50(17) - (ClimbTime50(17) - ClimbTime50(18)) * n
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime50(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
136:            n = (ClimbIndex - 9) / 0.5
                MilClimbTime = ClimbTime50(18) - (ClimbTime50(18) - ClimbTime50(19)) * n
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
138:            n = (ClimbIndex - 9.5) / 0.5
                MilClimbTime = ClimbTime50(19) - (ClimbTime50(19) - ClimbTime50(20)) * n
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime50(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
140:            n = (ClimbIndex - 10) / 0.5
                MilClimbTime = ClimbTime50(20) - (ClimbTime50(20) - ClimbTime50(21)) * n
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
142:            n = (ClimbIndex - 10.5) / 0.5
                MilClimbTime = ClimbTime50(21) - (ClimbTime50(21) - ClimbTime50(22)) * n
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime50(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
144:            n = (ClimbIndex - 11) / 0.5
                MilClimbTime = ClimbTime50(22) - (ClimbTime50(22) - ClimbTime50(23)) * n
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
146:            n = (ClimbIndex - 11.5) / 0.5
                MilClimbTime = ClimbTime50(23) - (ClimbTime50(23) - ClimbTime50(24)) * n
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime50(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
148:            n = (ClimbIndex - 12) / 0.5
                MilClimbTime = ClimbTime50(24) - (ClimbTime50(24) - ClimbTime50(25)) * n
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime50(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
150:            n = (ClimbIndex - 12.5) / 0.5
                MilClimbTime = ClimbTime50(25) - (ClimbTime50(25) - ClimbTime50(26)) * n
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 50 returns 9.9. That is less than the 10.5 that
                ' DragIndex 0 returns for the same row, so at this end of the table the result is
                ' smaller at the higher DragIndex.
                MilClimbTime = ClimbTime50(26)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' The lower column is subtracted first, so Dragoff measures from 50. DragIndex 80
            ' gives 0.6.
            Dragoff = (DragIndex - 50) / 50
            ' This band, like each of the thirteen drag blocks, has 53 ClimbIndex tests: 27 grid
            ' points and the 26 open intervals between them. The blocks share no code. A change to
            ' the ClimbIndex grid or to a table's length has to be repeated in all thirteen, or
            ' the blocks will disagree about the same input.
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
151:            MilClimbTime = Interpolate(0, 0.5, ClimbIndex, ClimbTime50(0), ClimbTime100(0), ClimbTime50(1), ClimbTime100(1), Dragoff)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 80 gives 0.65 + (0.75 - 0.65) * 0.6 = 0.71.
                MilClimbTime = ClimbTime50(1) + (ClimbTime100(1) - ClimbTime50(1)) * Dragoff
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
153:            MilClimbTime = Interpolate(0.5, 0.5, ClimbIndex, ClimbTime50(1), ClimbTime100(1), ClimbTime50(2), ClimbTime100(2), Dragoff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 70 gives Dragoff 0.4 and 1.3 + (1.5 - 1.3) * 0.4 =
                ' 1.38.
                MilClimbTime = ClimbTime50(2) + (ClimbTime100(2) - ClimbTime50(2)) * Dragoff
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
154:            MilClimbTime = Interpolate(1, 0.5, ClimbIndex, ClimbTime50(2), ClimbTime100(2), ClimbTime50(3), ClimbTime100(3), Dragoff)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 60 gives Dragoff 0.2 and 2.1 + (2.45 - 2.1) * 0.2 =
                ' 2.17.
                MilClimbTime = ClimbTime50(3) + (ClimbTime100(3) - ClimbTime50(3)) * Dragoff
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
155:            MilClimbTime = Interpolate(1.5, 0.5, ClimbIndex, ClimbTime50(3), ClimbTime100(3), ClimbTime50(4), ClimbTime100(4), Dragoff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 80 gives Dragoff 0.6 and 2.9 + (3.4 - 2.9) * 0.6 =
                ' 3.2.
                MilClimbTime = ClimbTime50(4) + (ClimbTime100(4) - ClimbTime50(4)) * Dragoff
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
156:            MilClimbTime = Interpolate(2, 0.5, ClimbIndex, ClimbTime50(4), ClimbTime100(4), ClimbTime50(5), ClimbTime100(5), Dragoff)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 90 gives Dragoff 0.8 and 3.7 + (4.5 - 3.7) * 0.8 =
                ' 4.34.
                MilClimbTime = ClimbTime50(5) + (ClimbTime100(5) - ClimbTime50(5)) * Dragoff
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
157:            MilClimbTime = Interpolate(2.5, 0.5, ClimbIndex, ClimbTime50(5), ClimbTime100(5), ClimbTime50(6), ClimbTime100(6), Dragoff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 75 gives 4.5 + (5.8 - 4.5) * 0.5 = 5.15.
                MilClimbTime = ClimbTime50(6) + (ClimbTime100(6) - ClimbTime50(6)) * Dragoff
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
159:            MilClimbTime = Interpolate(3, 0.5, ClimbIndex, ClimbTime50(6), ClimbTime100(6), ClimbTime50(7), ClimbTime100(7), Dragoff)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 70 gives Dragoff 0.4 and 5.35 + (7.1 - 5.35) * 0.4 =
                ' 6.05.
                MilClimbTime = ClimbTime50(7) + (ClimbTime100(7) - ClimbTime50(7)) * Dragoff
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
161:            MilClimbTime = Interpolate(3.5, 0.5, ClimbIndex, ClimbTime50(7), ClimbTime100(7), ClimbTime50(8), ClimbTime100(8), Dragoff)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 90 gives Dragoff 0.8 and 6.2 + (8.4 - 6.2) * 0.8 =
                ' 7.96.
                MilClimbTime = ClimbTime50(8) + (ClimbTime100(8) - ClimbTime50(8)) * Dragoff
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
163:            MilClimbTime = Interpolate(4, 0.5, ClimbIndex, ClimbTime50(8), ClimbTime100(8), ClimbTime50(9), ClimbTime100(9), Dragoff)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 75 gives 7.1 + (9.9 - 7.1) * 0.5 = 8.5.
                MilClimbTime = ClimbTime50(9) + (ClimbTime100(9) - ClimbTime50(9)) * Dragoff
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
165:            MilClimbTime = Interpolate(4.5, 0.5, ClimbIndex, ClimbTime50(9), ClimbTime100(9), ClimbTime50(10), ClimbTime100(10), Dragoff)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 at DragIndex 75 gives 8.0 + (11.4 - 8.0) * 0.5 = 9.7.
                MilClimbTime = ClimbTime50(10) + (ClimbTime100(10) - ClimbTime50(10)) * Dragoff
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
167:            MilClimbTime = Interpolate(5, 0.5, ClimbIndex, ClimbTime50(10), ClimbTime100(10), ClimbTime50(11), ClimbTime100(11), Dragoff)
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 at DragIndex 60 gives Dragoff 0.2 and 8.95 + (11.4 - 8.95) * 0.2
                ' = 9.44.
                MilClimbTime = ClimbTime50(11) + (ClimbTime100(11) - ClimbTime50(11)) * Dragoff
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
169:            MilClimbTime = Interpolate(5.5, 0.5, ClimbIndex, ClimbTime50(11), ClimbTime100(11), ClimbTime50(12), ClimbTime100(12), Dragoff)
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex 6 at DragIndex 60 gives 9.9 + (11.4 - 9.9) * 0.2 = 10.2.
                MilClimbTime = ClimbTime50(12) + (ClimbTime100(12) - ClimbTime50(12)) * Dragoff
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
171:            MilClimbTime = Interpolate(6, 0.5, ClimbIndex, ClimbTime50(12), ClimbTime100(12), ClimbTime50(13), ClimbTime100(13), Dragoff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime50(13) + (ClimbTime100(13) - ClimbTime50(13)) * Dragoff
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
173:            MilClimbTime = Interpolate(6.5, 0.5, ClimbIndex, ClimbTime50(13), ClimbTime100(13), ClimbTime50(14), ClimbTime100(14), Dragoff)
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime50(14) + (ClimbTime100(14) - ClimbTime50(14)) * Dragoff
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
175:            MilClimbTime = Interpolate(7, 0.5, ClimbIndex, ClimbTime50(14), ClimbTime100(14), ClimbTime50(15), ClimbTime100(15), Dragoff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime50(15) + (ClimbTime100(15) - ClimbTime50(15)) * Dragoff
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
177:            MilClimbTime = Interpolate(7.5, 0.5, ClimbIndex, ClimbTime50(15), ClimbTime100(15), ClimbTime50(16), ClimbTime100(16), Dragoff)
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime50(16) + (ClimbTime100(16) - ClimbTime50(16)) * Dragoff
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
179:            MilClimbTime = Interpolate(8, 0.5, ClimbIndex, ClimbTime50(16), ClimbTime100(16), ClimbTime50(17), ClimbTime100(17), Dragoff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime50(17) + (ClimbTime100(17) - ClimbTime50(17)) * Dragoff
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
181:            MilClimbTime = Interpolate(8.5, 0.5, ClimbIndex, ClimbTime50(17), ClimbTime100(17), ClimbTime50(18), ClimbTime100(18), Dragoff)
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime50(18) + (ClimbTime100(18) - ClimbTime50(18)) * Dragoff
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
183:            MilClimbTime = Interpolate(9, 0.5, ClimbIndex, ClimbTime50(18), ClimbTime100(18), ClimbTime50(19), ClimbTime100(19), Dragoff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime50(19) + (ClimbTime100(19) - ClimbTime50(19)) * Dragoff
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
185:            MilClimbTime = Interpolate(9.5, 0.5, ClimbIndex, ClimbTime50(19), ClimbTime100(19), ClimbTime50(20), ClimbTime100(20), Dragoff)
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime50(20) + (ClimbTime100(20) - ClimbTime50(20)) * Dragoff
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
187:            MilClimbTime = Interpolate(10, 0.5, ClimbIndex, ClimbTime50(20), ClimbTime100(20), ClimbTime50(21), ClimbTime100(21), Dragoff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime50(21) + (ClimbTime100(21) - ClimbTime50(21)) * Dragoff
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
189:            MilClimbTime = Interpolate(10.5, 0.5, ClimbIndex, ClimbTime50(21), ClimbTime100(21), ClimbTime50(22), ClimbTime100(22), Dragoff)
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime50(22) + (ClimbTime100(22) - ClimbTime50(22)) * Dragoff
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
191:            MilClimbTime = Interpolate(11, 0.5, ClimbIndex, ClimbTime50(22), ClimbTime100(22), ClimbTime50(23), ClimbTime100(23), Dragoff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime50(23) + (ClimbTime100(23) - ClimbTime50(23)) * Dragoff
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
193:            MilClimbTime = Interpolate(11.5, 0.5, ClimbIndex, ClimbTime50(23), ClimbTime100(23), ClimbTime50(24), ClimbTime100(24), Dragoff)
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime50(24) + (ClimbTime100(24) - ClimbTime50(24)) * Dragoff
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
195:            MilClimbTime = Interpolate(12, 0.5, ClimbIndex, ClimbTime50(24), ClimbTime100(24), ClimbTime50(25), ClimbTime100(25), Dragoff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime50(25) + (ClimbTime100(25) - ClimbTime50(25)) * Dragoff
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
197:            MilClimbTime = Interpolate(12.5, 0.5, ClimbIndex, ClimbTime50(25), ClimbTime100(25), ClimbTime50(26), ClimbTime100(26), Dragoff)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 90 gives 9.9 + 1.5 * 0.8 = 11.1. Both columns are
                ' flat here, so this is also the result for every ClimbIndex from 6 up at that
                ' drag.
                MilClimbTime = ClimbTime50(26) + (ClimbTime100(26) - ClimbTime50(26)) * Dragoff
            End If

        ElseIf DragIndex = 100 Then
            ' Exactly 100 reads ClimbTime100 alone.
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
198:            n = (ClimbIndex - 0) / 0.5
                MilClimbTime = ClimbTime100(0) - (ClimbTime100(0) - ClimbTime100(1)) * n
            ElseIf ClimbIndex = 0.5 Then
                MilClimbTime = ClimbTime100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
200:            n = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.9 gives n 0.8 and 0.75 + (1.5 - 0.75) * 0.8 = 1.35.
                MilClimbTime = ClimbTime100(1) - (ClimbTime100(1) - ClimbTime100(2)) * n
            ElseIf ClimbIndex = 1 Then
                MilClimbTime = ClimbTime100(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
202:            n = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives n 0.4 and 1.5 + (2.45 - 1.5) * 0.4 = 1.88.
                MilClimbTime = ClimbTime100(2) - (ClimbTime100(2) - ClimbTime100(3)) * n
            ElseIf ClimbIndex = 1.5 Then
                MilClimbTime = ClimbTime100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
204:            n = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.6 gives n 0.2 and 2.45 + (3.4 - 2.45) * 0.2 = 2.64.
                MilClimbTime = ClimbTime100(3) - (ClimbTime100(3) - ClimbTime100(4)) * n
            ElseIf ClimbIndex = 2 Then
                MilClimbTime = ClimbTime100(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
206:            n = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.4 gives n 0.8 and 3.4 + (4.5 - 3.4) * 0.8 = 4.28.
                MilClimbTime = ClimbTime100(4) - (ClimbTime100(4) - ClimbTime100(5)) * n
            ElseIf ClimbIndex = 2.5 Then
                MilClimbTime = ClimbTime100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
208:            n = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives n 0.5 and 4.5 + 1.3 * 0.5 = 5.15.
                MilClimbTime = ClimbTime100(5) - (ClimbTime100(5) - ClimbTime100(6)) * n
            ElseIf ClimbIndex = 3 Then
                MilClimbTime = ClimbTime100(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
210:            n = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.3 gives n 0.6 and 5.8 + (7.1 - 5.8) * 0.6 = 6.58.
                MilClimbTime = ClimbTime100(6) - (ClimbTime100(6) - ClimbTime100(7)) * n
            ElseIf ClimbIndex = 3.5 Then
                MilClimbTime = ClimbTime100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
212:            n = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.9 gives n 0.8 and 7.1 + (8.4 - 7.1) * 0.8 = 8.14.
                MilClimbTime = ClimbTime100(7) - (ClimbTime100(7) - ClimbTime100(8)) * n
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime100(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
214:            n = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.25 gives n 0.5 and 8.4 + (9.9 - 8.4) * 0.5 = 9.15.
                MilClimbTime = ClimbTime100(8) - (ClimbTime100(8) - ClimbTime100(9)) * n
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
216:            n = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.6 gives n 0.2 and 9.9 + 1.5 * 0.2 = 10.2.
                MilClimbTime = ClimbTime100(9) - (ClimbTime100(9) - ClimbTime100(10)) * n
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime100(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
218:            n = (ClimbIndex - 5) / 0.5
                ' Both ends are 11.4 from ClimbIndex 5 onward.
                MilClimbTime = ClimbTime100(10) - (ClimbTime100(10) - ClimbTime100(11)) * n
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
220:            n = (ClimbIndex - 5.5) / 0.5
                MilClimbTime = ClimbTime100(11) - (ClimbTime100(11) - ClimbTime100(12)) * n
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime100(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
222:            n = (ClimbIndex - 6) / 0.5
                MilClimbTime = ClimbTime100(12) - (ClimbTime100(12) - ClimbTime100(13)) * n
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
224:            n = (ClimbIndex - 6.5) / 0.5
                MilClimbTime = ClimbTime100(13) - (ClimbTime100(13) - ClimbTime100(14)) * n
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime100(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
226:            n = (ClimbIndex - 7) / 0.5
                MilClimbTime = ClimbTime100(14) - (ClimbTime100(14) - ClimbTime100(15)) * n
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
228:            n = (ClimbIndex - 7.5) / 0.5
                MilClimbTime = ClimbTime100(15) - (ClimbTime100(15) - ClimbTime100(16)) * n
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime100(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
230:            n = (ClimbIndex - 8) / 0.5
                MilClimbTime = ClimbTime100(16) - (ClimbTime100(16) - ClimbTime100(17)) * n
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
232:            n = (ClimbIndex - 8.5) / 0.5
                MilClimbTime = ClimbTime100(17) - (ClimbTime100(17) - ClimbTime100(18)) * n
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime100(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
234:            n = (ClimbIndex - 9) / 0.5
                MilClimbTime = ClimbTime100(18) - (ClimbTime100(18) - ClimbTime100(19)) * n
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
236:            n = (ClimbIndex - 9.5) / 0.5
                MilClimbTime = ClimbTime100(19) - (ClimbTime100(19) - ClimbTime100(20)) * n
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime100(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
238:            n = (ClimbIndex - 10) / 0.5
                MilClimbTime = ClimbTime100(20) - (ClimbTime100(20) - ClimbTime100(21)) * n
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
240:            n = (ClimbIndex - 10.5) / 0.5
                MilClimbTime = ClimbTime100(21) - (ClimbTime100(21) - ClimbTime100(22)) * n
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime100(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
242:            n = (ClimbIndex - 11) / 0.5
                MilClimbTime = ClimbTime100(22) - (ClimbTime100(22) - ClimbTime100(23)) * n
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
244:            n = (ClimbIndex - 11.5) / 0.5
                MilClimbTime = ClimbTime100(23) - (ClimbTime100(23) - ClimbTime100(24)) * n
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime100(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
246:            n = (ClimbIndex - 12) / 0.5
                MilClimbTime = ClimbTime100(24) - (ClimbTime100(24) - ClimbTime100(25)) * n
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime100(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
248:            n = (ClimbIndex - 12.5) / 0.5
                MilClimbTime = ClimbTime100(25) - (ClimbTime100(25) - ClimbTime100(26)) * n
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 100 returns 11.4. The results at ClimbIndex 13 for
                ' DragIndex 0, 50 and 100 are 10.5, 9.9 and 11.4, so at this row the result does
                ' not move one way with drag.
                MilClimbTime = ClimbTime100(26)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' DragIndex 120 gives Dragoff 0.4.
            Dragoff = (DragIndex - 100) / 50
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
249:            MilClimbTime = Interpolate(0, 0.5, ClimbIndex, ClimbTime100(0), ClimbTime150(0), ClimbTime100(1), ClimbTime150(1), Dragoff)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 125 gives 0.75 + (0.95 - 0.75) * 0.5 = 0.85.
                MilClimbTime = ClimbTime100(1) + (ClimbTime150(1) - ClimbTime100(1)) * Dragoff
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
251:            MilClimbTime = Interpolate(0.5, 0.5, ClimbIndex, ClimbTime100(1), ClimbTime150(1), ClimbTime100(2), ClimbTime150(2), Dragoff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 145 gives Dragoff 0.9 and 1.5 + (1.7 - 1.5) * 0.9 =
                ' 1.68.
                MilClimbTime = ClimbTime100(2) + (ClimbTime150(2) - ClimbTime100(2)) * Dragoff
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
252:            MilClimbTime = Interpolate(1, 0.5, ClimbIndex, ClimbTime100(2), ClimbTime150(2), ClimbTime100(3), ClimbTime150(3), Dragoff)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 140 gives Dragoff 0.8 and 2.45 + (2.85 - 2.45) * 0.8
                ' = 2.77.
                MilClimbTime = ClimbTime100(3) + (ClimbTime150(3) - ClimbTime100(3)) * Dragoff
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
253:            MilClimbTime = Interpolate(1.5, 0.5, ClimbIndex, ClimbTime100(3), ClimbTime150(3), ClimbTime100(4), ClimbTime150(4), Dragoff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 135 gives Dragoff 0.7 and 3.4 + (4.0 - 3.4) * 0.7 =
                ' 3.82.
                MilClimbTime = ClimbTime100(4) + (ClimbTime150(4) - ClimbTime100(4)) * Dragoff
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
254:            MilClimbTime = Interpolate(2, 0.5, ClimbIndex, ClimbTime100(4), ClimbTime150(4), ClimbTime100(5), ClimbTime150(5), Dragoff)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 110 gives Dragoff 0.2 and 4.5 + (5.3 - 4.5) * 0.2 =
                ' 4.66.
                MilClimbTime = ClimbTime100(5) + (ClimbTime150(5) - ClimbTime100(5)) * Dragoff
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
255:            MilClimbTime = Interpolate(2.5, 0.5, ClimbIndex, ClimbTime100(5), ClimbTime150(5), ClimbTime100(6), ClimbTime150(6), Dragoff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 120 gives 5.8 + (6.8 - 5.8) * 0.4 = 6.2.
                MilClimbTime = ClimbTime100(6) + (ClimbTime150(6) - ClimbTime100(6)) * Dragoff
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
256:            MilClimbTime = Interpolate(3, 0.5, ClimbIndex, ClimbTime100(6), ClimbTime150(6), ClimbTime100(7), ClimbTime150(7), Dragoff)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 130 gives Dragoff 0.6 and 7.1 + (8.5 - 7.1) * 0.6 =
                ' 7.94.
                MilClimbTime = ClimbTime100(7) + (ClimbTime150(7) - ClimbTime100(7)) * Dragoff
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
257:            MilClimbTime = Interpolate(3.5, 0.5, ClimbIndex, ClimbTime100(7), ClimbTime150(7), ClimbTime100(8), ClimbTime150(8), Dragoff)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 125 gives 8.4 + (11.8 - 8.4) * 0.5 = 10.1.
                MilClimbTime = ClimbTime100(8) + (ClimbTime150(8) - ClimbTime100(8)) * Dragoff
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
258:            MilClimbTime = Interpolate(4, 0.5, ClimbIndex, ClimbTime100(8), ClimbTime150(8), ClimbTime100(9), ClimbTime150(9), Dragoff)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 120 gives Dragoff 0.4 and 9.9 + (11.8 - 9.9) * 0.4 =
                ' 10.66.
                MilClimbTime = ClimbTime100(9) + (ClimbTime150(9) - ClimbTime100(9)) * Dragoff
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
259:            MilClimbTime = Interpolate(4.5, 0.5, ClimbIndex, ClimbTime100(9), ClimbTime150(9), ClimbTime100(10), ClimbTime150(10), Dragoff)
            ElseIf ClimbIndex = 5 Then
                ' From ClimbIndex 5 the columns are 11.4 and 11.8. DragIndex 125 gives 11.6 for
                ' every remaining row.
                MilClimbTime = ClimbTime100(10) + (ClimbTime150(10) - ClimbTime100(10)) * Dragoff
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
260:            MilClimbTime = Interpolate(5, 0.5, ClimbIndex, ClimbTime100(10), ClimbTime150(10), ClimbTime100(11), ClimbTime150(11), Dragoff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime100(11) + (ClimbTime150(11) - ClimbTime100(11)) * Dragoff
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
261:            MilClimbTime = Interpolate(5.5, 0.5, ClimbIndex, ClimbTime100(11), ClimbTime150(11), ClimbTime100(12), ClimbTime150(12), Dragoff)
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime100(12) + (ClimbTime150(12) - ClimbTime100(12)) * Dragoff
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
262:            MilClimbTime = Interpolate(6, 0.5, ClimbIndex, ClimbTime100(12), ClimbTime150(12), ClimbTime100(13), ClimbTime150(13), Dragoff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime100(13) + (ClimbTime150(13) - ClimbTime100(13)) * Dragoff
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
263:            MilClimbTime = Interpolate(6.5, 0.5, ClimbIndex, ClimbTime100(13), ClimbTime150(13), ClimbTime100(14), ClimbTime150(14), Dragoff)
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime100(14) + (ClimbTime150(14) - ClimbTime100(14)) * Dragoff
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
264:            MilClimbTime = Interpolate(7, 0.5, ClimbIndex, ClimbTime100(14), ClimbTime150(14), ClimbTime100(15), ClimbTime150(15), Dragoff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime100(15) + (ClimbTime150(15) - ClimbTime100(15)) * Dragoff
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
265:            MilClimbTime = Interpolate(7.5, 0.5, ClimbIndex, ClimbTime100(15), ClimbTime150(15), ClimbTime100(16), ClimbTime150(16), Dragoff)
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime100(16) + (ClimbTime150(16) - ClimbTime100(16)) * Dragoff
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
266:            MilClimbTime = Interpolate(8, 0.5, ClimbIndex, ClimbTime100(16), ClimbTime150(16), ClimbTime100(17), ClimbTime150(17), Dragoff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime100(17) + (ClimbTime150(17) - ClimbTime100(17)) * Dragoff
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
267:            MilClimbTime = Interpolate(8.5, 0.5, ClimbIndex, ClimbTime100(17), ClimbTime150(17), ClimbTime100(18), ClimbTime150(18), Dragoff)
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime100(18) + (ClimbTime150(18) - ClimbTime100(18)) * Dragoff
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
268:            MilClimbTime = Interpolate(9, 0.5, ClimbIndex, ClimbTime100(18), ClimbTime150(18), ClimbTime100(19), ClimbTime150(19), Dragoff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime100(19) + (ClimbTime150(19) - ClimbTime100(19)) * Dragoff
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
269:            MilClimbTime = Interpolate(9.5, 0.5, ClimbIndex, ClimbTime100(19), ClimbTime150(19), ClimbTime100(20), ClimbTime150(20), Dragoff)
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime100(20) + (ClimbTime150(20) - ClimbTime100(20)) * Dragoff
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
270:            MilClimbTime = Interpolate(10, 0.5, ClimbIndex, ClimbTime100(20), ClimbTime150(20), ClimbTime100(21), ClimbTime150(21), Dragoff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime100(21) + (ClimbTime150(21) - ClimbTime100(21)) * Dragoff
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
271:            MilClimbTime = Interpolate(10.5, 0.5, ClimbIndex, ClimbTime100(21), ClimbTime150(21), ClimbTime100(22), ClimbTime150(22), Dragoff)
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime100(22) + (ClimbTime150(22) - ClimbTime100(22)) * Dragoff
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
272:            MilClimbTime = Interpolate(11, 0.5, ClimbIndex, ClimbTime100(22), ClimbTime150(22), ClimbTime100(23), ClimbTime150(23), Dragoff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime100(23) + (ClimbTime150(23) - ClimbTime100(23)) * Dragoff
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
273:            MilClimbTime = Interpolate(11.5, 0.5, ClimbIndex, ClimbTime100(23), ClimbTime150(23), ClimbTime100(24), ClimbTime150(24), Dragoff)
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime100(24) + (ClimbTime150(24) - ClimbTime100(24)) * Dragoff
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
274:            MilClimbTime = Interpolate(12, 0.5, ClimbIndex, ClimbTime100(24), ClimbTime150(24), ClimbTime100(25), ClimbTime150(25), Dragoff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime100(25) + (ClimbTime150(25) - ClimbTime100(25)) * Dragoff
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
275:            MilClimbTime = Interpolate(12.5, 0.5, ClimbIndex, ClimbTime100(25), ClimbTime150(25), ClimbTime100(26), ClimbTime150(26), Dragoff)
            ElseIf ClimbIndex = 13 Then
                MilClimbTime = ClimbTime100(26) + (ClimbTime150(26) - ClimbTime100(26)) * Dragoff
            End If

        ElseIf DragIndex = 150 Then
            ' Exactly 150 reads ClimbTime150 alone.
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
276:            n = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.1 gives n 0.2 and 0 + (0.95 - 0) * 0.2 = 0.19.
                MilClimbTime = ClimbTime150(0) - (ClimbTime150(0) - ClimbTime150(1)) * n
            ElseIf ClimbIndex = 0.5 Then
                MilClimbTime = ClimbTime150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
278:            n = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives n 0.5 and 0.95 + (1.7 - 0.95) * 0.5 = 1.325. This segment
                ' rises less than the one below it.
                MilClimbTime = ClimbTime150(1) - (ClimbTime150(1) - ClimbTime150(2)) * n
            ElseIf ClimbIndex = 1 Then
                MilClimbTime = ClimbTime150(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
280:            n = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives n 0.4 and 1.7 + (2.85 - 1.7) * 0.4 = 2.16.
                MilClimbTime = ClimbTime150(2) - (ClimbTime150(2) - ClimbTime150(3)) * n
            ElseIf ClimbIndex = 1.5 Then
                MilClimbTime = ClimbTime150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
282:            n = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.75 gives n 0.5 and 2.85 + (4.0 - 2.85) * 0.5 = 3.425.
                MilClimbTime = ClimbTime150(3) - (ClimbTime150(3) - ClimbTime150(4)) * n
            ElseIf ClimbIndex = 2 Then
                MilClimbTime = ClimbTime150(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
284:            n = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.3 gives n 0.6 and 4.0 + (5.3 - 4.0) * 0.6 = 4.78.
                MilClimbTime = ClimbTime150(4) - (ClimbTime150(4) - ClimbTime150(5)) * n
            ElseIf ClimbIndex = 2.5 Then
                MilClimbTime = ClimbTime150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
286:            n = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.9 gives n 0.8 and 5.3 + (6.8 - 5.3) * 0.8 = 6.5.
                MilClimbTime = ClimbTime150(5) - (ClimbTime150(5) - ClimbTime150(6)) * n
            ElseIf ClimbIndex = 3 Then
                MilClimbTime = ClimbTime150(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
288:            n = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.3 gives n 0.6 and 6.8 + (8.5 - 6.8) * 0.6 = 7.82.
                MilClimbTime = ClimbTime150(6) - (ClimbTime150(6) - ClimbTime150(7)) * n
            ElseIf ClimbIndex = 3.5 Then
                MilClimbTime = ClimbTime150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
290:            n = (ClimbIndex - 3.5) / 0.5
                ' This segment carries the 8.5 to 11.8 jump. ClimbIndex 3.9 gives n 0.8 and 8.5 +
                ' 3.3 * 0.8 = 11.14.
                MilClimbTime = ClimbTime150(7) - (ClimbTime150(7) - ClimbTime150(8)) * n
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime150(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
292:            n = (ClimbIndex - 4) / 0.5
                ' Both ends are 11.8 from ClimbIndex 4 onward.
                MilClimbTime = ClimbTime150(8) - (ClimbTime150(8) - ClimbTime150(9)) * n
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
294:            n = (ClimbIndex - 4.5) / 0.5
                MilClimbTime = ClimbTime150(9) - (ClimbTime150(9) - ClimbTime150(10)) * n
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime150(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
296:            n = (ClimbIndex - 5) / 0.5
                MilClimbTime = ClimbTime150(10) - (ClimbTime150(10) - ClimbTime150(11)) * n
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
298:            n = (ClimbIndex - 5.5) / 0.5
                MilClimbTime = ClimbTime150(11) - (ClimbTime150(11) - ClimbTime150(12)) * n
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime150(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
300:            n = (ClimbIndex - 6) / 0.5
                MilClimbTime = ClimbTime150(12) - (ClimbTime150(12) - ClimbTime150(13)) * n
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
302:            n = (ClimbIndex - 6.5) / 0.5
                MilClimbTime = ClimbTime150(13) - (ClimbTime150(13) - ClimbTime150(14)) * n
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime150(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
304:            n = (ClimbIndex - 7) / 0.5
                MilClimbTime = ClimbTime150(14) - (ClimbTime150(14) - ClimbTime150(15)) * n
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
306:            n = (ClimbIndex - 7.5) / 0.5
                MilClimbTime = ClimbTime150(15) - (ClimbTime150(15) - ClimbTime150(16)) * n
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime150(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
308:            n = (ClimbIndex - 8) / 0.5
                MilClimbTime = ClimbTime150(16) - (ClimbTime150(16) - ClimbTime150(17)) * n
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
310:            n = (ClimbIndex - 8.5) / 0.5
                MilClimbTime = ClimbTime150(17) - (ClimbTime150(17) - ClimbTime150(18)) * n
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime150(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
312:            n = (ClimbIndex - 9) / 0.5
                MilClimbTime = ClimbTime150(18) - (ClimbTime150(18) - ClimbTime150(19)) * n
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
314:            n = (ClimbIndex - 9.5) / 0.5
                MilClimbTime = ClimbTime150(19) - (ClimbTime150(19) - ClimbTime150(20)) * n
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime150(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
316:            n = (ClimbIndex - 10) / 0.5
                MilClimbTime = ClimbTime150(20) - (ClimbTime150(20) - ClimbTime150(21)) * n
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
318:            n = (ClimbIndex - 10.5) / 0.5
                MilClimbTime = ClimbTime150(21) - (ClimbTime150(21) - ClimbTime150(22)) * n
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime150(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
320:            n = (ClimbIndex - 11) / 0.5
                MilClimbTime = ClimbTime150(22) - (ClimbTime150(22) - ClimbTime150(23)) * n
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
322:            n = (ClimbIndex - 11.5) / 0.5
                MilClimbTime = ClimbTime150(23) - (ClimbTime150(23) - ClimbTime150(24)) * n
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime150(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
324:            n = (ClimbIndex - 12) / 0.5
                MilClimbTime = ClimbTime150(24) - (ClimbTime150(24) - ClimbTime150(25)) * n
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime150(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
326:            n = (ClimbIndex - 12.5) / 0.5
                MilClimbTime = ClimbTime150(25) - (ClimbTime150(25) - ClimbTime150(26)) * n
            ElseIf ClimbIndex = 13 Then
                MilClimbTime = ClimbTime150(26)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' DragIndex 175 gives Dragoff 0.5.
            Dragoff = (DragIndex - 150) / 50
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
327:            MilClimbTime = Interpolate(0, 0.5, ClimbIndex, ClimbTime150(0), ClimbTime200(0), ClimbTime150(1), ClimbTime200(1), Dragoff)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 here blends 0.95 with the smaller 0.9, so the result dips a
                ' little as DragIndex rises. DragIndex 175 gives 0.95 + (0.9 - 0.95) * 0.5 =
                ' 0.925. From ClimbIndex 1 up, ClimbTime200 is the larger column again.
                MilClimbTime = ClimbTime150(1) + (ClimbTime200(1) - ClimbTime150(1)) * Dragoff
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
329:            MilClimbTime = Interpolate(0.5, 0.5, ClimbIndex, ClimbTime150(1), ClimbTime200(1), ClimbTime150(2), ClimbTime200(2), Dragoff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 190 gives Dragoff 0.8 and 1.7 + (1.8 - 1.7) * 0.8 =
                ' 1.78.
                MilClimbTime = ClimbTime150(2) + (ClimbTime200(2) - ClimbTime150(2)) * Dragoff
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
330:            MilClimbTime = Interpolate(1, 0.5, ClimbIndex, ClimbTime150(2), ClimbTime200(2), ClimbTime150(3), ClimbTime200(3), Dragoff)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 180 gives Dragoff 0.6 and 2.85 + (3.3 - 2.85) * 0.6
                ' = 3.12.
                MilClimbTime = ClimbTime150(3) + (ClimbTime200(3) - ClimbTime150(3)) * Dragoff
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
331:            MilClimbTime = Interpolate(1.5, 0.5, ClimbIndex, ClimbTime150(3), ClimbTime200(3), ClimbTime150(4), ClimbTime200(4), Dragoff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 170 gives Dragoff 0.4 and 4.0 + (4.8 - 4.0) * 0.4 =
                ' 4.32.
                MilClimbTime = ClimbTime150(4) + (ClimbTime200(4) - ClimbTime150(4)) * Dragoff
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
332:            MilClimbTime = Interpolate(2, 0.5, ClimbIndex, ClimbTime150(4), ClimbTime200(4), ClimbTime150(5), ClimbTime200(5), Dragoff)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 160 gives Dragoff 0.2 and 5.3 + (6.6 - 5.3) * 0.2 =
                ' 5.56.
                MilClimbTime = ClimbTime150(5) + (ClimbTime200(5) - ClimbTime150(5)) * Dragoff
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
333:            MilClimbTime = Interpolate(2.5, 0.5, ClimbIndex, ClimbTime150(5), ClimbTime200(5), ClimbTime150(6), ClimbTime200(6), Dragoff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 175 gives 6.8 + (8.8 - 6.8) * 0.5 = 7.8.
                MilClimbTime = ClimbTime150(6) + (ClimbTime200(6) - ClimbTime150(6)) * Dragoff
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
334:            MilClimbTime = Interpolate(3, 0.5, ClimbIndex, ClimbTime150(6), ClimbTime200(6), ClimbTime150(7), ClimbTime200(7), Dragoff)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 175 gives 8.5 + (11.8 - 8.5) * 0.5 = 10.15.
                MilClimbTime = ClimbTime150(7) + (ClimbTime200(7) - ClimbTime150(7)) * Dragoff
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
335:            MilClimbTime = Interpolate(3.5, 0.5, ClimbIndex, ClimbTime150(7), ClimbTime200(7), ClimbTime150(8), ClimbTime200(8), Dragoff)
            ElseIf ClimbIndex = 4 Then
                ' Both columns are 11.8 from here on, so (ClimbTime200 - ClimbTime150) is 0 and
                ' the result is 11.8 for any Dragoff.
                MilClimbTime = ClimbTime150(8) + (ClimbTime200(8) - ClimbTime150(8)) * Dragoff
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
336:            MilClimbTime = Interpolate(4, 0.5, ClimbIndex, ClimbTime150(8), ClimbTime200(8), ClimbTime150(9), ClimbTime200(9), Dragoff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime150(9) + (ClimbTime200(9) - ClimbTime150(9)) * Dragoff
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
337:            MilClimbTime = Interpolate(4.5, 0.5, ClimbIndex, ClimbTime150(9), ClimbTime200(9), ClimbTime150(10), ClimbTime200(10), Dragoff)
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime150(10) + (ClimbTime200(10) - ClimbTime150(10)) * Dragoff
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
338:            MilClimbTime = Interpolate(5, 0.5, ClimbIndex, ClimbTime150(10), ClimbTime200(10), ClimbTime150(11), ClimbTime200(11), Dragoff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime150(11) + (ClimbTime200(11) - ClimbTime150(11)) * Dragoff
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
339:            MilClimbTime = Interpolate(5.5, 0.5, ClimbIndex, ClimbTime150(11), ClimbTime200(11), ClimbTime150(12), ClimbTime200(12), Dragoff)
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime150(12) + (ClimbTime200(12) - ClimbTime150(12)) * Dragoff
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
340:            MilClimbTime = Interpolate(6, 0.5, ClimbIndex, ClimbTime150(12), ClimbTime200(12), ClimbTime150(13), ClimbTime200(13), Dragoff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime150(13) + (ClimbTime200(13) - ClimbTime150(13)) * Dragoff
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
341:            MilClimbTime = Interpolate(6.5, 0.5, ClimbIndex, ClimbTime150(13), ClimbTime200(13), ClimbTime150(14), ClimbTime200(14), Dragoff)
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime150(14) + (ClimbTime200(14) - ClimbTime150(14)) * Dragoff
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
342:            MilClimbTime = Interpolate(7, 0.5, ClimbIndex, ClimbTime150(14), ClimbTime200(14), ClimbTime150(15), ClimbTime200(15), Dragoff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime150(15) + (ClimbTime200(15) - ClimbTime150(15)) * Dragoff
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
343:            MilClimbTime = Interpolate(7.5, 0.5, ClimbIndex, ClimbTime150(15), ClimbTime200(15), ClimbTime150(16), ClimbTime200(16), Dragoff)
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime150(16) + (ClimbTime200(16) - ClimbTime150(16)) * Dragoff
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
344:            MilClimbTime = Interpolate(8, 0.5, ClimbIndex, ClimbTime150(16), ClimbTime200(16), ClimbTime150(17), ClimbTime200(17), Dragoff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime150(17) + (ClimbTime200(17) - ClimbTime150(17)) * Dragoff
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
345:            MilClimbTime = Interpolate(8.5, 0.5, ClimbIndex, ClimbTime150(17), ClimbTime200(17), ClimbTime150(18), ClimbTime200(18), Dragoff)
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime150(18) + (ClimbTime200(18) - ClimbTime150(18)) * Dragoff
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
346:            MilClimbTime = Interpolate(9, 0.5, ClimbIndex, ClimbTime150(18), ClimbTime200(18), ClimbTime150(19), ClimbTime200(19), Dragoff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime150(19) + (ClimbTime200(19) - ClimbTime150(19)) * Dragoff
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
347:            MilClimbTime = Interpolate(9.5, 0.5, ClimbIndex, ClimbTime150(19), ClimbTime200(19), ClimbTime150(20), ClimbTime200(20), Dragoff)
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime150(20) + (ClimbTime200(20) - ClimbTime150(20)) * Dragoff
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
348:            MilClimbTime = Interpolate(10, 0.5, ClimbIndex, ClimbTime150(20), ClimbTime200(20), ClimbTime150(21), ClimbTime200(21), Dragoff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime150(21) + (ClimbTime200(21) - ClimbTime150(21)) * Dragoff
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
349:            MilClimbTime = Interpolate(10.5, 0.5, ClimbIndex, ClimbTime150(21), ClimbTime200(21), ClimbTime150(22), ClimbTime200(22), Dragoff)
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime150(22) + (ClimbTime200(22) - ClimbTime150(22)) * Dragoff
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
350:            MilClimbTime = Interpolate(11, 0.5, ClimbIndex, ClimbTime150(22), ClimbTime200(22), ClimbTime150(23), ClimbTime200(23), Dragoff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime150(23) + (ClimbTime200(23) - ClimbTime150(23)) * Dragoff
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
351:            MilClimbTime = Interpolate(11.5, 0.5, ClimbIndex, ClimbTime150(23), ClimbTime200(23), ClimbTime150(24), ClimbTime200(24), Dragoff)
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime150(24) + (ClimbTime200(24) - ClimbTime150(24)) * Dragoff
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
352:            MilClimbTime = Interpolate(12, 0.5, ClimbIndex, ClimbTime150(24), ClimbTime200(24), ClimbTime150(25), ClimbTime200(25), Dragoff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime150(25) + (ClimbTime200(25) - ClimbTime150(25)) * Dragoff
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
353:            MilClimbTime = Interpolate(12.5, 0.5, ClimbIndex, ClimbTime150(25), ClimbTime200(25), ClimbTime150(26), ClimbTime200(26), Dragoff)
            ElseIf ClimbIndex = 13 Then
                MilClimbTime = ClimbTime150(26) + (ClimbTime200(26) - ClimbTime150(26)) * Dragoff
            End If

        ElseIf DragIndex = 200 Then

            ' Exactly 200 reads ClimbTime200 alone. It is also the last column before the spacing
            ' widens to 100.
            If ClimbIndex = 0 Then
                ' Only an exact 200 reaches this block. DragIndex 199.999 goes to the band below
                ' with Dragoff near 1, and 200.001 goes to the band above with Dragoff near 0. At
                ' grid points all three give results within a hair of ClimbTime200.
                MilClimbTime = ClimbTime200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
354:            n = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.25 gives n 0.5 and 0 + (0.9 - 0) * 0.5 = 0.45.
                MilClimbTime = ClimbTime200(0) - (ClimbTime200(0) - ClimbTime200(1)) * n
            ElseIf ClimbIndex = 0.5 Then
                MilClimbTime = ClimbTime200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
356:            n = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.7 gives n 0.4 and 0.9 + (1.8 - 0.9) * 0.4 = 1.26.
                MilClimbTime = ClimbTime200(1) - (ClimbTime200(1) - ClimbTime200(2)) * n
            ElseIf ClimbIndex = 1 Then
                MilClimbTime = ClimbTime200(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
358:            n = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.25 gives n 0.5 and 1.8 + (3.3 - 1.8) * 0.5 = 2.55.
                MilClimbTime = ClimbTime200(2) - (ClimbTime200(2) - ClimbTime200(3)) * n
            ElseIf ClimbIndex = 1.5 Then
                MilClimbTime = ClimbTime200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
360:            n = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.9 gives n 0.8 and 3.3 + (4.8 - 3.3) * 0.8 = 4.5.
                MilClimbTime = ClimbTime200(3) - (ClimbTime200(3) - ClimbTime200(4)) * n
            ElseIf ClimbIndex = 2 Then
                MilClimbTime = ClimbTime200(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
362:            n = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.4 gives n 0.8 and 4.8 + (6.6 - 4.8) * 0.8 = 6.24.
                MilClimbTime = ClimbTime200(4) - (ClimbTime200(4) - ClimbTime200(5)) * n
            ElseIf ClimbIndex = 2.5 Then
                MilClimbTime = ClimbTime200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
364:            n = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives n 0.5 and 6.6 + 2.2 * 0.5 = 7.7.
                MilClimbTime = ClimbTime200(5) - (ClimbTime200(5) - ClimbTime200(6)) * n
            ElseIf ClimbIndex = 3 Then
                MilClimbTime = ClimbTime200(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
366:            n = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.25 gives n 0.5 and 8.8 + 3.0 * 0.5 = 10.3.
                MilClimbTime = ClimbTime200(6) - (ClimbTime200(6) - ClimbTime200(7)) * n
            ElseIf ClimbIndex = 3.5 Then
                MilClimbTime = ClimbTime200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
368:            n = (ClimbIndex - 3.5) / 0.5
                ' Both ends are 11.8 from ClimbIndex 3.5 onward.
                MilClimbTime = ClimbTime200(7) - (ClimbTime200(7) - ClimbTime200(8)) * n
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime200(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
370:            n = (ClimbIndex - 4) / 0.5
                MilClimbTime = ClimbTime200(8) - (ClimbTime200(8) - ClimbTime200(9)) * n
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
372:            n = (ClimbIndex - 4.5) / 0.5
                MilClimbTime = ClimbTime200(9) - (ClimbTime200(9) - ClimbTime200(10)) * n
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime200(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
374:            n = (ClimbIndex - 5) / 0.5
                MilClimbTime = ClimbTime200(10) - (ClimbTime200(10) - ClimbTime200(11)) * n
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
376:            n = (ClimbIndex - 5.5) / 0.5
                MilClimbTime = ClimbTime200(11) - (ClimbTime200(11) - ClimbTime200(12)) * n
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime200(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
378:            n = (ClimbIndex - 6) / 0.5
                MilClimbTime = ClimbTime200(12) - (ClimbTime200(12) - ClimbTime200(13)) * n
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
380:            n = (ClimbIndex - 6.5) / 0.5
                MilClimbTime = ClimbTime200(13) - (ClimbTime200(13) - ClimbTime200(14)) * n
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime200(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
382:            n = (ClimbIndex - 7) / 0.5
                MilClimbTime = ClimbTime200(14) - (ClimbTime200(14) - ClimbTime200(15)) * n
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
384:            n = (ClimbIndex - 7.5) / 0.5
                MilClimbTime = ClimbTime200(15) - (ClimbTime200(15) - ClimbTime200(16)) * n
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime200(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
386:            n = (ClimbIndex - 8) / 0.5
                MilClimbTime = ClimbTime200(16) - (ClimbTime200(16) - ClimbTime200(17)) * n
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
388:            n = (ClimbIndex - 8.5) / 0.5
                MilClimbTime = ClimbTime200(17) - (ClimbTime200(17) - ClimbTime200(18)) * n
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime200(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
390:            n = (ClimbIndex - 9) / 0.5
                MilClimbTime = ClimbTime200(18) - (ClimbTime200(18) - ClimbTime200(19)) * n
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
392:            n = (ClimbIndex - 9.5) / 0.5
                MilClimbTime = ClimbTime200(19) - (ClimbTime200(19) - ClimbTime200(20)) * n
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime200(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
394:            n = (ClimbIndex - 10) / 0.5
                MilClimbTime = ClimbTime200(20) - (ClimbTime200(20) - ClimbTime200(21)) * n
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
396:            n = (ClimbIndex - 10.5) / 0.5
                MilClimbTime = ClimbTime200(21) - (ClimbTime200(21) - ClimbTime200(22)) * n
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime200(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
398:            n = (ClimbIndex - 11) / 0.5
                MilClimbTime = ClimbTime200(22) - (ClimbTime200(22) - ClimbTime200(23)) * n
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
400:            n = (ClimbIndex - 11.5) / 0.5
                MilClimbTime = ClimbTime200(23) - (ClimbTime200(23) - ClimbTime200(24)) * n
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime200(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
402:            n = (ClimbIndex - 12) / 0.5
                MilClimbTime = ClimbTime200(24) - (ClimbTime200(24) - ClimbTime200(25)) * n
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime200(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
404:            n = (ClimbIndex - 12.5) / 0.5
                MilClimbTime = ClimbTime200(25) - (ClimbTime200(25) - ClimbTime200(26)) * n
            ElseIf ClimbIndex = 13 Then
                MilClimbTime = ClimbTime200(26)
            End If

        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The divisor is 100 here, not 50, because the 200 and 300 columns are 100 apart.
            ' DragIndex 260 gives Dragoff 0.6. With 50, Dragoff would run up to 2 and carry the
            ' result past the ClimbTime300 values.
            Dragoff = (DragIndex - 200) / 100
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
405:            MilClimbTime = Interpolate(0, 0.5, ClimbIndex, ClimbTime200(0), ClimbTime300(0), ClimbTime200(1), ClimbTime300(1), Dragoff)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 250 gives Dragoff 0.5 and 0.9 + (1.0 - 0.9) * 0.5 =
                ' 0.95.
                MilClimbTime = ClimbTime200(1) + (ClimbTime300(1) - ClimbTime200(1)) * Dragoff
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
407:            MilClimbTime = Interpolate(0.5, 0.5, ClimbIndex, ClimbTime200(1), ClimbTime300(1), ClimbTime200(2), ClimbTime300(2), Dragoff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 270 gives Dragoff 0.7 and 1.8 + (2.1 - 1.8) * 0.7 =
                ' 2.01.
                MilClimbTime = ClimbTime200(2) + (ClimbTime300(2) - ClimbTime200(2)) * Dragoff
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
408:            MilClimbTime = Interpolate(1, 0.5, ClimbIndex, ClimbTime200(2), ClimbTime300(2), ClimbTime200(3), ClimbTime300(3), Dragoff)
            ElseIf ClimbIndex = 1.5 Then
                ' At ClimbIndex 1.5 the two columns are only 0.2 apart, 3.3 and 3.5. Across the
                ' whole 100-wide band this row moves by less than 0.2, and DragIndex 250 gives
                ' 3.4.
                MilClimbTime = ClimbTime200(3) + (ClimbTime300(3) - ClimbTime200(3)) * Dragoff
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
409:            MilClimbTime = Interpolate(1.5, 0.5, ClimbIndex, ClimbTime200(3), ClimbTime300(3), ClimbTime200(4), ClimbTime300(4), Dragoff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 250 gives 4.8 + (5.9 - 4.8) * 0.5 = 5.35.
                MilClimbTime = ClimbTime200(4) + (ClimbTime300(4) - ClimbTime200(4)) * Dragoff
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
410:            MilClimbTime = Interpolate(2, 0.5, ClimbIndex, ClimbTime200(4), ClimbTime300(4), ClimbTime200(5), ClimbTime300(5), Dragoff)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 230 gives Dragoff 0.3 and 6.6 + (8.9 - 6.6) * 0.3 =
                ' 7.29.
                MilClimbTime = ClimbTime200(5) + (ClimbTime300(5) - ClimbTime200(5)) * Dragoff
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
411:            MilClimbTime = Interpolate(2.5, 0.5, ClimbIndex, ClimbTime200(5), ClimbTime300(5), ClimbTime200(6), ClimbTime300(6), Dragoff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 260 gives 8.8 + (15.0 - 8.8) * 0.6 = 12.52.
                MilClimbTime = ClimbTime200(6) + (ClimbTime300(6) - ClimbTime200(6)) * Dragoff
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
412:            MilClimbTime = Interpolate(3, 0.5, ClimbIndex, ClimbTime200(6), ClimbTime300(6), ClimbTime200(7), ClimbTime300(7), Dragoff)
            ElseIf ClimbIndex = 3.5 Then
                ' At ClimbIndex 3.5 both columns are already on their ceilings, 11.8 and 15.0.
                ' This row gives the same 11.8 + 3.2 * Dragoff as the rows above it, so DragIndex
                ' 225 gives Dragoff 0.25 and 12.6.
                MilClimbTime = ClimbTime200(7) + (ClimbTime300(7) - ClimbTime200(7)) * Dragoff
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
413:            MilClimbTime = Interpolate(3.5, 0.5, ClimbIndex, ClimbTime200(7), ClimbTime300(7), ClimbTime200(8), ClimbTime300(8), Dragoff)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 250 gives 11.8 + (15.0 - 11.8) * 0.5 = 13.4. Both
                ' columns are flat from here, so higher rows give the same.
                MilClimbTime = ClimbTime200(8) + (ClimbTime300(8) - ClimbTime200(8)) * Dragoff
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
414:            MilClimbTime = Interpolate(4, 0.5, ClimbIndex, ClimbTime200(8), ClimbTime300(8), ClimbTime200(9), ClimbTime300(9), Dragoff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime200(9) + (ClimbTime300(9) - ClimbTime200(9)) * Dragoff
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
415:            MilClimbTime = Interpolate(4.5, 0.5, ClimbIndex, ClimbTime200(9), ClimbTime300(9), ClimbTime200(10), ClimbTime300(10), Dragoff)
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime200(10) + (ClimbTime300(10) - ClimbTime200(10)) * Dragoff
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
416:            MilClimbTime = Interpolate(5, 0.5, ClimbIndex, ClimbTime200(10), ClimbTime300(10), ClimbTime200(11), ClimbTime300(11), Dragoff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime200(11) + (ClimbTime300(11) - ClimbTime200(11)) * Dragoff
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
417:            MilClimbTime = Interpolate(5.5, 0.5, ClimbIndex, ClimbTime200(11), ClimbTime300(11), ClimbTime200(12), ClimbTime300(12), Dragoff)
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime200(12) + (ClimbTime300(12) - ClimbTime200(12)) * Dragoff
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
418:            MilClimbTime = Interpolate(6, 0.5, ClimbIndex, ClimbTime200(12), ClimbTime300(12), ClimbTime200(13), ClimbTime300(13), Dragoff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime200(13) + (ClimbTime300(13) - ClimbTime200(13)) * Dragoff
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
419:            MilClimbTime = Interpolate(6.5, 0.5, ClimbIndex, ClimbTime200(13), ClimbTime300(13), ClimbTime200(14), ClimbTime300(14), Dragoff)
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime200(14) + (ClimbTime300(14) - ClimbTime200(14)) * Dragoff
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
420:            MilClimbTime = Interpolate(7, 0.5, ClimbIndex, ClimbTime200(14), ClimbTime300(14), ClimbTime200(15), ClimbTime300(15), Dragoff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime200(15) + (ClimbTime300(15) - ClimbTime200(15)) * Dragoff
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
421:            MilClimbTime = Interpolate(7.5, 0.5, ClimbIndex, ClimbTime200(15), ClimbTime300(15), ClimbTime200(16), ClimbTime300(16), Dragoff)
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime200(16) + (ClimbTime300(16) - ClimbTime200(16)) * Dragoff
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
422:            MilClimbTime = Interpolate(8, 0.5, ClimbIndex, ClimbTime200(16), ClimbTime300(16), ClimbTime200(17), ClimbTime300(17), Dragoff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime200(17) + (ClimbTime300(17) - ClimbTime200(17)) * Dragoff
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
423:            MilClimbTime = Interpolate(8.5, 0.5, ClimbIndex, ClimbTime200(17), ClimbTime300(17), ClimbTime200(18), ClimbTime300(18), Dragoff)
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime200(18) + (ClimbTime300(18) - ClimbTime200(18)) * Dragoff
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
424:            MilClimbTime = Interpolate(9, 0.5, ClimbIndex, ClimbTime200(18), ClimbTime300(18), ClimbTime200(19), ClimbTime300(19), Dragoff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime200(19) + (ClimbTime300(19) - ClimbTime200(19)) * Dragoff
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
425:            MilClimbTime = Interpolate(9.5, 0.5, ClimbIndex, ClimbTime200(19), ClimbTime300(19), ClimbTime200(20), ClimbTime300(20), Dragoff)
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime200(20) + (ClimbTime300(20) - ClimbTime200(20)) * Dragoff
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
426:            MilClimbTime = Interpolate(10, 0.5, ClimbIndex, ClimbTime200(20), ClimbTime300(20), ClimbTime200(21), ClimbTime300(21), Dragoff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime200(21) + (ClimbTime300(21) - ClimbTime200(21)) * Dragoff
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
427:            MilClimbTime = Interpolate(10.5, 0.5, ClimbIndex, ClimbTime200(21), ClimbTime300(21), ClimbTime200(22), ClimbTime300(22), Dragoff)
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime200(22) + (ClimbTime300(22) - ClimbTime200(22)) * Dragoff
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
428:            MilClimbTime = Interpolate(11, 0.5, ClimbIndex, ClimbTime200(22), ClimbTime300(22), ClimbTime200(23), ClimbTime300(23), Dragoff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime200(23) + (ClimbTime300(23) - ClimbTime200(23)) * Dragoff
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
429:            MilClimbTime = Interpolate(11.5, 0.5, ClimbIndex, ClimbTime200(23), ClimbTime300(23), ClimbTime200(24), ClimbTime300(24), Dragoff)
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime200(24) + (ClimbTime300(24) - ClimbTime200(24)) * Dragoff
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
430:            MilClimbTime = Interpolate(12, 0.5, ClimbIndex, ClimbTime200(24), ClimbTime300(24), ClimbTime200(25), ClimbTime300(25), Dragoff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime200(25) + (ClimbTime300(25) - ClimbTime200(25)) * Dragoff
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
431:            MilClimbTime = Interpolate(12.5, 0.5, ClimbIndex, ClimbTime200(25), ClimbTime300(25), ClimbTime200(26), ClimbTime300(26), Dragoff)
            ElseIf ClimbIndex = 13 Then
                MilClimbTime = ClimbTime200(26) + (ClimbTime300(26) - ClimbTime200(26)) * Dragoff
            End If

        ElseIf DragIndex = 300 Then
            ' Exactly 300 reads ClimbTime300 alone.
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
432:            n = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.3 gives n 0.6 and 0 + (1.0 - 0) * 0.6 = 0.6.
                MilClimbTime = ClimbTime300(0) - (ClimbTime300(0) - ClimbTime300(1)) * n
            ElseIf ClimbIndex = 0.5 Then
                MilClimbTime = ClimbTime300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
434:            n = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives n 0.5 and 1.0 + (2.1 - 1.0) * 0.5 = 1.55.
                MilClimbTime = ClimbTime300(1) - (ClimbTime300(1) - ClimbTime300(2)) * n
            ElseIf ClimbIndex = 1 Then
                MilClimbTime = ClimbTime300(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
436:            n = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.1 gives n 0.2 and 2.1 + (3.5 - 2.1) * 0.2 = 2.38.
                MilClimbTime = ClimbTime300(2) - (ClimbTime300(2) - ClimbTime300(3)) * n
            ElseIf ClimbIndex = 1.5 Then
                MilClimbTime = ClimbTime300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
438:            n = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.75 gives n 0.5 and 3.5 + (5.9 - 3.5) * 0.5 = 4.7.
                MilClimbTime = ClimbTime300(3) - (ClimbTime300(3) - ClimbTime300(4)) * n
            ElseIf ClimbIndex = 2 Then
                MilClimbTime = ClimbTime300(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
440:            n = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives n 0.5 and 5.9 + 3.0 * 0.5 = 7.4.
                MilClimbTime = ClimbTime300(4) - (ClimbTime300(4) - ClimbTime300(5)) * n
            ElseIf ClimbIndex = 2.5 Then
                MilClimbTime = ClimbTime300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
442:            n = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives n 0.5 and 8.9 + 6.1 * 0.5 = 11.95.
                MilClimbTime = ClimbTime300(5) - (ClimbTime300(5) - ClimbTime300(6)) * n
            ElseIf ClimbIndex = 3 Then
                MilClimbTime = ClimbTime300(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
444:            n = (ClimbIndex - 3) / 0.5
                ' Both ends are 15.0 from ClimbIndex 3 onward.
                MilClimbTime = ClimbTime300(6) - (ClimbTime300(6) - ClimbTime300(7)) * n
            ElseIf ClimbIndex = 3.5 Then
                MilClimbTime = ClimbTime300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
446:            n = (ClimbIndex - 3.5) / 0.5
                MilClimbTime = ClimbTime300(7) - (ClimbTime300(7) - ClimbTime300(8)) * n
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime300(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
448:            n = (ClimbIndex - 4) / 0.5
                MilClimbTime = ClimbTime300(8) - (ClimbTime300(8) - ClimbTime300(9)) * n
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
450:            n = (ClimbIndex - 4.5) / 0.5
                MilClimbTime = ClimbTime300(9) - (ClimbTime300(9) - ClimbTime300(10)) * n
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime300(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
452:            n = (ClimbIndex - 5) / 0.5
                MilClimbTime = ClimbTime300(10) - (ClimbTime300(10) - ClimbTime300(11)) * n
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
454:            n = (ClimbIndex - 5.5) / 0.5
                MilClimbTime = ClimbTime300(11) - (ClimbTime300(11) - ClimbTime300(12)) * n
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime300(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
456:            n = (ClimbIndex - 6) / 0.5
                MilClimbTime = ClimbTime300(12) - (ClimbTime300(12) - ClimbTime300(13)) * n
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
458:            n = (ClimbIndex - 6.5) / 0.5
                MilClimbTime = ClimbTime300(13) - (ClimbTime300(13) - ClimbTime300(14)) * n
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime300(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
460:            n = (ClimbIndex - 7) / 0.5
                MilClimbTime = ClimbTime300(14) - (ClimbTime300(14) - ClimbTime300(15)) * n
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
462:            n = (ClimbIndex - 7.5) / 0.5
                MilClimbTime = ClimbTime300(15) - (ClimbTime300(15) - ClimbTime300(16)) * n
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime300(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
464:            n = (ClimbIndex - 8) / 0.5
                MilClimbTime = ClimbTime300(16) - (ClimbTime300(16) - ClimbTime300(17)) * n
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
466:            n = (ClimbIndex - 8.5) / 0.5
                MilClimbTime = ClimbTime300(17) - (ClimbTime300(17) - ClimbTime300(18)) * n
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime300(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
468:            n = (ClimbIndex - 9) / 0.5
                MilClimbTime = ClimbTime300(18) - (ClimbTime300(18) - ClimbTime300(19)) * n
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
470:            n = (ClimbIndex - 9.5) / 0.5
                MilClimbTime = ClimbTime300(19) - (ClimbTime300(19) - ClimbTime300(20)) * n
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime300(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
472:            n = (ClimbIndex - 10) / 0.5
                MilClimbTime = ClimbTime300(20) - (ClimbTime300(20) - ClimbTime300(21)) * n
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
474:            n = (ClimbIndex - 10.5) / 0.5
                MilClimbTime = ClimbTime300(21) - (ClimbTime300(21) - ClimbTime300(22)) * n
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime300(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
476:            n = (ClimbIndex - 11) / 0.5
                MilClimbTime = ClimbTime300(22) - (ClimbTime300(22) - ClimbTime300(23)) * n
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
478:            n = (ClimbIndex - 11.5) / 0.5
                MilClimbTime = ClimbTime300(23) - (ClimbTime300(23) - ClimbTime300(24)) * n
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime300(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
480:            n = (ClimbIndex - 12) / 0.5
                MilClimbTime = ClimbTime300(24) - (ClimbTime300(24) - ClimbTime300(25)) * n
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime300(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
482:            n = (ClimbIndex - 12.5) / 0.5
                MilClimbTime = ClimbTime300(25) - (ClimbTime300(25) - ClimbTime300(26)) * n
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 300 returns 15.0. That is more than the 11.8 at
                ' DragIndex 200 and the 13.0 at DragIndex 400, so at high ClimbIndex the result
                ' peaks at this column and falls on both sides.
                MilClimbTime = ClimbTime300(26)
            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' The columns are again 100 apart, so DragIndex 350 gives Dragoff 0.5. Above 400 there
            ' is no column and no branch, and the result is 0.
            Dragoff = (DragIndex - 300) / 100
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
483:            MilClimbTime = Interpolate(0, 0.5, ClimbIndex, ClimbTime300(0), ClimbTime400(0), ClimbTime300(1), ClimbTime400(1), Dragoff)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 375 gives Dragoff 0.75 and 1.0 + (1.2 - 1.0) * 0.75
                ' = 1.15.
                MilClimbTime = ClimbTime300(1) + (ClimbTime400(1) - ClimbTime300(1)) * Dragoff
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
485:            MilClimbTime = Interpolate(0.5, 0.5, ClimbIndex, ClimbTime300(1), ClimbTime400(1), ClimbTime300(2), ClimbTime400(2), Dragoff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 310 gives Dragoff 0.1 and 2.1 + (2.5 - 2.1) * 0.1 =
                ' 2.14.
                MilClimbTime = ClimbTime300(2) + (ClimbTime400(2) - ClimbTime300(2)) * Dragoff
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
486:            MilClimbTime = Interpolate(1, 0.5, ClimbIndex, ClimbTime300(2), ClimbTime400(2), ClimbTime300(3), ClimbTime400(3), Dragoff)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 320 gives Dragoff 0.2 and 3.5 + (4.2 - 3.5) * 0.2 =
                ' 3.64.
                MilClimbTime = ClimbTime300(3) + (ClimbTime400(3) - ClimbTime300(3)) * Dragoff
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
487:            MilClimbTime = Interpolate(1.5, 0.5, ClimbIndex, ClimbTime300(3), ClimbTime400(3), ClimbTime300(4), ClimbTime400(4), Dragoff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 340 gives Dragoff 0.4 and 5.9 + (7.2 - 5.9) * 0.4 =
                ' 6.42.
                MilClimbTime = ClimbTime300(4) + (ClimbTime400(4) - ClimbTime300(4)) * Dragoff
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
488:            MilClimbTime = Interpolate(2, 0.5, ClimbIndex, ClimbTime300(4), ClimbTime400(4), ClimbTime300(5), ClimbTime400(5), Dragoff)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 350 gives 8.9 + (13.0 - 8.9) * 0.5 = 10.95.
                MilClimbTime = ClimbTime300(5) + (ClimbTime400(5) - ClimbTime300(5)) * Dragoff
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
489:            MilClimbTime = Interpolate(2.5, 0.5, ClimbIndex, ClimbTime300(5), ClimbTime400(5), ClimbTime300(6), ClimbTime400(6), Dragoff)
            ElseIf ClimbIndex = 3 Then
                ' From ClimbIndex 3 the difference is 13.0 - 15.0, so the result falls as
                ' DragIndex rises. DragIndex 350 gives 14.0.
                MilClimbTime = ClimbTime300(6) + (ClimbTime400(6) - ClimbTime300(6)) * Dragoff
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
490:            MilClimbTime = Interpolate(3, 0.5, ClimbIndex, ClimbTime300(6), ClimbTime400(6), ClimbTime300(7), ClimbTime400(7), Dragoff)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 gives the same as ClimbIndex 3, because both columns are flat
                ' from here. Every row up to 13 returns 15.0 - 2.0 * Dragoff, so DragIndex 399
                ' gives Dragoff 0.99 and 13.02.
                MilClimbTime = ClimbTime300(7) + (ClimbTime400(7) - ClimbTime300(7)) * Dragoff
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
491:            MilClimbTime = Interpolate(3.5, 0.5, ClimbIndex, ClimbTime300(7), ClimbTime400(7), ClimbTime300(8), ClimbTime400(8), Dragoff)
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime300(8) + (ClimbTime400(8) - ClimbTime300(8)) * Dragoff
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
492:            MilClimbTime = Interpolate(4, 0.5, ClimbIndex, ClimbTime300(8), ClimbTime400(8), ClimbTime300(9), ClimbTime400(9), Dragoff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime300(9) + (ClimbTime400(9) - ClimbTime300(9)) * Dragoff
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
493:            MilClimbTime = Interpolate(4.5, 0.5, ClimbIndex, ClimbTime300(9), ClimbTime400(9), ClimbTime300(10), ClimbTime400(10), Dragoff)
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime300(10) + (ClimbTime400(10) - ClimbTime300(10)) * Dragoff
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
494:            MilClimbTime = Interpolate(5, 0.5, ClimbIndex, ClimbTime300(10), ClimbTime400(10), ClimbTime300(11), ClimbTime400(11), Dragoff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime300(11) + (ClimbTime400(11) - ClimbTime300(11)) * Dragoff
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
495:            MilClimbTime = Interpolate(5.5, 0.5, ClimbIndex, ClimbTime300(11), ClimbTime400(11), ClimbTime300(12), ClimbTime400(12), Dragoff)
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime300(12) + (ClimbTime400(12) - ClimbTime300(12)) * Dragoff
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
496:            MilClimbTime = Interpolate(6, 0.5, ClimbIndex, ClimbTime300(12), ClimbTime400(12), ClimbTime300(13), ClimbTime400(13), Dragoff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime300(13) + (ClimbTime400(13) - ClimbTime300(13)) * Dragoff
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
497:            MilClimbTime = Interpolate(6.5, 0.5, ClimbIndex, ClimbTime300(13), ClimbTime400(13), ClimbTime300(14), ClimbTime400(14), Dragoff)
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime300(14) + (ClimbTime400(14) - ClimbTime300(14)) * Dragoff
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
498:            MilClimbTime = Interpolate(7, 0.5, ClimbIndex, ClimbTime300(14), ClimbTime400(14), ClimbTime300(15), ClimbTime400(15), Dragoff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime300(15) + (ClimbTime400(15) - ClimbTime300(15)) * Dragoff
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
499:            MilClimbTime = Interpolate(7.5, 0.5, ClimbIndex, ClimbTime300(15), ClimbTime400(15), ClimbTime300(16), ClimbTime400(16), Dragoff)
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime300(16) + (ClimbTime400(16) - ClimbTime300(16)) * Dragoff
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
500:            MilClimbTime = Interpolate(8, 0.5, ClimbIndex, ClimbTime300(16), ClimbTime400(16), ClimbTime300(17), ClimbTime400(17), Dragoff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime300(17) + (ClimbTime400(17) - ClimbTime300(17)) * Dragoff
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
501:            MilClimbTime = Interpolate(8.5, 0.5, ClimbIndex, ClimbTime300(17), ClimbTime400(17), ClimbTime300(18), ClimbTime400(18), Dragoff)
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime300(18) + (ClimbTime400(18) - ClimbTime300(18)) * Dragoff
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
502:            MilClimbTime = Interpolate(9, 0.5, ClimbIndex, ClimbTime300(18), ClimbTime400(18), ClimbTime300(19), ClimbTime400(19), Dragoff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime300(19) + (ClimbTime400(19) - ClimbTime300(19)) * Dragoff
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
503:            MilClimbTime = Interpolate(9.5, 0.5, ClimbIndex, ClimbTime300(19), ClimbTime400(19), ClimbTime300(20), ClimbTime400(20), Dragoff)
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime300(20) + (ClimbTime400(20) - ClimbTime300(20)) * Dragoff
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
504:            MilClimbTime = Interpolate(10, 0.5, ClimbIndex, ClimbTime300(20), ClimbTime400(20), ClimbTime300(21), ClimbTime400(21), Dragoff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime300(21) + (ClimbTime400(21) - ClimbTime300(21)) * Dragoff
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
505:            MilClimbTime = Interpolate(10.5, 0.5, ClimbIndex, ClimbTime300(21), ClimbTime400(21), ClimbTime300(22), ClimbTime400(22), Dragoff)
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime300(22) + (ClimbTime400(22) - ClimbTime300(22)) * Dragoff
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
506:            MilClimbTime = Interpolate(11, 0.5, ClimbIndex, ClimbTime300(22), ClimbTime400(22), ClimbTime300(23), ClimbTime400(23), Dragoff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime300(23) + (ClimbTime400(23) - ClimbTime300(23)) * Dragoff
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
507:            MilClimbTime = Interpolate(11.5, 0.5, ClimbIndex, ClimbTime300(23), ClimbTime400(23), ClimbTime300(24), ClimbTime400(24), Dragoff)
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime300(24) + (ClimbTime400(24) - ClimbTime300(24)) * Dragoff
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
508:            MilClimbTime = Interpolate(12, 0.5, ClimbIndex, ClimbTime300(24), ClimbTime400(24), ClimbTime300(25), ClimbTime400(25), Dragoff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime300(25) + (ClimbTime400(25) - ClimbTime300(25)) * Dragoff
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
509:            MilClimbTime = Interpolate(12.5, 0.5, ClimbIndex, ClimbTime300(25), ClimbTime400(25), ClimbTime300(26), ClimbTime400(26), Dragoff)
            ElseIf ClimbIndex = 13 Then
                MilClimbTime = ClimbTime300(26) + (ClimbTime400(26) - ClimbTime300(26)) * Dragoff
            End If

        ElseIf DragIndex = 400 Then
            ' Exactly 400 reads ClimbTime400 alone and is the highest accepted DragIndex.
            If ClimbIndex = 0 Then
                MilClimbTime = ClimbTime400(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
510:            n = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.4 gives n 0.8 and 0 + (1.2 - 0) * 0.8 = 0.96.
                MilClimbTime = ClimbTime400(0) - (ClimbTime400(0) - ClimbTime400(1)) * n
            ElseIf ClimbIndex = 0.5 Then
                MilClimbTime = ClimbTime400(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
512:            n = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.8 gives n 0.6 and 1.2 + (2.5 - 1.2) * 0.6 = 1.98.
                MilClimbTime = ClimbTime400(1) - (ClimbTime400(1) - ClimbTime400(2)) * n
            ElseIf ClimbIndex = 1 Then
                MilClimbTime = ClimbTime400(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
514:            n = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.25 gives n 0.5 and 2.5 + (4.2 - 2.5) * 0.5 = 3.35.
                MilClimbTime = ClimbTime400(2) - (ClimbTime400(2) - ClimbTime400(3)) * n
            ElseIf ClimbIndex = 1.5 Then
                MilClimbTime = ClimbTime400(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
516:            n = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.6 gives n 0.2 and 4.2 + (7.2 - 4.2) * 0.2 = 4.8.
                MilClimbTime = ClimbTime400(3) - (ClimbTime400(3) - ClimbTime400(4)) * n
            ElseIf ClimbIndex = 2 Then
                MilClimbTime = ClimbTime400(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
518:            n = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives n 0.5 and 7.2 + 5.8 * 0.5 = 10.1.
                MilClimbTime = ClimbTime400(4) - (ClimbTime400(4) - ClimbTime400(5)) * n
            ElseIf ClimbIndex = 2.5 Then
                MilClimbTime = ClimbTime400(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
520:            n = (ClimbIndex - 2.5) / 0.5
                ' Both ends are 13.0 from ClimbIndex 2.5 onward.
                MilClimbTime = ClimbTime400(5) - (ClimbTime400(5) - ClimbTime400(6)) * n
            ElseIf ClimbIndex = 3 Then
                MilClimbTime = ClimbTime400(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
522:            n = (ClimbIndex - 3) / 0.5
                MilClimbTime = ClimbTime400(6) - (ClimbTime400(6) - ClimbTime400(7)) * n
            ElseIf ClimbIndex = 3.5 Then
                MilClimbTime = ClimbTime400(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
524:            n = (ClimbIndex - 3.5) / 0.5
                MilClimbTime = ClimbTime400(7) - (ClimbTime400(7) - ClimbTime400(8)) * n
            ElseIf ClimbIndex = 4 Then
                MilClimbTime = ClimbTime400(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
526:            n = (ClimbIndex - 4) / 0.5
                MilClimbTime = ClimbTime400(8) - (ClimbTime400(8) - ClimbTime400(9)) * n
            ElseIf ClimbIndex = 4.5 Then
                MilClimbTime = ClimbTime400(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
528:            n = (ClimbIndex - 4.5) / 0.5
                MilClimbTime = ClimbTime400(9) - (ClimbTime400(9) - ClimbTime400(10)) * n
            ElseIf ClimbIndex = 5 Then
                MilClimbTime = ClimbTime400(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
530:            n = (ClimbIndex - 5) / 0.5
                MilClimbTime = ClimbTime400(10) - (ClimbTime400(10) - ClimbTime400(11)) * n
            ElseIf ClimbIndex = 5.5 Then
                MilClimbTime = ClimbTime400(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
532:            n = (ClimbIndex - 5.5) / 0.5
                MilClimbTime = ClimbTime400(11) - (ClimbTime400(11) - ClimbTime400(12)) * n
            ElseIf ClimbIndex = 6 Then
                MilClimbTime = ClimbTime400(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
534:            n = (ClimbIndex - 6) / 0.5
                MilClimbTime = ClimbTime400(12) - (ClimbTime400(12) - ClimbTime400(13)) * n
            ElseIf ClimbIndex = 6.5 Then
                MilClimbTime = ClimbTime400(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
536:            n = (ClimbIndex - 6.5) / 0.5
                MilClimbTime = ClimbTime400(13) - (ClimbTime400(13) - ClimbTime400(14)) * n
            ElseIf ClimbIndex = 7 Then
                MilClimbTime = ClimbTime400(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
538:            n = (ClimbIndex - 7) / 0.5
                MilClimbTime = ClimbTime400(14) - (ClimbTime400(14) - ClimbTime400(15)) * n
            ElseIf ClimbIndex = 7.5 Then
                MilClimbTime = ClimbTime400(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
540:            n = (ClimbIndex - 7.5) / 0.5
                MilClimbTime = ClimbTime400(15) - (ClimbTime400(15) - ClimbTime400(16)) * n
            ElseIf ClimbIndex = 8 Then
                MilClimbTime = ClimbTime400(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
542:            n = (ClimbIndex - 8) / 0.5
                MilClimbTime = ClimbTime400(16) - (ClimbTime400(16) - ClimbTime400(17)) * n
            ElseIf ClimbIndex = 8.5 Then
                MilClimbTime = ClimbTime400(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
544:            n = (ClimbIndex - 8.5) / 0.5
                MilClimbTime = ClimbTime400(17) - (ClimbTime400(17) - ClimbTime400(18)) * n
            ElseIf ClimbIndex = 9 Then
                MilClimbTime = ClimbTime400(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
546:            n = (ClimbIndex - 9) / 0.5
                MilClimbTime = ClimbTime400(18) - (ClimbTime400(18) - ClimbTime400(19)) * n
            ElseIf ClimbIndex = 9.5 Then
                MilClimbTime = ClimbTime400(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
548:            n = (ClimbIndex - 9.5) / 0.5
                MilClimbTime = ClimbTime400(19) - (ClimbTime400(19) - ClimbTime400(20)) * n
            ElseIf ClimbIndex = 10 Then
                MilClimbTime = ClimbTime400(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
550:            n = (ClimbIndex - 10) / 0.5
                MilClimbTime = ClimbTime400(20) - (ClimbTime400(20) - ClimbTime400(21)) * n
            ElseIf ClimbIndex = 10.5 Then
                MilClimbTime = ClimbTime400(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
552:            n = (ClimbIndex - 10.5) / 0.5
                MilClimbTime = ClimbTime400(21) - (ClimbTime400(21) - ClimbTime400(22)) * n
            ElseIf ClimbIndex = 11 Then
                MilClimbTime = ClimbTime400(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
554:            n = (ClimbIndex - 11) / 0.5
                MilClimbTime = ClimbTime400(22) - (ClimbTime400(22) - ClimbTime400(23)) * n
            ElseIf ClimbIndex = 11.5 Then
                MilClimbTime = ClimbTime400(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
556:            n = (ClimbIndex - 11.5) / 0.5
                MilClimbTime = ClimbTime400(23) - (ClimbTime400(23) - ClimbTime400(24)) * n
            ElseIf ClimbIndex = 12 Then
                MilClimbTime = ClimbTime400(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
558:            n = (ClimbIndex - 12) / 0.5
                MilClimbTime = ClimbTime400(24) - (ClimbTime400(24) - ClimbTime400(25)) * n
            ElseIf ClimbIndex = 12.5 Then
                MilClimbTime = ClimbTime400(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
560:            n = (ClimbIndex - 12.5) / 0.5
                MilClimbTime = ClimbTime400(25) - (ClimbTime400(25) - ClimbTime400(26)) * n
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 400 is the highest pair of inputs that still matches
                ' a branch, and it returns 13.0 before the temperature step. At ISA_Dev 20 that
                ' step adds 13.0 / 100 * (0.25 * 20) = 0.65, giving 13.65. The product 0.25 *
                ' ISA_Dev is computed in Double, so a large ISA_Dev cannot overflow the Integer
                ' there.
                MilClimbTime = ClimbTime400(26)
            End If

        End If
        'umgebung
        If ISA_Dev < 0 Then
            ' The factor is 0, so below-standard temperatures leave the time unchanged.
            MilClimbTime = MilClimbTime + (MilClimbTime / 100 * (0 * ISA_Dev))
        ElseIf ISA_Dev > 0 Then
            ' Each degree above standard adds 0.25 percent. 12.0 at ISA_Dev 10 gives 12.0 + 12.0 /
            ' 100 * 2.5 = 12.3. ISA_Dev 0 takes neither branch and leaves the value as is.
            MilClimbTime = MilClimbTime + (MilClimbTime / 100 * (0.25 * ISA_Dev))
        End If

        ' A 0 from out-of-range input comes back as 0, because scaling 0 by any percentage leaves
        ' 0.
        Return MilClimbTime

    End Function
End Class
