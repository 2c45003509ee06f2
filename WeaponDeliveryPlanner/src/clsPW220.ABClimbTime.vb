Partial Public Class clsPW220

    ''' <summary>
    ''' Reads a time off the climb charts for ClimbIndex 0 to 12 and DragIndex 0 to 400, then scales
    ''' it by ISA_Dev. If either index is outside its range or is NaN, no branch matches, Time stays
    ''' 0, and the temperature step keeps it at 0. A return of 0 can therefore mean a zero climb or
    ''' inputs off the charts. Example: ClimbIndex 1.25, DragIndex 0, ISA_Dev 0 gives 0.4; with
    ''' ISA_Dev +10 it gives 0.4852.
    ''' </summary>
    Public Function ABClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double

        ' Every table has 25 entries, since the VB upper bound is 24. Row n holds ClimbIndex n ×
        ' 0.5, so ClimbIndex 7.0 is row 14. This base column is read when DragIndex is exactly 0.
        Dim ClimbTimeBase(24) As Double
        ' These arrays are declared without bounds and sized by the ReDim lines below.
        Dim DI_50() As Double
        ' DI_100 stays Nothing until its ReDim further down. Any assignment into it before that
        ' point would throw NullReferenceException, so every table fill must come after the ReDim
        ' block.
        Dim DI_100() As Double
        ' DI_150 feeds three blocks: the 150 to 200 blend as its upper column, the exact-200
        ' block, and the 200 to 300 blend as its lower column.
        Dim DI_150() As Double
        ' DI_200 feeds the 200 to 300 blend as its upper column, the exact-300 block, and the 300
        ' to 400 blend as its lower column.
        Dim DI_200() As Double
        ' DI_300 feeds only two blocks, the 300 to 400 blend and the exact-400 block, because no
        ' column lies past it.
        Dim DI_300() As Double
        ' DI_0 is sized directly at declaration. Its length must still match the other tables.
        Dim DI_0(24) As Double
        ' Fraction changes meaning by block. Where DragIndex hits a column exactly, it is the
        ' position between two climb rows. Where DragIndex falls between columns, it is the
        ' position between the two drag columns, and the climb position goes to Interpolate
        ' separately.
        Dim Fraction As Double
        ' Time is left at the Double default of 0 unless a branch assigns it. That default is what
        ' the function returns for any input outside the charted ranges.
        Dim Time As Double

        'Temp storage
        ReDim DI_50(24)
        ' ReDim gives these arrays the same upper bound of 24 as ClimbTimeBase and DI_0. The
        ' branches index rows 0 to 24 in every table, so all seven tables must keep exactly 25
        ' entries. The arrays are locals rebuilt on each call, so calls share no state.
        ReDim DI_100(24)
        ' ReDim without Preserve creates a new zero-filled array. A row left unassigned below
        ' would therefore read as 0 and flatten the curve there, with no error raised.
        ReDim DI_150(24)
        ' DI_200 gets the same 0 to 24 bounds. Its top rows are later filled with one repeated
        ' value, but each of those rows must still be assigned, because the climb branches index
        ' every row up to 24.
        ReDim DI_200(24)
        ' DI_300 is the last array sized. From here on all seven tables exist with 25 zeroed
        ' slots, and the assignments below fill them before any branch reads them.
        ReDim DI_300(24)

        'Base time storage
        ClimbTimeBase(0) = 0
        ' Row 0 is 0 in every table, so ClimbIndex 0 yields 0 at any drag before the temperature
        ' step. Row 1 here holds ClimbIndex 0.5.
        ClimbTimeBase(1) = 0.15
        ' Row 2 is ClimbIndex 1.0. At DragIndex 0 it is returned as is. In the 0 to 50 block it is
        ' the lower-drag end of the row-2 blend: DragIndex 25 gives 0.3 + (0.4 − 0.3) × 0.5 =
        ' 0.35.
        ClimbTimeBase(2) = 0.3
        ' Each base value is strictly larger than the one before it. At DragIndex 0 the result
        ' therefore never falls as ClimbIndex rises, and an interpolated value always lies between
        ' its two rows.
        ClimbTimeBase(3) = 0.5
        ' Row 4 is ClimbIndex 2.0. Rows 2 to 4 step by 0.2 each, so at DragIndex 0 any ClimbIndex
        ' from 1.0 to 2.0 gives 0.3 + 0.4 × (ClimbIndex − 1.0). For example, 1.5 gives 0.5, which
        ' is row 3.
        ClimbTimeBase(4) = 0.7
        ClimbTimeBase(5) = 0.88
        ' Row 6 is ClimbIndex 3.0. The steps from row 4 are 0.18 and then 0.17, so the drag-0
        ' curve bends slightly at every row rather than following one straight line.
        ClimbTimeBase(6) = 1.05
        ClimbTimeBase(7) = 1.23
        ClimbTimeBase(8) = 1.4
        ClimbTimeBase(9) = 1.58
        ' Row 10 is ClimbIndex 5.0. With DragIndex 0 and ISA_Dev -10 the result is 1.75 + 0.0175 ×
        ' (0.67 × -10) = 1.75 − 0.11725 = 1.63275.
        ClimbTimeBase(10) = 1.75
        ClimbTimeBase(11) = 1.93
        ClimbTimeBase(12) = 2.1
        ' Row 13 is ClimbIndex 6.5. Rows 12 to 16 step by exactly 0.15, so at DragIndex 0 any
        ' ClimbIndex from 6.0 to 8.0 gives 2.1 + 0.3 × (ClimbIndex − 6.0).
        ClimbTimeBase(13) = 2.25
        ClimbTimeBase(14) = 2.4
        ClimbTimeBase(15) = 2.55
        ClimbTimeBase(16) = 2.7
        ClimbTimeBase(17) = 2.9
        ' Row 18 is ClimbIndex 9.0. Rows 16 to 18 step by 0.2, which is steeper than the 0.15
        ' steps just below them, so the slope rises at ClimbIndex 8.0.
        ClimbTimeBase(18) = 3.1
        ClimbTimeBase(19) = 3.28
        ClimbTimeBase(20) = 3.45
        ClimbTimeBase(21) = 3.6
        ClimbTimeBase(22) = 3.75
        ClimbTimeBase(23) = 3.93
        ' Row 24, ClimbIndex 12.0, is the largest base value. At DragIndex 0 no result exceeds 4.1
        ' before the temperature step. With ISA_Dev +20 it becomes 4.1 + 0.041 × 42.6 = 5.8466.
        ClimbTimeBase(24) = 4.1

        ' DI_0 is the column read when DragIndex is exactly 50, not 0. It is the upper side of the
        ' 0 to 50 blend and the lower side of the 50 to 100 blend. Each DI_ array below follows
        ' the same pattern: it serves the drag value one step above the number in its name. Keep
        ' that in mind before editing a table by its name.
        DI_0(0) = 0
        ' From row 1 on, every DI_0 value is larger than the base value in the same row. Between
        ' DragIndex 0 and 50, the on-row results therefore rise with DragIndex at a fixed
        ' ClimbIndex.
        DI_0(1) = 0.2
        DI_0(2) = 0.4
        DI_0(3) = 0.6
        ' DI_0 rows 0 to 4 step by exactly 0.2, so at DragIndex 50 any ClimbIndex from 0 to 2.0
        ' gives 0.4 × ClimbIndex. For example, 1.75 gives 0.6 + 0.2 × 0.5 = 0.7.
        DI_0(4) = 0.8
        DI_0(5) = 0.99
        DI_0(6) = 1.2
        ' Row 7 is ClimbIndex 3.5. The step into it is 0.16 and the step out of it is 0.24, so the
        ' slope changes here. At DragIndex 50, ClimbIndex 3.25 gives 1.2 + 0.16 × 0.5 = 1.28.
        DI_0(7) = 1.36
        DI_0(8) = 1.6
        ' Row 9 is ClimbIndex 4.5. Rows 8 to 10 step by 0.14 and then 0.16, which is smaller than
        ' the 0.24 step just before them.
        DI_0(9) = 1.74
        DI_0(10) = 1.9
        DI_0(11) = 2.11
        DI_0(12) = 2.3
        DI_0(13) = 2.49
        ' Row 14 is ClimbIndex 7.0. At DragIndex 50 with ISA_Dev -20 the result is 2.7 + 0.027 ×
        ' (0.67 × -20) = 2.7 − 0.3618 = 2.3382.
        DI_0(14) = 2.7
        DI_0(15) = 2.86
        DI_0(16) = 3.1
        DI_0(17) = 3.29
        DI_0(18) = 3.5
        DI_0(19) = 3.75
        ' Row 20 is ClimbIndex 10.0. The literal 4 is stored in a Double slot, so it is the same
        ' value as 4.0.
        DI_0(20) = 4
        DI_0(21) = 4.2
        DI_0(22) = 4.4
        DI_0(23) = 4.64
        ' Row 24 is the top of DI_0. At ClimbIndex 12.0 the 0 to 50 blend runs from 4.1 at
        ' DragIndex 0 to 4.9 at DragIndex 50.
        DI_0(24) = 4.9

        ' DI_50 is the column read at DragIndex exactly 100. It is the upper side of the 50 to 100
        ' blend and the lower side of the 100 to 150 blend.
        DI_50(0) = 0
        ' Every DI_50 value from row 1 on is larger than the DI_0 value in the same row. At exact
        ' climb rows, results in the 50 to 100 block therefore rise with DragIndex.
        DI_50(1) = 0.25
        DI_50(2) = 0.5
        ' DI_50 rows 2 to 12 step by exactly 0.2, so at DragIndex 100 any ClimbIndex from 1.0 to
        ' 6.0 gives 0.4 × ClimbIndex + 0.1. For example, 6.0 gives 2.5.
        DI_50(3) = 0.7
        DI_50(4) = 0.9
        DI_50(5) = 1.1
        DI_50(6) = 1.3
        DI_50(7) = 1.5
        DI_50(8) = 1.7
        DI_50(9) = 1.9
        DI_50(10) = 2.1
        DI_50(11) = 2.3
        DI_50(12) = 2.5
        ' Row 13 is ClimbIndex 6.5. After the even 0.2 steps the rise becomes 0.23. At DragIndex
        ' 100, ClimbIndex 6.25 gives 2.5 + 0.23 × 0.5 = 2.615.
        DI_50(13) = 2.73
        DI_50(14) = 2.95
        DI_50(15) = 3.18
        DI_50(16) = 3.4
        ' Row 17 is ClimbIndex 8.5. The steps around it are 0.28 and 0.27, so the DI_50 curve
        ' keeps steepening above ClimbIndex 6.0.
        DI_50(17) = 3.68
        DI_50(18) = 3.95
        DI_50(19) = 4.23
        DI_50(20) = 4.5
        DI_50(21) = 4.8
        DI_50(22) = 5.1
        DI_50(23) = 5.35
        ' Row 24 is the top of DI_50. At ClimbIndex 12.0 the 50 to 100 blend runs from 4.9 at
        ' DragIndex 50 to 5.6 at DragIndex 100.
        DI_50(24) = 5.6

        ' DI_100 is the column read at DragIndex exactly 150. It is the upper side of the 100 to
        ' 150 blend and the lower side of the 150 to 200 blend.
        DI_100(0) = 0
        ' Every DI_100 value from row 1 on is larger than the DI_50 value in the same row. The gap
        ' between the two columns grows from 0.03 at row 1 to 1.9 at row 24.
        DI_100(1) = 0.28
        DI_100(2) = 0.6
        DI_100(3) = 0.8
        ' Row 4 is ClimbIndex 2.0. The step into it is 0.3, while the step just before was 0.2, so
        ' DI_100 does not keep the even spacing that DI_50 shows.
        DI_100(4) = 1.1
        DI_100(5) = 1.28
        DI_100(6) = 1.5
        DI_100(7) = 1.73
        DI_100(8) = 2
        DI_100(9) = 2.18
        DI_100(10) = 2.4
        DI_100(11) = 2.63
        DI_100(12) = 2.9
        DI_100(13) = 3.11
        DI_100(14) = 3.4
        DI_100(15) = 3.66
        ' Row 16 is ClimbIndex 8.0. The literal 4 is a Double 4.0, and it is also the lower end of
        ' the 8.0 to 8.5 gap at DragIndex 150.
        DI_100(16) = 4
        DI_100(17) = 4.33
        DI_100(18) = 4.7
        DI_100(19) = 5.1
        DI_100(20) = 5.5
        ' The top rows of DI_100 step by 0.4, 0.5, 0.5 and 0.6. At DragIndex 150, ClimbIndex 11.75
        ' gives 6.9 + 0.6 × 0.5 = 7.2.
        DI_100(21) = 5.9
        DI_100(22) = 6.4
        DI_100(23) = 6.9
        ' At ClimbIndex 12.0 the exact columns give 7.5 at DragIndex 150, 7.7 at 200, 7.6 at 300
        ' and 7.5 at 400. On that row the result does not keep rising with DragIndex past 200.
        DI_100(24) = 7.5

        ' DI_150 is the column read at DragIndex exactly 200. It is the upper side of the 150 to
        ' 200 blend and the lower side of the 200 to 300 blend.
        DI_150(0) = 0
        ' From row 1 on, DI_150 is at least as large as DI_100 in the same row. Row 2 is the only
        ' row where the two are equal.
        DI_150(1) = 0.3
        ' DI_150 row 2 equals DI_100 row 2 at 0.6. At ClimbIndex 1.0, the 150 to 200 blend
        ' therefore returns 0.6 for any DragIndex inside it.
        DI_150(2) = 0.6
        ' DI_150 rows 0 to 4 step by exactly 0.3, so at DragIndex 200 any ClimbIndex from 0 to 2.0
        ' gives 0.6 × ClimbIndex.
        DI_150(3) = 0.9
        DI_150(4) = 1.2
        DI_150(5) = 1.45
        DI_150(6) = 1.7
        ' DI_150 rows 4 to 12 step by exactly 0.25, so at DragIndex 200 any ClimbIndex from 2.0 to
        ' 6.0 gives 1.2 + 0.5 × (ClimbIndex − 2.0). For example, 6.0 gives 3.2.
        DI_150(7) = 1.95
        DI_150(8) = 2.2
        DI_150(9) = 2.45
        DI_150(10) = 2.7
        DI_150(11) = 2.95
        DI_150(12) = 3.2
        DI_150(13) = 3.5
        DI_150(14) = 3.8
        DI_150(15) = 4.15
        DI_150(16) = 4.5
        ' Row 17 is ClimbIndex 8.5. The steps here are 0.48, 0.47, 0.53 and 0.52, so the curve is
        ' uneven above ClimbIndex 8.0.
        DI_150(17) = 4.98
        DI_150(18) = 5.45
        DI_150(19) = 5.98
        DI_150(20) = 6.5
        DI_150(21) = 7.1
        ' Row 22 is ClimbIndex 11.0 and the last row where DI_150 still rises. The 0.6 step from
        ' row 21 is the largest in this column.
        DI_150(22) = 7.7
        ' Rows 22 to 24 all hold 7.7. For this column, any ClimbIndex from 11.0 to 12.0 returns
        ' 7.7 before temperature scaling.
        DI_150(23) = 7.7
        ' Row 24 repeats 7.7. At DragIndex 200 the result on the top row is 7.7 before the
        ' temperature step.
        DI_150(24) = 7.7

        ' DI_200 is the column read at DragIndex exactly 300. It is the upper side of the 200 to
        ' 300 blend and the lower side of the 300 to 400 blend.
        DI_200(0) = 0
        ' DI_200 rows 0 to 4 hold 0, 0.38, 0.75, 1.13 and 1.5. At DragIndex 300 the result is
        ' close to 0.75 × ClimbIndex up to 2.0, and exactly that at ClimbIndex 1.0 and 2.0.
        DI_200(1) = 0.38
        DI_200(2) = 0.75
        DI_200(3) = 1.13
        DI_200(4) = 1.5
        DI_200(5) = 1.85
        DI_200(6) = 2.2
        ' Row 7 is ClimbIndex 3.5. The steps around it are 0.28 and 0.27, down from 0.35 just
        ' before, and they return to 0.35 after row 8.
        DI_200(7) = 2.48
        DI_200(8) = 2.75
        DI_200(9) = 3.1
        DI_200(10) = 3.45
        DI_200(11) = 3.8
        DI_200(12) = 4.15
        ' Row 13 is ClimbIndex 6.5. Up to row 21, every DI_200 value is larger than the DI_150
        ' value in the same row.
        DI_200(13) = 4.55
        DI_200(14) = 4.95
        DI_200(15) = 5.43
        DI_200(16) = 5.9
        DI_200(17) = 6.45
        DI_200(18) = 7
        ' Row 19 is ClimbIndex 9.5, and the step into it is 0.6. It is the last rise in DI_200.
        DI_200(19) = 7.6
        ' Rows 19 to 24 all hold 7.6. For this column, any ClimbIndex from 9.5 to 12.0 returns
        ' 7.6.
        DI_200(20) = 7.6
        DI_200(21) = 7.6
        ' Row 22 (ClimbIndex 11.0) is the first row where DI_200, at 7.6, sits below DI_150, at
        ' 7.7. On exact climb rows from 11.0 to 12.0, the 200 to 300 blend therefore falls as
        ' DragIndex rises.
        DI_200(22) = 7.6
        DI_200(23) = 7.6
        ' Row 24 repeats 7.6, so DI_200 ends 0.1 below DI_150 and 0.1 above DI_300.
        DI_200(24) = 7.6

        ' DI_300 is the column read at DragIndex exactly 400. It is the upper side of the 300 to
        ' 400 blend.
        DI_300(0) = 0
        ' DI_300 rows 0 to 2 step by exactly 0.4, so at DragIndex 400 any ClimbIndex from 0 to 1.0
        ' gives 0.8 × ClimbIndex.
        DI_300(1) = 0.4
        DI_300(2) = 0.8
        DI_300(3) = 1.25
        DI_300(4) = 1.7
        DI_300(5) = 2.13
        DI_300(6) = 2.55
        DI_300(7) = 2.98
        ' Row 8 is ClimbIndex 4.0. Up to row 18, every DI_300 value is larger than the DI_200
        ' value in the same row.
        DI_300(8) = 3.4
        DI_300(9) = 3.8
        DI_300(10) = 4.2
        DI_300(11) = 4.7
        DI_300(12) = 5.2
        DI_300(13) = 5.8
        DI_300(14) = 6.4
        DI_300(15) = 6.9
        ' Row 16 is ClimbIndex 8.0 and the last rise in DI_300, with a step of 0.6 from row 15.
        DI_300(16) = 7.5
        ' Rows 16 to 24 all hold 7.5. For this column, any ClimbIndex from 8.0 to 12.0 returns
        ' 7.5.
        DI_300(17) = 7.5
        DI_300(18) = 7.5
        ' Row 19 (ClimbIndex 9.5) is the first row where DI_300, at 7.5, sits below DI_200, at
        ' 7.6. On exact climb rows from 9.5 up, the 300 to 400 blend falls as DragIndex rises.
        DI_300(19) = 7.5
        DI_300(20) = 7.5
        DI_300(21) = 7.5
        DI_300(22) = 7.5
        DI_300(23) = 7.5
        ' Row 24 closes the last table. Every branch below reads only rows 0 to 24.
        DI_300(24) = 7.5

        'Calculate interpolated climb times
        If DragIndex = 0 Then
            ' Each block tests exact breakpoints with = and the gaps between them with strict <
            ' and >. That way every ClimbIndex from 0 to 12 lands in exactly one branch. A value a
            ' rounding step off a breakpoint falls into the next open gap, where the line meets
            ' the breakpoint value, so the result barely moves. If you change one test to <= or
            ' >=, change its neighbour to match, or a value will hit two branches or none.
            If ClimbIndex = 0 Then
                ' A ClimbIndex of negative zero compares equal to 0 and takes this branch.
                ' Fraction is not set here and stays at its default of 0, and nothing after the
                ' lookup reads it.
                Time = ClimbTimeBase(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Fraction is the position inside the 0.5-wide climb gap. Example: ClimbIndex 0.2
                ' gives 0.4.
                Fraction = (ClimbIndex - 0) / 0.5
                ' T0 − (T0 − T1) × f equals T0 + (T1 − T0) × f, a straight line between the two
                ' rows. Example: ClimbIndex 0.2 gives 0 − (0 − 0.15) × 0.4 = 0.06.
                Time = ClimbTimeBase(0) - ((ClimbTimeBase(0) - ClimbTimeBase(1)) * Fraction)
            ElseIf ClimbIndex = 0.5 Then
                ' Every breakpoint is a multiple of 0.5, and each is exactly representable as a
                ' Double. An exact-row test matches only when the caller passes that exact value.
                Time = ClimbTimeBase(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' Subtracting the lower breakpoint of the gap and dividing by the 0.5 spacing
                ' keeps Fraction strictly between 0 and 1 for every ClimbIndex this test admits.
                Fraction = (ClimbIndex - 0.5) / 0.5
                ' Example: ClimbIndex 0.75 gives f = 0.5 and Time 0.15 − (0.15 − 0.3) × 0.5 =
                ' 0.225.
                Time = ClimbTimeBase(1) - ((ClimbTimeBase(1) - ClimbTimeBase(2)) * Fraction)
            ElseIf ClimbIndex = 1.0 Then
                ' Exact rows return the table value with no arithmetic, so ClimbIndex 1.0 gives
                ' exactly 0.3 rather than a value rebuilt from the neighbouring rows.
                Time = ClimbTimeBase(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Fraction = (ClimbIndex - 1.0) / 0.5
                ' Example: ClimbIndex 1.1 gives Fraction 0.2, so Time is 0.3 − (0.3 − 0.5) × 0.2 =
                ' 0.34.
                Time = ClimbTimeBase(2) - ((ClimbTimeBase(2) - ClimbTimeBase(3)) * Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = ClimbTimeBase(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Fraction = (ClimbIndex - 1.5) / 0.5
                ' Example: ClimbIndex 1.9 gives Fraction 0.8, so Time is 0.5 + 0.2 × 0.8 = 0.66.
                Time = ClimbTimeBase(3) - ((ClimbTimeBase(3) - ClimbTimeBase(4)) * Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = ClimbTimeBase(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Fraction = (ClimbIndex - 2.0) / 0.5
                ' Example: ClimbIndex 2.1 gives Fraction 0.2, so Time is 0.7 + 0.18 × 0.2 = 0.736.
                Time = ClimbTimeBase(4) - ((ClimbTimeBase(4) - ClimbTimeBase(5)) * Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = ClimbTimeBase(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Fraction = (ClimbIndex - 2.5) / 0.5
                ' Example: ClimbIndex 2.75 gives Fraction 0.5, so Time is 0.88 + 0.17 × 0.5 =
                ' 0.965.
                Time = ClimbTimeBase(5) - ((ClimbTimeBase(5) - ClimbTimeBase(6)) * Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = ClimbTimeBase(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Fraction = (ClimbIndex - 3.0) / 0.5
                Time = ClimbTimeBase(6) - ((ClimbTimeBase(6) - ClimbTimeBase(7)) * Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = ClimbTimeBase(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Fraction = (ClimbIndex - 3.5) / 0.5
                ' Example: ClimbIndex 3.8 gives Fraction 0.6, so Time is 1.23 + 0.17 × 0.6 =
                ' 1.332.
                Time = ClimbTimeBase(7) - ((ClimbTimeBase(7) - ClimbTimeBase(8)) * Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = ClimbTimeBase(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Fraction = (ClimbIndex - 4.0) / 0.5
                ' Example: ClimbIndex 4.2 gives Fraction 0.4, so Time is 1.4 + 0.18 × 0.4 = 1.472.
                Time = ClimbTimeBase(8) - ((ClimbTimeBase(8) - ClimbTimeBase(9)) * Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = ClimbTimeBase(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Fraction = (ClimbIndex - 4.5) / 0.5
                Time = ClimbTimeBase(9) - ((ClimbTimeBase(9) - ClimbTimeBase(10)) * Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = ClimbTimeBase(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Fraction = (ClimbIndex - 5.0) / 0.5
                ' Example: ClimbIndex 5.3 gives Fraction 0.6, so Time is 1.75 + 0.18 × 0.6 =
                ' 1.858.
                Time = ClimbTimeBase(10) - ((ClimbTimeBase(10) - ClimbTimeBase(11)) * Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = ClimbTimeBase(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Fraction = (ClimbIndex - 5.5) / 0.5
                Time = ClimbTimeBase(11) - ((ClimbTimeBase(11) - ClimbTimeBase(12)) * Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = ClimbTimeBase(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Fraction = (ClimbIndex - 6.0) / 0.5
                Time = ClimbTimeBase(12) - ((ClimbTimeBase(12) - ClimbTimeBase(13)) * Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = ClimbTimeBase(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Fraction = (ClimbIndex - 6.5) / 0.5
                Time = ClimbTimeBase(13) - ((ClimbTimeBase(13) - ClimbTimeBase(14)) * Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = ClimbTimeBase(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Fraction = (ClimbIndex - 7.0) / 0.5
                Time = ClimbTimeBase(14) - ((ClimbTimeBase(14) - ClimbTimeBase(15)) * Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = ClimbTimeBase(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Fraction = (ClimbIndex - 7.5) / 0.5
                Time = ClimbTimeBase(15) - ((ClimbTimeBase(15) - ClimbTimeBase(16)) * Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = ClimbTimeBase(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Fraction = (ClimbIndex - 8.0) / 0.5
                ' Example: ClimbIndex 8.25 gives Fraction 0.5, so Time is 2.7 + 0.2 × 0.5 = 2.8.
                Time = ClimbTimeBase(16) - ((ClimbTimeBase(16) - ClimbTimeBase(17)) * Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = ClimbTimeBase(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Fraction = (ClimbIndex - 8.5) / 0.5
                Time = ClimbTimeBase(17) - ((ClimbTimeBase(17) - ClimbTimeBase(18)) * Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = ClimbTimeBase(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Fraction = (ClimbIndex - 9.0) / 0.5
                ' Example: ClimbIndex 9.4 gives Fraction 0.8, so Time is 3.1 + 0.18 × 0.8 = 3.244.
                Time = ClimbTimeBase(18) - ((ClimbTimeBase(18) - ClimbTimeBase(19)) * Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = ClimbTimeBase(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Fraction = (ClimbIndex - 9.5) / 0.5
                Time = ClimbTimeBase(19) - ((ClimbTimeBase(19) - ClimbTimeBase(20)) * Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = ClimbTimeBase(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Fraction = (ClimbIndex - 10.0) / 0.5
                ' Example: ClimbIndex 10.1 gives Fraction 0.2, so Time is 3.45 + 0.15 × 0.2 =
                ' 3.48.
                Time = ClimbTimeBase(20) - ((ClimbTimeBase(20) - ClimbTimeBase(21)) * Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = ClimbTimeBase(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Fraction = (ClimbIndex - 10.5) / 0.5
                Time = ClimbTimeBase(21) - ((ClimbTimeBase(21) - ClimbTimeBase(22)) * Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = ClimbTimeBase(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Fraction = (ClimbIndex - 11.0) / 0.5
                ' Example: ClimbIndex 11.3 gives Fraction 0.6, so Time is 3.75 + 0.18 × 0.6 =
                ' 3.858.
                Time = ClimbTimeBase(22) - ((ClimbTimeBase(22) - ClimbTimeBase(23)) * Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = ClimbTimeBase(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Fraction = (ClimbIndex - 11.5) / 0.5
                ' Example: ClimbIndex 11.9 gives Fraction 0.8, so Time is 3.93 + 0.17 × 0.8 =
                ' 4.066. This is the last open gap before the top row.
                Time = ClimbTimeBase(23) - ((ClimbTimeBase(23) - ClimbTimeBase(24)) * Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Row 24 is the last row. A ClimbIndex above 12 matches no branch and leaves Time
                ' at 0.
                Time = ClimbTimeBase(24)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' This is the drag fraction between the base column at 0 and DI_0 at 50. Example:
            ' DragIndex 20 gives 0.4. The same value is used by every climb branch in this block.
            Fraction = (DragIndex - 0) / 50
            ' Both columns hold 0 in row 0, so no drag blend is needed here.
            If ClimbIndex = 0 Then
                ' Fraction has already been set for this block but is not read in this branch. The
                ' result is 0 both before and after the temperature step, since scaling 0 leaves
                ' 0.
                Time = ClimbTimeBase(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Interpolate takes these arguments in order: the lower climb breakpoint, the 0.5
                ' row spacing, ClimbIndex, then four table corners, then the drag Fraction. The
                ' corners are the lower row at lower drag, the lower row at higher drag, the upper
                ' row at lower drag, and the upper row at higher drag. Every call in the
                ' between-column blocks keeps this corner order, so keep it when adding rows or
                ' columns.
                Time = Interpolate(0, 0.5, ClimbIndex, ClimbTimeBase(0), DI_0(0), _
                                   ClimbTimeBase(1), DI_0(1), Fraction)
            ElseIf ClimbIndex = 0.5 Then
                ' On an exact climb row, only drag varies, so this is a plain line between the two
                ' columns. Example: ClimbIndex 0.5 with DragIndex 20 gives 0.15 + (0.2 − 0.15) ×
                ' 0.4 = 0.17.
                Time = ClimbTimeBase(1) + ((DI_0(1) - ClimbTimeBase(1)) * Fraction)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' In every gap branch, the first argument equals the lower breakpoint tested just
                ' above it, and the two rows passed are that breakpoint's row and the next one. If
                ' these fall out of step, the blend reads the wrong rows and raises no error.
                Time = Interpolate(0.5, 0.5, ClimbIndex, ClimbTimeBase(1), DI_0(1), _
                                   ClimbTimeBase(2), DI_0(2), Fraction)
            ElseIf ClimbIndex = 1.0 Then
                ' Example: ClimbIndex 1.0 with DragIndex 10 gives Fraction 0.2, so Time is 0.3 +
                ' (0.4 − 0.3) × 0.2 = 0.32.
                Time = ClimbTimeBase(2) + ((DI_0(2) - ClimbTimeBase(2)) * Fraction)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time = Interpolate(1.0, 0.5, ClimbIndex, ClimbTimeBase(2), DI_0(2), _
                                   ClimbTimeBase(3), DI_0(3), Fraction)
            ElseIf ClimbIndex = 1.5 Then
                ' Example: ClimbIndex 1.5 with DragIndex 40 gives Fraction 0.8, so Time is 0.5 +
                ' 0.1 × 0.8 = 0.58.
                Time = ClimbTimeBase(3) + ((DI_0(3) - ClimbTimeBase(3)) * Fraction)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Time = Interpolate(1.5, 0.5, ClimbIndex, ClimbTimeBase(3), DI_0(3), _
                                   ClimbTimeBase(4), DI_0(4), Fraction)
            ElseIf ClimbIndex = 2.0 Then
                ' Example: ClimbIndex 2.0 with DragIndex 25 gives Fraction 0.5, so Time is 0.7 +
                ' 0.1 × 0.5 = 0.75.
                Time = ClimbTimeBase(4) + ((DI_0(4) - ClimbTimeBase(4)) * Fraction)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time = Interpolate(2.0, 0.5, ClimbIndex, ClimbTimeBase(4), DI_0(4), _
                                   ClimbTimeBase(5), DI_0(5), Fraction)
            ElseIf ClimbIndex = 2.5 Then
                ' Example: ClimbIndex 2.5 with DragIndex 30 gives Fraction 0.6, so Time is 0.88 +
                ' 0.11 × 0.6 = 0.946.
                Time = ClimbTimeBase(5) + ((DI_0(5) - ClimbTimeBase(5)) * Fraction)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Time = Interpolate(2.5, 0.5, ClimbIndex, ClimbTimeBase(5), DI_0(5), _
                                   ClimbTimeBase(6), DI_0(6), Fraction)
            ElseIf ClimbIndex = 3.0 Then
                ' Example: ClimbIndex 3.0 with DragIndex 20 gives Fraction 0.4, so Time is 1.05 +
                ' 0.15 × 0.4 = 1.11.
                Time = ClimbTimeBase(6) + ((DI_0(6) - ClimbTimeBase(6)) * Fraction)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Time = Interpolate(3.0, 0.5, ClimbIndex, ClimbTimeBase(6), DI_0(6), _
                                   ClimbTimeBase(7), DI_0(7), Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = ClimbTimeBase(7) + ((DI_0(7) - ClimbTimeBase(7)) * Fraction)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Time = Interpolate(3.5, 0.5, ClimbIndex, ClimbTimeBase(7), DI_0(7), _
                                   ClimbTimeBase(8), DI_0(8), Fraction)
            ElseIf ClimbIndex = 4.0 Then
                ' Example: ClimbIndex 4.0 with DragIndex 45 gives Fraction 0.9, so Time is 1.4 +
                ' 0.2 × 0.9 = 1.58.
                Time = ClimbTimeBase(8) + ((DI_0(8) - ClimbTimeBase(8)) * Fraction)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Time = Interpolate(4.0, 0.5, ClimbIndex, ClimbTimeBase(8), DI_0(8), _
                                   ClimbTimeBase(9), DI_0(9), Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = ClimbTimeBase(9) + ((DI_0(9) - ClimbTimeBase(9)) * Fraction)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Time = Interpolate(4.5, 0.5, ClimbIndex, ClimbTimeBase(9), DI_0(9), _
                                   ClimbTimeBase(10), DI_0(10), Fraction)
            ElseIf ClimbIndex = 5.0 Then
                ' Example: ClimbIndex 5.0 with DragIndex 5 gives Fraction 0.1, so Time is 1.75 +
                ' 0.15 × 0.1 = 1.765.
                Time = ClimbTimeBase(10) + ((DI_0(10) - ClimbTimeBase(10)) * Fraction)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Time = Interpolate(5.0, 0.5, ClimbIndex, ClimbTimeBase(10), DI_0(10), _
                                   ClimbTimeBase(11), DI_0(11), Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = ClimbTimeBase(11) + ((DI_0(11) - ClimbTimeBase(11)) * Fraction)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Time = Interpolate(5.5, 0.5, ClimbIndex, ClimbTimeBase(11), DI_0(11), _
                                   ClimbTimeBase(12), DI_0(12), Fraction)
            ElseIf ClimbIndex = 6.0 Then
                ' Example: ClimbIndex 6.0 with DragIndex 25 gives Fraction 0.5, so Time is 2.1 +
                ' 0.2 × 0.5 = 2.2.
                Time = ClimbTimeBase(12) + ((DI_0(12) - ClimbTimeBase(12)) * Fraction)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Time = Interpolate(6.0, 0.5, ClimbIndex, ClimbTimeBase(12), DI_0(12), _
                                   ClimbTimeBase(13), DI_0(13), Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = ClimbTimeBase(13) + ((DI_0(13) - ClimbTimeBase(13)) * Fraction)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Time = Interpolate(6.5, 0.5, ClimbIndex, ClimbTimeBase(13), DI_0(13), _
                                   ClimbTimeBase(14), DI_0(14), Fraction)
            ElseIf ClimbIndex = 7.0 Then
                ' Example: ClimbIndex 7.0 with DragIndex 40 gives Fraction 0.8, so Time is 2.4 +
                ' 0.3 × 0.8 = 2.64.
                Time = ClimbTimeBase(14) + ((DI_0(14) - ClimbTimeBase(14)) * Fraction)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Time = Interpolate(7.0, 0.5, ClimbIndex, ClimbTimeBase(14), DI_0(14), _
                                   ClimbTimeBase(15), DI_0(15), Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = ClimbTimeBase(15) + ((DI_0(15) - ClimbTimeBase(15)) * Fraction)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Time = Interpolate(7.5, 0.5, ClimbIndex, ClimbTimeBase(15), DI_0(15), _
                                   ClimbTimeBase(16), DI_0(16), Fraction)
            ElseIf ClimbIndex = 8.0 Then
                ' Example: ClimbIndex 8.0 with DragIndex 10 gives Fraction 0.2, so Time is 2.7 +
                ' 0.4 × 0.2 = 2.78.
                Time = ClimbTimeBase(16) + ((DI_0(16) - ClimbTimeBase(16)) * Fraction)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Time = Interpolate(8.0, 0.5, ClimbIndex, ClimbTimeBase(16), DI_0(16), _
                                   ClimbTimeBase(17), DI_0(17), Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = ClimbTimeBase(17) + ((DI_0(17) - ClimbTimeBase(17)) * Fraction)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Time = Interpolate(8.5, 0.5, ClimbIndex, ClimbTimeBase(17), DI_0(17), _
                                   ClimbTimeBase(18), DI_0(18), Fraction)
            ElseIf ClimbIndex = 9.0 Then
                ' Example: ClimbIndex 9.0 with DragIndex 35 gives Fraction 0.7, so Time is 3.1 +
                ' 0.4 × 0.7 = 3.38.
                Time = ClimbTimeBase(18) + ((DI_0(18) - ClimbTimeBase(18)) * Fraction)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Time = Interpolate(9.0, 0.5, ClimbIndex, ClimbTimeBase(18), DI_0(18), _
                                   ClimbTimeBase(19), DI_0(19), Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = ClimbTimeBase(19) + ((DI_0(19) - ClimbTimeBase(19)) * Fraction)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Time = Interpolate(9.5, 0.5, ClimbIndex, ClimbTimeBase(19), DI_0(19), _
                                   ClimbTimeBase(20), DI_0(20), Fraction)
            ElseIf ClimbIndex = 10.0 Then
                ' Example: ClimbIndex 10.0 with DragIndex 20 gives Fraction 0.4, so Time is 3.45 +
                ' 0.55 × 0.4 = 3.67.
                Time = ClimbTimeBase(20) + ((DI_0(20) - ClimbTimeBase(20)) * Fraction)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Time = Interpolate(10.0, 0.5, ClimbIndex, ClimbTimeBase(20), DI_0(20), _
                                   ClimbTimeBase(21), DI_0(21), Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = ClimbTimeBase(21) + ((DI_0(21) - ClimbTimeBase(21)) * Fraction)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Time = Interpolate(10.5, 0.5, ClimbIndex, ClimbTimeBase(21), DI_0(21), _
                                   ClimbTimeBase(22), DI_0(22), Fraction)
            ElseIf ClimbIndex = 11.0 Then
                ' Example: ClimbIndex 11.0 with DragIndex 25 gives Fraction 0.5, so Time is 3.75 +
                ' 0.65 × 0.5 = 4.075.
                Time = ClimbTimeBase(22) + ((DI_0(22) - ClimbTimeBase(22)) * Fraction)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Time = Interpolate(11.0, 0.5, ClimbIndex, ClimbTimeBase(22), DI_0(22), _
                                   ClimbTimeBase(23), DI_0(23), Fraction)
            ElseIf ClimbIndex = 11.5 Then
                ' Example: ClimbIndex 11.5 with DragIndex 30 gives Fraction 0.6, so Time is 3.93 +
                ' 0.71 × 0.6 = 4.356.
                Time = ClimbTimeBase(23) + ((DI_0(23) - ClimbTimeBase(23)) * Fraction)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ' This gap uses rows 23 and 24. A further gap above 12.0 would need a row 25,
                ' which none of the tables have.
                Time = Interpolate(11.5, 0.5, ClimbIndex, ClimbTimeBase(23), DI_0(23), _
                                   ClimbTimeBase(24), DI_0(24), Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' This is the top climb row for this block. A ClimbIndex above 12 leaves Time at
                ' 0.
                Time = ClimbTimeBase(24) + ((DI_0(24) - ClimbTimeBase(24)) * Fraction)
            End If
        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads only DI_0, with straight-line interpolation between climb
            ' rows.
            If ClimbIndex = 0 Then
                ' As DragIndex approaches 50 from below, Fraction in the 0 to 50 block approaches
                ' 1, and its on-row results approach these DI_0 values. The exact-50 case
                ' therefore continues the neighbouring blend without a jump.
                Time = DI_0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Fraction = (ClimbIndex - 0) / 0.5
                ' Example: ClimbIndex 0.25 gives f = 0.5 and Time 0 − (0 − 0.2) × 0.5 = 0.1.
                Time = DI_0(0) - ((DI_0(0) - DI_0(1)) * Fraction)
            ElseIf ClimbIndex = 0.5 Then
                Time = DI_0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Fraction = (ClimbIndex - 0.5) / 0.5
                ' Example: ClimbIndex 0.8 gives Fraction 0.6, so Time is 0.2 + 0.2 × 0.6 = 0.32.
                ' This agrees with the 0.4 × ClimbIndex rule for the lowest DI_0 rows.
                Time = DI_0(1) - ((DI_0(1) - DI_0(2)) * Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_0(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Fraction = (ClimbIndex - 1.0) / 0.5
                Time = DI_0(2) - ((DI_0(2) - DI_0(3)) * Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Fraction = (ClimbIndex - 1.5) / 0.5
                Time = DI_0(3) - ((DI_0(3) - DI_0(4)) * Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = DI_0(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Fraction = (ClimbIndex - 2.0) / 0.5
                ' Example: ClimbIndex 2.3 gives Fraction 0.6, so Time is 0.8 + 0.19 × 0.6 = 0.914.
                Time = DI_0(4) - ((DI_0(4) - DI_0(5)) * Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Fraction = (ClimbIndex - 2.5) / 0.5
                Time = DI_0(5) - ((DI_0(5) - DI_0(6)) * Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = DI_0(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Fraction = (ClimbIndex - 3.0) / 0.5
                ' Example: ClimbIndex 3.1 gives Fraction 0.2, so Time is 1.2 + 0.16 × 0.2 = 1.232.
                Time = DI_0(6) - ((DI_0(6) - DI_0(7)) * Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Fraction = (ClimbIndex - 3.5) / 0.5
                Time = DI_0(7) - ((DI_0(7) - DI_0(8)) * Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_0(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Fraction = (ClimbIndex - 4.0) / 0.5
                Time = DI_0(8) - ((DI_0(8) - DI_0(9)) * Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Fraction = (ClimbIndex - 4.5) / 0.5
                ' Example: ClimbIndex 4.6 gives Fraction 0.2, so Time is 1.74 + 0.16 × 0.2 =
                ' 1.772.
                Time = DI_0(9) - ((DI_0(9) - DI_0(10)) * Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = DI_0(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Fraction = (ClimbIndex - 5.0) / 0.5
                Time = DI_0(10) - ((DI_0(10) - DI_0(11)) * Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Fraction = (ClimbIndex - 5.5) / 0.5
                Time = DI_0(11) - ((DI_0(11) - DI_0(12)) * Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_0(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Fraction = (ClimbIndex - 6.0) / 0.5
                ' Example: ClimbIndex 6.4 gives Fraction 0.8, so Time is 2.3 + 0.19 × 0.8 = 2.452.
                Time = DI_0(12) - ((DI_0(12) - DI_0(13)) * Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Fraction = (ClimbIndex - 6.5) / 0.5
                Time = DI_0(13) - ((DI_0(13) - DI_0(14)) * Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_0(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Fraction = (ClimbIndex - 7.0) / 0.5
                Time = DI_0(14) - ((DI_0(14) - DI_0(15)) * Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Fraction = (ClimbIndex - 7.5) / 0.5
                ' Example: ClimbIndex 7.75 gives Fraction 0.5, so Time is 2.86 + 0.24 × 0.5 =
                ' 2.98.
                Time = DI_0(15) - ((DI_0(15) - DI_0(16)) * Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_0(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Fraction = (ClimbIndex - 8.0) / 0.5
                Time = DI_0(16) - ((DI_0(16) - DI_0(17)) * Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Fraction = (ClimbIndex - 8.5) / 0.5
                Time = DI_0(17) - ((DI_0(17) - DI_0(18)) * Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_0(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Fraction = (ClimbIndex - 9.0) / 0.5
                Time = DI_0(18) - ((DI_0(18) - DI_0(19)) * Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Fraction = (ClimbIndex - 9.5) / 0.5
                ' Example: ClimbIndex 9.6 gives Fraction 0.2, so Time is 3.75 + 0.25 × 0.2 = 3.8.
                Time = DI_0(19) - ((DI_0(19) - DI_0(20)) * Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = DI_0(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Fraction = (ClimbIndex - 10.0) / 0.5
                Time = DI_0(20) - ((DI_0(20) - DI_0(21)) * Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Fraction = (ClimbIndex - 10.5) / 0.5
                Time = DI_0(21) - ((DI_0(21) - DI_0(22)) * Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_0(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Fraction = (ClimbIndex - 11.0) / 0.5
                ' Example: ClimbIndex 11.25 gives Fraction 0.5, so Time is 4.4 + 0.24 × 0.5 =
                ' 4.52.
                Time = DI_0(22) - ((DI_0(22) - DI_0(23)) * Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Fraction = (ClimbIndex - 11.5) / 0.5
                Time = DI_0(23) - ((DI_0(23) - DI_0(24)) * Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 gives 4.9. With ISA_Dev +5 that becomes 4.9 + 0.049 ×
                ' 10.65 = 5.42185.
                Time = DI_0(24)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' This is the drag fraction between DI_0 at 50 and DI_50 at 100. Example: DragIndex 75
            ' gives 0.5.
            Fraction = (DragIndex - 50) / 50
            ' As DragIndex approaches 50 from above, Fraction approaches 0 and the on-row results
            ' here approach DI_0. This block therefore meets the exact-50 block from the other
            ' side.
            If ClimbIndex = 0 Then
                ' ClimbIndex 0 reads DI_0(0), not DI_50(0). Both are 0, so the drag fraction has
                ' no effect on this branch.
                Time = DI_0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Corners come from DI_0 as the lower drag and DI_50 as the higher drag, in the
                ' order Interpolate expects.
                Time = Interpolate(0, 0.5, ClimbIndex, DI_0(0), DI_50(0), _
                                   DI_0(1), DI_50(1), Fraction)
            ElseIf ClimbIndex = 0.5 Then
                ' Example: ClimbIndex 0.5 with DragIndex 75 gives 0.2 + (0.25 − 0.2) × 0.5 =
                ' 0.225.
                Time = DI_0(1) + ((DI_50(1) - DI_0(1)) * Fraction)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' For the 0.5 to 1.0 gap the four corners passed are 0.2, 0.25, 0.4 and 0.5, in
                ' the corner order the earlier note describes.
                Time = Interpolate(0.5, 0.5, ClimbIndex, DI_0(1), DI_50(1), _
                                   DI_0(2), DI_50(2), Fraction)
            ElseIf ClimbIndex = 1.0 Then
                ' Example: ClimbIndex 1.0 with DragIndex 60 gives Fraction 0.2, so Time is 0.4 +
                ' 0.1 × 0.2 = 0.42.
                Time = DI_0(2) + ((DI_50(2) - DI_0(2)) * Fraction)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time = Interpolate(1.0, 0.5, ClimbIndex, DI_0(2), DI_50(2), _
                                   DI_0(3), DI_50(3), Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_0(3) + ((DI_50(3) - DI_0(3)) * Fraction)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Time = Interpolate(1.5, 0.5, ClimbIndex, DI_0(3), DI_50(3), _
                                   DI_0(4), DI_50(4), Fraction)
            ElseIf ClimbIndex = 2.0 Then
                ' Example: ClimbIndex 2.0 with DragIndex 90 gives Fraction 0.8, so Time is 0.8 +
                ' 0.1 × 0.8 = 0.88.
                Time = DI_0(4) + ((DI_50(4) - DI_0(4)) * Fraction)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time = Interpolate(2.0, 0.5, ClimbIndex, DI_0(4), DI_50(4), _
                                   DI_0(5), DI_50(5), Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_0(5) + ((DI_50(5) - DI_0(5)) * Fraction)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Time = Interpolate(2.5, 0.5, ClimbIndex, DI_0(5), DI_50(5), _
                                   DI_0(6), DI_50(6), Fraction)
            ElseIf ClimbIndex = 3.0 Then
                ' Example: ClimbIndex 3.0 with DragIndex 75 gives Fraction 0.5, so Time is 1.2 +
                ' 0.1 × 0.5 = 1.25.
                Time = DI_0(6) + ((DI_50(6) - DI_0(6)) * Fraction)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Time = Interpolate(3.0, 0.5, ClimbIndex, DI_0(6), DI_50(6), _
                                   DI_0(7), DI_50(7), Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_0(7) + ((DI_50(7) - DI_0(7)) * Fraction)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Time = Interpolate(3.5, 0.5, ClimbIndex, DI_0(7), DI_50(7), _
                                   DI_0(8), DI_50(8), Fraction)
            ElseIf ClimbIndex = 4.0 Then
                ' Example: ClimbIndex 4.0 with DragIndex 70 gives Fraction 0.4, so Time is 1.6 +
                ' 0.1 × 0.4 = 1.64.
                Time = DI_0(8) + ((DI_50(8) - DI_0(8)) * Fraction)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Time = Interpolate(4.0, 0.5, ClimbIndex, DI_0(8), DI_50(8), _
                                   DI_0(9), DI_50(9), Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_0(9) + ((DI_50(9) - DI_0(9)) * Fraction)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Time = Interpolate(4.5, 0.5, ClimbIndex, DI_0(9), DI_50(9), _
                                   DI_0(10), DI_50(10), Fraction)
            ElseIf ClimbIndex = 5.0 Then
                ' Example: ClimbIndex 5.0 with DragIndex 80 gives Fraction 0.6, so Time is 1.9 +
                ' 0.2 × 0.6 = 2.02.
                Time = DI_0(10) + ((DI_50(10) - DI_0(10)) * Fraction)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Time = Interpolate(5.0, 0.5, ClimbIndex, DI_0(10), DI_50(10), _
                                   DI_0(11), DI_50(11), Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_0(11) + ((DI_50(11) - DI_0(11)) * Fraction)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Time = Interpolate(5.5, 0.5, ClimbIndex, DI_0(11), DI_50(11), _
                                   DI_0(12), DI_50(12), Fraction)
            ElseIf ClimbIndex = 6.0 Then
                ' Example: ClimbIndex 6.0 with DragIndex 55 gives Fraction 0.1, so Time is 2.3 +
                ' 0.2 × 0.1 = 2.32.
                Time = DI_0(12) + ((DI_50(12) - DI_0(12)) * Fraction)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Time = Interpolate(6.0, 0.5, ClimbIndex, DI_0(12), DI_50(12), _
                                   DI_0(13), DI_50(13), Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_0(13) + ((DI_50(13) - DI_0(13)) * Fraction)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Time = Interpolate(6.5, 0.5, ClimbIndex, DI_0(13), DI_50(13), _
                                   DI_0(14), DI_50(14), Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_0(14) + ((DI_50(14) - DI_0(14)) * Fraction)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Time = Interpolate(7.0, 0.5, ClimbIndex, DI_0(14), DI_50(14), _
                                   DI_0(15), DI_50(15), Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_0(15) + ((DI_50(15) - DI_0(15)) * Fraction)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Time = Interpolate(7.5, 0.5, ClimbIndex, DI_0(15), DI_50(15), _
                                   DI_0(16), DI_50(16), Fraction)
            ElseIf ClimbIndex = 8.0 Then
                ' Example: ClimbIndex 8.0 with DragIndex 75 gives Fraction 0.5, so Time is 3.1 +
                ' 0.3 × 0.5 = 3.25.
                Time = DI_0(16) + ((DI_50(16) - DI_0(16)) * Fraction)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Time = Interpolate(8.0, 0.5, ClimbIndex, DI_0(16), DI_50(16), _
                                   DI_0(17), DI_50(17), Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_0(17) + ((DI_50(17) - DI_0(17)) * Fraction)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Time = Interpolate(8.5, 0.5, ClimbIndex, DI_0(17), DI_50(17), _
                                   DI_0(18), DI_50(18), Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_0(18) + ((DI_50(18) - DI_0(18)) * Fraction)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Time = Interpolate(9.0, 0.5, ClimbIndex, DI_0(18), DI_50(18), _
                                   DI_0(19), DI_50(19), Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_0(19) + ((DI_50(19) - DI_0(19)) * Fraction)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Time = Interpolate(9.5, 0.5, ClimbIndex, DI_0(19), DI_50(19), _
                                   DI_0(20), DI_50(20), Fraction)
            ElseIf ClimbIndex = 10.0 Then
                ' Example: ClimbIndex 10.0 with DragIndex 90 gives Fraction 0.8, so Time is 4 +
                ' 0.5 × 0.8 = 4.4.
                Time = DI_0(20) + ((DI_50(20) - DI_0(20)) * Fraction)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Time = Interpolate(10.0, 0.5, ClimbIndex, DI_0(20), DI_50(20), _
                                   DI_0(21), DI_50(21), Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_0(21) + ((DI_50(21) - DI_0(21)) * Fraction)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Time = Interpolate(10.5, 0.5, ClimbIndex, DI_0(21), DI_50(21), _
                                   DI_0(22), DI_50(22), Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_0(22) + ((DI_50(22) - DI_0(22)) * Fraction)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Time = Interpolate(11.0, 0.5, ClimbIndex, DI_0(22), DI_50(22), _
                                   DI_0(23), DI_50(23), Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_0(23) + ((DI_50(23) - DI_0(23)) * Fraction)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Time = Interpolate(11.5, 0.5, ClimbIndex, DI_0(23), DI_50(23), _
                                   DI_0(24), DI_50(24), Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 with DragIndex 75 gives Fraction 0.5, so Time is 4.9 +
                ' 0.7 × 0.5 = 5.25.
                Time = DI_0(24) + ((DI_50(24) - DI_0(24)) * Fraction)
            End If
        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads only DI_50.
            If ClimbIndex = 0 Then
                ' The on-row results of the 50 to 100 block approach DI_50 as DragIndex approaches
                ' 100 from below. The 100 to 150 block starts from DI_50 at Fraction 0, so both
                ' sides meet these values.
                Time = DI_50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Fraction = (ClimbIndex - 0) / 0.5
                Time = DI_50(0) - ((DI_50(0) - DI_50(1)) * Fraction)
            ElseIf ClimbIndex = 0.5 Then
                Time = DI_50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Fraction = (ClimbIndex - 0.5) / 0.5
                ' Example: ClimbIndex 0.75 gives f = 0.5 and Time 0.25 − (0.25 − 0.5) × 0.5 =
                ' 0.375.
                Time = DI_50(1) - ((DI_50(1) - DI_50(2)) * Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_50(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Fraction = (ClimbIndex - 1.0) / 0.5
                ' Example: ClimbIndex 1.3 gives Fraction 0.6, so Time is 0.5 + 0.2 × 0.6 = 0.62.
                ' This agrees with the 0.4 × ClimbIndex + 0.1 rule for DI_50 rows 2 to 12.
                Time = DI_50(2) - ((DI_50(2) - DI_50(3)) * Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Fraction = (ClimbIndex - 1.5) / 0.5
                Time = DI_50(3) - ((DI_50(3) - DI_50(4)) * Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = DI_50(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Fraction = (ClimbIndex - 2.0) / 0.5
                Time = DI_50(4) - ((DI_50(4) - DI_50(5)) * Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Fraction = (ClimbIndex - 2.5) / 0.5
                Time = DI_50(5) - ((DI_50(5) - DI_50(6)) * Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = DI_50(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Fraction = (ClimbIndex - 3.0) / 0.5
                Time = DI_50(6) - ((DI_50(6) - DI_50(7)) * Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Fraction = (ClimbIndex - 3.5) / 0.5
                ' Example: ClimbIndex 3.9 gives Fraction 0.8, so Time is 1.5 + 0.2 × 0.8 = 1.66.
                Time = DI_50(7) - ((DI_50(7) - DI_50(8)) * Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_50(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Fraction = (ClimbIndex - 4.0) / 0.5
                Time = DI_50(8) - ((DI_50(8) - DI_50(9)) * Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Fraction = (ClimbIndex - 4.5) / 0.5
                Time = DI_50(9) - ((DI_50(9) - DI_50(10)) * Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = DI_50(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Fraction = (ClimbIndex - 5.0) / 0.5
                Time = DI_50(10) - ((DI_50(10) - DI_50(11)) * Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Fraction = (ClimbIndex - 5.5) / 0.5
                Time = DI_50(11) - ((DI_50(11) - DI_50(12)) * Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_50(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Fraction = (ClimbIndex - 6.0) / 0.5
                ' Example: ClimbIndex 6.2 gives Fraction 0.4, so Time is 2.5 + 0.23 × 0.4 = 2.592.
                Time = DI_50(12) - ((DI_50(12) - DI_50(13)) * Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Fraction = (ClimbIndex - 6.5) / 0.5
                Time = DI_50(13) - ((DI_50(13) - DI_50(14)) * Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_50(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Fraction = (ClimbIndex - 7.0) / 0.5
                Time = DI_50(14) - ((DI_50(14) - DI_50(15)) * Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Fraction = (ClimbIndex - 7.5) / 0.5
                Time = DI_50(15) - ((DI_50(15) - DI_50(16)) * Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_50(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Fraction = (ClimbIndex - 8.0) / 0.5
                ' Example: ClimbIndex 8.4 gives Fraction 0.8, so Time is 3.4 + 0.28 × 0.8 = 3.624.
                Time = DI_50(16) - ((DI_50(16) - DI_50(17)) * Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Fraction = (ClimbIndex - 8.5) / 0.5
                Time = DI_50(17) - ((DI_50(17) - DI_50(18)) * Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_50(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Fraction = (ClimbIndex - 9.0) / 0.5
                Time = DI_50(18) - ((DI_50(18) - DI_50(19)) * Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Fraction = (ClimbIndex - 9.5) / 0.5
                Time = DI_50(19) - ((DI_50(19) - DI_50(20)) * Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = DI_50(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Fraction = (ClimbIndex - 10.0) / 0.5
                Time = DI_50(20) - ((DI_50(20) - DI_50(21)) * Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Fraction = (ClimbIndex - 10.5) / 0.5
                ' Example: ClimbIndex 10.75 gives Fraction 0.5, so Time is 4.8 + 0.3 × 0.5 = 4.95.
                Time = DI_50(21) - ((DI_50(21) - DI_50(22)) * Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_50(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Fraction = (ClimbIndex - 11.0) / 0.5
                Time = DI_50(22) - ((DI_50(22) - DI_50(23)) * Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Fraction = (ClimbIndex - 11.5) / 0.5
                Time = DI_50(23) - ((DI_50(23) - DI_50(24)) * Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 gives 5.6. With ISA_Dev -15 that becomes 5.6 + 0.056 ×
                ' (0.67 × -15) = 5.6 − 0.5628 = 5.0372.
                Time = DI_50(24)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' This is the drag fraction between DI_50 at 100 and DI_100 at 150. Example: DragIndex
            ' 125 gives 0.5.
            Fraction = (DragIndex - 100) / 50
            ' ClimbIndex 0 reads DI_50(0), the lower-drag column of this block. The value is 0, so
            ' Fraction does not matter here.
            If ClimbIndex = 0 Then
                Time = DI_50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The line break falls after DI_50(1) rather than after the second corner, but the
                ' argument order is unchanged: lower row at lower drag, lower row at higher drag,
                ' upper row at lower drag, then upper row at higher drag.
                Time = Interpolate(0, 0.5, ClimbIndex, DI_50(0), DI_100(0), DI_50(1), _
                                   DI_100(1), Fraction)
            ElseIf ClimbIndex = 0.5 Then
                Time = DI_50(1) + ((DI_100(1) - DI_50(1)) * Fraction)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Time = Interpolate(0.5, 0.5, ClimbIndex, DI_50(1), DI_100(1), _
                                   DI_50(2), DI_100(2), Fraction)
            ElseIf ClimbIndex = 1.0 Then
                ' Example: ClimbIndex 1.0 with DragIndex 125 gives 0.5 + (0.6 − 0.5) × 0.5 = 0.55.
                Time = DI_50(2) + ((DI_100(2) - DI_50(2)) * Fraction)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time = Interpolate(1.0, 0.5, ClimbIndex, DI_50(2), DI_100(2), _
                                   DI_50(3), DI_100(3), Fraction)
            ElseIf ClimbIndex = 1.5 Then
                ' Example: ClimbIndex 1.5 with DragIndex 110 gives Fraction 0.2, so Time is 0.7 +
                ' 0.1 × 0.2 = 0.72.
                Time = DI_50(3) + ((DI_100(3) - DI_50(3)) * Fraction)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Time = Interpolate(1.5, 0.5, ClimbIndex, DI_50(3), DI_100(3), _
                                   DI_50(4), DI_100(4), Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = DI_50(4) + ((DI_100(4) - DI_50(4)) * Fraction)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time = Interpolate(2.0, 0.5, ClimbIndex, DI_50(4), DI_100(4), _
                                   DI_50(5), DI_100(5), Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_50(5) + ((DI_100(5) - DI_50(5)) * Fraction)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Time = Interpolate(2.5, 0.5, ClimbIndex, DI_50(5), DI_100(5), _
                                   DI_50(6), DI_100(6), Fraction)
            ElseIf ClimbIndex = 3.0 Then
                ' Example: ClimbIndex 3.0 with DragIndex 140 gives Fraction 0.8, so Time is 1.3 +
                ' 0.2 × 0.8 = 1.46.
                Time = DI_50(6) + ((DI_100(6) - DI_50(6)) * Fraction)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Time = Interpolate(3.0, 0.5, ClimbIndex, DI_50(6), DI_100(6), _
                                   DI_50(7), DI_100(7), Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_50(7) + ((DI_100(7) - DI_50(7)) * Fraction)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Time = Interpolate(3.5, 0.5, ClimbIndex, DI_50(7), DI_100(7), _
                                   DI_50(8), DI_100(8), Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_50(8) + ((DI_100(8) - DI_50(8)) * Fraction)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Time = Interpolate(4.0, 0.5, ClimbIndex, DI_50(8), DI_100(8), _
                                   DI_50(9), DI_100(9), Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_50(9) + ((DI_100(9) - DI_50(9)) * Fraction)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Time = Interpolate(4.5, 0.5, ClimbIndex, DI_50(9), DI_100(9), _
                                   DI_50(10), DI_100(10), Fraction)
            ElseIf ClimbIndex = 5.0 Then
                ' Example: ClimbIndex 5.0 with DragIndex 130 gives Fraction 0.6, so Time is 2.1 +
                ' 0.3 × 0.6 = 2.28.
                Time = DI_50(10) + ((DI_100(10) - DI_50(10)) * Fraction)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Time = Interpolate(5.0, 0.5, ClimbIndex, DI_50(10), DI_100(10), _
                                   DI_50(11), DI_100(11), Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_50(11) + ((DI_100(11) - DI_50(11)) * Fraction)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Time = Interpolate(5.5, 0.5, ClimbIndex, DI_50(11), DI_100(11), _
                                   DI_50(12), DI_100(12), Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_50(12) + ((DI_100(12) - DI_50(12)) * Fraction)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Time = Interpolate(6.0, 0.5, ClimbIndex, DI_50(12), DI_100(12), _
                                   DI_50(13), DI_100(13), Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_50(13) + ((DI_100(13) - DI_50(13)) * Fraction)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Time = Interpolate(6.5, 0.5, ClimbIndex, DI_50(13), DI_100(13), _
                                   DI_50(14), DI_100(14), Fraction)
            ElseIf ClimbIndex = 7.0 Then
                ' Example: ClimbIndex 7.0 with DragIndex 125 gives Fraction 0.5, so Time is 2.95 +
                ' 0.45 × 0.5 = 3.175.
                Time = DI_50(14) + ((DI_100(14) - DI_50(14)) * Fraction)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Time = Interpolate(7.0, 0.5, ClimbIndex, DI_50(14), DI_100(14), _
                                   DI_50(15), DI_100(15), Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_50(15) + ((DI_100(15) - DI_50(15)) * Fraction)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Time = Interpolate(7.5, 0.5, ClimbIndex, DI_50(15), DI_100(15), _
                                   DI_50(16), DI_100(16), Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_50(16) + ((DI_100(16) - DI_50(16)) * Fraction)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Time = Interpolate(8.0, 0.5, ClimbIndex, DI_50(16), DI_100(16), _
                                   DI_50(17), DI_100(17), Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_50(17) + ((DI_100(17) - DI_50(17)) * Fraction)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Time = Interpolate(8.5, 0.5, ClimbIndex, DI_50(17), DI_100(17), _
                                   DI_50(18), DI_100(18), Fraction)
            ElseIf ClimbIndex = 9.0 Then
                ' Example: ClimbIndex 9.0 with DragIndex 120 gives Fraction 0.4, so Time is 3.95 +
                ' 0.75 × 0.4 = 4.25.
                Time = DI_50(18) + ((DI_100(18) - DI_50(18)) * Fraction)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Time = Interpolate(9.0, 0.5, ClimbIndex, DI_50(18), DI_100(18), _
                                   DI_50(19), DI_100(19), Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_50(19) + ((DI_100(19) - DI_50(19)) * Fraction)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Time = Interpolate(9.5, 0.5, ClimbIndex, DI_50(19), DI_100(19), _
                                   DI_50(20), DI_100(20), Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = DI_50(20) + ((DI_100(20) - DI_50(20)) * Fraction)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Time = Interpolate(10.0, 0.5, ClimbIndex, DI_50(20), DI_100(20), _
                                   DI_50(21), DI_100(21), Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_50(21) + ((DI_100(21) - DI_50(21)) * Fraction)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Time = Interpolate(10.5, 0.5, ClimbIndex, DI_50(21), DI_100(21), _
                                   DI_50(22), DI_100(22), Fraction)
            ElseIf ClimbIndex = 11.0 Then
                ' Example: ClimbIndex 11.0 with DragIndex 145 gives Fraction 0.9, so Time is 5.1 +
                ' 1.3 × 0.9 = 6.27.
                Time = DI_50(22) + ((DI_100(22) - DI_50(22)) * Fraction)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Time = Interpolate(11.0, 0.5, ClimbIndex, DI_50(22), DI_100(22), _
                                   DI_50(23), DI_100(23), Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_50(23) + ((DI_100(23) - DI_50(23)) * Fraction)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Time = Interpolate(11.5, 0.5, ClimbIndex, DI_50(23), DI_100(23), _
                                   DI_50(24), DI_100(24), Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 with DragIndex 125 gives Fraction 0.5, so Time is 5.6 +
                ' 1.9 × 0.5 = 6.55. The 1.9 gap between the columns is the widest of any 50-wide
                ' blend.
                Time = DI_50(24) + ((DI_100(24) - DI_50(24)) * Fraction)
            End If
        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads only DI_100.
            If ClimbIndex = 0 Then
                ' DI_100 is reached from both neighbouring blends: at Fraction 1 in the 100 to 150
                ' block and at Fraction 0 in the 150 to 200 block.
                Time = DI_100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Fraction = (ClimbIndex - 0) / 0.5
                Time = DI_100(0) - ((DI_100(0) - DI_100(1)) * Fraction)
            ElseIf ClimbIndex = 0.5 Then
                Time = DI_100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Fraction = (ClimbIndex - 0.5) / 0.5
                ' Example: ClimbIndex 0.75 gives Fraction 0.5, so Time is 0.28 + 0.32 × 0.5 =
                ' 0.44.
                Time = DI_100(1) - ((DI_100(1) - DI_100(2)) * Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_100(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Fraction = (ClimbIndex - 1.0) / 0.5
                Time = DI_100(2) - ((DI_100(2) - DI_100(3)) * Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Fraction = (ClimbIndex - 1.5) / 0.5
                Time = DI_100(3) - ((DI_100(3) - DI_100(4)) * Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = DI_100(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Fraction = (ClimbIndex - 2.0) / 0.5
                ' Example: ClimbIndex 2.4 gives Fraction 0.8, so Time is 1.1 + 0.18 × 0.8 = 1.244.
                Time = DI_100(4) - ((DI_100(4) - DI_100(5)) * Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Fraction = (ClimbIndex - 2.5) / 0.5
                Time = DI_100(5) - ((DI_100(5) - DI_100(6)) * Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = DI_100(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Fraction = (ClimbIndex - 3.0) / 0.5
                Time = DI_100(6) - ((DI_100(6) - DI_100(7)) * Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Fraction = (ClimbIndex - 3.5) / 0.5
                ' Example: ClimbIndex 3.75 gives Fraction 0.5, so Time is 1.73 + 0.27 × 0.5 =
                ' 1.865.
                Time = DI_100(7) - ((DI_100(7) - DI_100(8)) * Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_100(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Fraction = (ClimbIndex - 4.0) / 0.5
                Time = DI_100(8) - ((DI_100(8) - DI_100(9)) * Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Fraction = (ClimbIndex - 4.5) / 0.5
                Time = DI_100(9) - ((DI_100(9) - DI_100(10)) * Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = DI_100(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Fraction = (ClimbIndex - 5.0) / 0.5
                Time = DI_100(10) - ((DI_100(10) - DI_100(11)) * Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Fraction = (ClimbIndex - 5.5) / 0.5
                Time = DI_100(11) - ((DI_100(11) - DI_100(12)) * Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_100(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Fraction = (ClimbIndex - 6.0) / 0.5
                ' Example: ClimbIndex 6.1 gives Fraction 0.2, so Time is 2.9 + 0.21 × 0.2 = 2.942.
                Time = DI_100(12) - ((DI_100(12) - DI_100(13)) * Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Fraction = (ClimbIndex - 6.5) / 0.5
                Time = DI_100(13) - ((DI_100(13) - DI_100(14)) * Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_100(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Fraction = (ClimbIndex - 7.0) / 0.5
                Time = DI_100(14) - ((DI_100(14) - DI_100(15)) * Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Fraction = (ClimbIndex - 7.5) / 0.5
                Time = DI_100(15) - ((DI_100(15) - DI_100(16)) * Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_100(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Fraction = (ClimbIndex - 8.0) / 0.5
                ' Example: ClimbIndex 8.3 gives Fraction 0.6, so Time is 4 + 0.33 × 0.6 = 4.198.
                Time = DI_100(16) - ((DI_100(16) - DI_100(17)) * Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Fraction = (ClimbIndex - 8.5) / 0.5
                Time = DI_100(17) - ((DI_100(17) - DI_100(18)) * Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_100(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Fraction = (ClimbIndex - 9.0) / 0.5
                Time = DI_100(18) - ((DI_100(18) - DI_100(19)) * Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Fraction = (ClimbIndex - 9.5) / 0.5
                Time = DI_100(19) - ((DI_100(19) - DI_100(20)) * Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = DI_100(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Fraction = (ClimbIndex - 10.0) / 0.5
                Time = DI_100(20) - ((DI_100(20) - DI_100(21)) * Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Fraction = (ClimbIndex - 10.5) / 0.5
                ' Example: ClimbIndex 10.6 gives Fraction 0.2, so Time is 5.9 + 0.5 × 0.2 = 6.0.
                Time = DI_100(21) - ((DI_100(21) - DI_100(22)) * Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_100(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Fraction = (ClimbIndex - 11.0) / 0.5
                Time = DI_100(22) - ((DI_100(22) - DI_100(23)) * Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Fraction = (ClimbIndex - 11.5) / 0.5
                ' Example: ClimbIndex 11.9 gives Fraction 0.8, so Time is 6.9 + 0.6 × 0.8 = 7.38.
                Time = DI_100(23) - ((DI_100(23) - DI_100(24)) * Fraction)
            ElseIf ClimbIndex = 12.0 Then
                Time = DI_100(24)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' This is the drag fraction between DI_100 at 150 and DI_150 at 200. Example:
            ' DragIndex 160 gives 0.2.
            Fraction = (DragIndex - 150) / 50
            ' ClimbIndex 0 reads DI_100(0). Like every row 0 it is 0, so this block returns 0
            ' there for any DragIndex.
            If ClimbIndex = 0 Then
                Time = DI_100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Time = Interpolate(0, 0.5, ClimbIndex, DI_100(0), DI_150(0), DI_100(1), _
                                   DI_150(1), Fraction)
            ElseIf ClimbIndex = 0.5 Then
                ' Example: ClimbIndex 0.5 with DragIndex 175 gives Fraction 0.5, so Time is 0.28 +
                ' 0.02 × 0.5 = 0.29.
                Time = DI_100(1) + ((DI_150(1) - DI_100(1)) * Fraction)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Time = Interpolate(0.5, 0.5, ClimbIndex, DI_100(1), DI_150(1), DI_100(2), _
                                   DI_150(2), Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_100(2) + ((DI_150(2) - DI_100(2)) * Fraction)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time = Interpolate(1.0, 0.5, ClimbIndex, DI_100(2), DI_150(2), DI_100(3), _
                                   DI_150(3), Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_100(3) + ((DI_150(3) - DI_100(3)) * Fraction)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Time = Interpolate(1.5, 0.5, ClimbIndex, DI_100(3), DI_150(3), DI_100(4), _
                                   DI_150(4), Fraction)
            ElseIf ClimbIndex = 2.0 Then
                ' Example: ClimbIndex 2.0 with DragIndex 180 gives Fraction 0.6, so Time is 1.1 +
                ' 0.1 × 0.6 = 1.16.
                Time = DI_100(4) + ((DI_150(4) - DI_100(4)) * Fraction)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time = Interpolate(2.0, 0.5, ClimbIndex, DI_100(4), DI_150(4), DI_100(5), _
                                   DI_150(5), Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_100(5) + ((DI_150(5) - DI_100(5)) * Fraction)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Time = Interpolate(2.5, 0.5, ClimbIndex, DI_100(5), DI_150(5), DI_100(6), _
                                   DI_150(6), Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = DI_100(6) + ((DI_150(6) - DI_100(6)) * Fraction)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Time = Interpolate(3.0, 0.5, ClimbIndex, DI_100(6), DI_150(6), DI_100(7), _
                                   DI_150(7), Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_100(7) + ((DI_150(7) - DI_100(7)) * Fraction)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Time = Interpolate(3.5, 0.5, ClimbIndex, DI_100(7), DI_150(7), DI_100(8), _
                                   DI_150(8), Fraction)
            ElseIf ClimbIndex = 4.0 Then
                ' Example: ClimbIndex 4.0 with DragIndex 190 gives Fraction 0.8, so Time is 2 +
                ' 0.2 × 0.8 = 2.16.
                Time = DI_100(8) + ((DI_150(8) - DI_100(8)) * Fraction)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Time = Interpolate(4.0, 0.5, ClimbIndex, DI_100(8), DI_150(8), DI_100(9), _
                                   DI_150(9), Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_100(9) + ((DI_150(9) - DI_100(9)) * Fraction)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Time = Interpolate(4.5, 0.5, ClimbIndex, DI_100(9), DI_150(9), DI_100(10), _
                                   DI_150(10), Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = DI_100(10) + ((DI_150(10) - DI_100(10)) * Fraction)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Time = Interpolate(5.0, 0.5, ClimbIndex, DI_100(10), DI_150(10), DI_100(11), _
                                   DI_150(11), Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_100(11) + ((DI_150(11) - DI_100(11)) * Fraction)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Time = Interpolate(5.5, 0.5, ClimbIndex, DI_100(11), DI_150(11), DI_100(12), _
                                   DI_150(12), Fraction)
            ElseIf ClimbIndex = 6.0 Then
                ' Example: ClimbIndex 6.0 with DragIndex 175 gives Fraction 0.5, so Time is 2.9 +
                ' 0.3 × 0.5 = 3.05.
                Time = DI_100(12) + ((DI_150(12) - DI_100(12)) * Fraction)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Time = Interpolate(6.0, 0.5, ClimbIndex, DI_100(12), DI_150(12), DI_100(13), _
                                   DI_150(13), Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_100(13) + ((DI_150(13) - DI_100(13)) * Fraction)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Time = Interpolate(6.5, 0.5, ClimbIndex, DI_100(13), DI_150(13), DI_100(14), _
                                   DI_150(14), Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_100(14) + ((DI_150(14) - DI_100(14)) * Fraction)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Time = Interpolate(7.0, 0.5, ClimbIndex, DI_100(14), DI_150(14), DI_100(15), _
                                   DI_150(15), Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_100(15) + ((DI_150(15) - DI_100(15)) * Fraction)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Time = Interpolate(7.5, 0.5, ClimbIndex, DI_100(15), DI_150(15), DI_100(16), _
                                   DI_150(16), Fraction)
            ElseIf ClimbIndex = 8.0 Then
                ' Example: ClimbIndex 8.0 with DragIndex 155 gives Fraction 0.1, so Time is 4 +
                ' 0.5 × 0.1 = 4.05.
                Time = DI_100(16) + ((DI_150(16) - DI_100(16)) * Fraction)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Time = Interpolate(8.0, 0.5, ClimbIndex, DI_100(16), DI_150(16), DI_100(17), _
                                   DI_150(17), Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_100(17) + ((DI_150(17) - DI_100(17)) * Fraction)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Time = Interpolate(8.5, 0.5, ClimbIndex, DI_100(17), DI_150(17), DI_100(18), _
                                   DI_150(18), Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_100(18) + ((DI_150(18) - DI_100(18)) * Fraction)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Time = Interpolate(9.0, 0.5, ClimbIndex, DI_100(18), DI_150(18), DI_100(19), _
                                   DI_150(19), Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_100(19) + ((DI_150(19) - DI_100(19)) * Fraction)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Time = Interpolate(9.5, 0.5, ClimbIndex, DI_100(19), DI_150(19), DI_100(20), _
                                   DI_150(20), Fraction)
            ElseIf ClimbIndex = 10.0 Then
                ' Example: ClimbIndex 10.0 with DragIndex 170 gives Fraction 0.4, so Time is 5.5 +
                ' 1.0 × 0.4 = 5.9.
                Time = DI_100(20) + ((DI_150(20) - DI_100(20)) * Fraction)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Time = Interpolate(10.0, 0.5, ClimbIndex, DI_100(20), DI_150(20), DI_100(21), _
                                   DI_150(21), Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_100(21) + ((DI_150(21) - DI_100(21)) * Fraction)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Time = Interpolate(10.5, 0.5, ClimbIndex, DI_100(21), DI_150(21), DI_100(22), _
                                   DI_150(22), Fraction)
            ElseIf ClimbIndex = 11.0 Then
                ' Example: ClimbIndex 11.0 with DragIndex 175 gives Fraction 0.5, so Time is 6.4 +
                ' 1.3 × 0.5 = 7.05.
                Time = DI_100(22) + ((DI_150(22) - DI_100(22)) * Fraction)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Time = Interpolate(11.0, 0.5, ClimbIndex, DI_100(22), DI_150(22), DI_100(23), _
                                   DI_150(23), Fraction)
            ElseIf ClimbIndex = 11.5 Then
                ' Example: ClimbIndex 11.5 with DragIndex 190 gives Fraction 0.8, so Time is 6.9 +
                ' 0.8 × 0.8 = 7.54.
                Time = DI_100(23) + ((DI_150(23) - DI_100(23)) * Fraction)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Time = Interpolate(11.5, 0.5, ClimbIndex, DI_100(23), DI_150(23), DI_100(24), _
                                   DI_150(24), Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 with DragIndex 160 gives 7.5 + (7.7 − 7.5) × 0.2 =
                ' 7.54.
                Time = DI_100(24) + ((DI_150(24) - DI_100(24)) * Fraction)
            End If
        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads only DI_150.
            If ClimbIndex = 0 Then
                ' DI_150 is reached from both sides: at Fraction 1 in the 150 to 200 block and at
                ' Fraction 0 in the 200 to 300 block.
                Time = DI_150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Fraction = (ClimbIndex - 0) / 0.5
                Time = DI_150(0) - ((DI_150(0) - DI_150(1)) * Fraction)
            ElseIf ClimbIndex = 0.5 Then
                Time = DI_150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Fraction = (ClimbIndex - 0.5) / 0.5
                ' Example: ClimbIndex 0.9 gives Fraction 0.8, so Time is 0.3 + 0.3 × 0.8 = 0.54.
                ' This agrees with the 0.6 × ClimbIndex rule for the lowest DI_150 rows.
                Time = DI_150(1) - ((DI_150(1) - DI_150(2)) * Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_150(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Fraction = (ClimbIndex - 1.0) / 0.5
                Time = DI_150(2) - ((DI_150(2) - DI_150(3)) * Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Fraction = (ClimbIndex - 1.5) / 0.5
                Time = DI_150(3) - ((DI_150(3) - DI_150(4)) * Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = DI_150(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Fraction = (ClimbIndex - 2.0) / 0.5
                ' Example: ClimbIndex 2.2 gives Fraction 0.4, so Time is 1.2 + 0.25 × 0.4 = 1.3.
                Time = DI_150(4) - ((DI_150(4) - DI_150(5)) * Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Fraction = (ClimbIndex - 2.5) / 0.5
                Time = DI_150(5) - ((DI_150(5) - DI_150(6)) * Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = DI_150(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Fraction = (ClimbIndex - 3.0) / 0.5
                Time = DI_150(6) - ((DI_150(6) - DI_150(7)) * Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Fraction = (ClimbIndex - 3.5) / 0.5
                Time = DI_150(7) - ((DI_150(7) - DI_150(8)) * Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_150(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Fraction = (ClimbIndex - 4.0) / 0.5
                ' Example: ClimbIndex 4.1 gives Fraction 0.2, so Time is 2.2 + 0.25 × 0.2 = 2.25.
                Time = DI_150(8) - ((DI_150(8) - DI_150(9)) * Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Fraction = (ClimbIndex - 4.5) / 0.5
                Time = DI_150(9) - ((DI_150(9) - DI_150(10)) * Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = DI_150(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Fraction = (ClimbIndex - 5.0) / 0.5
                Time = DI_150(10) - ((DI_150(10) - DI_150(11)) * Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Fraction = (ClimbIndex - 5.5) / 0.5
                Time = DI_150(11) - ((DI_150(11) - DI_150(12)) * Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_150(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Fraction = (ClimbIndex - 6.0) / 0.5
                Time = DI_150(12) - ((DI_150(12) - DI_150(13)) * Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Fraction = (ClimbIndex - 6.5) / 0.5
                ' Example: ClimbIndex 6.8 gives Fraction 0.6, so Time is 3.5 + 0.3 × 0.6 = 3.68.
                Time = DI_150(13) - ((DI_150(13) - DI_150(14)) * Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_150(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Fraction = (ClimbIndex - 7.0) / 0.5
                Time = DI_150(14) - ((DI_150(14) - DI_150(15)) * Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Fraction = (ClimbIndex - 7.5) / 0.5
                Time = DI_150(15) - ((DI_150(15) - DI_150(16)) * Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_150(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Fraction = (ClimbIndex - 8.0) / 0.5
                Time = DI_150(16) - ((DI_150(16) - DI_150(17)) * Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Fraction = (ClimbIndex - 8.5) / 0.5
                ' Example: ClimbIndex 8.75 gives Fraction 0.5, so Time is 4.98 + 0.47 × 0.5 =
                ' 5.215.
                Time = DI_150(17) - ((DI_150(17) - DI_150(18)) * Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_150(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Fraction = (ClimbIndex - 9.0) / 0.5
                Time = DI_150(18) - ((DI_150(18) - DI_150(19)) * Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Fraction = (ClimbIndex - 9.5) / 0.5
                Time = DI_150(19) - ((DI_150(19) - DI_150(20)) * Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = DI_150(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Fraction = (ClimbIndex - 10.0) / 0.5
                ' Example: ClimbIndex 10.3 gives Fraction 0.6, so Time is 6.5 + 0.6 × 0.6 = 6.86.
                Time = DI_150(20) - ((DI_150(20) - DI_150(21)) * Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Fraction = (ClimbIndex - 10.5) / 0.5
                ' Example: ClimbIndex 10.9 gives Fraction 0.8, so Time is 7.1 + 0.6 × 0.8 = 7.58.
                ' This gap is the last one where the DI_150 column still rises.
                Time = DI_150(21) - ((DI_150(21) - DI_150(22)) * Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_150(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Fraction = (ClimbIndex - 11.0) / 0.5
                ' DI_150 rows 22 and 23 are both 7.7, so this gap and the next return 7.7 for any
                ' ClimbIndex.
                Time = DI_150(22) - ((DI_150(22) - DI_150(23)) * Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Fraction = (ClimbIndex - 11.5) / 0.5
                ' Rows 23 and 24 are equal, so the subtraction is 0 and Time stays 7.7 whatever
                ' Fraction is.
                Time = DI_150(23) - ((DI_150(23) - DI_150(24)) * Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 gives 7.7. With ISA_Dev +10 that becomes 7.7 + 0.077 ×
                ' 21.3 = 9.3401.
                Time = DI_150(24)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The divisor is 100, not 50, because the column after DI_150 sits at DragIndex 300.
            ' Example: DragIndex 250 gives 0.5. This block blends DI_150, read at 200, with
            ' DI_200, read at 300.
            Fraction = (DragIndex - 200) / 100
            ' ClimbIndex 0 reads DI_150(0), which is 0, so the wider 100-unit drag gap has no
            ' effect on this branch.
            If ClimbIndex = 0 Then
                Time = DI_150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Time = Interpolate(0, 0.5, ClimbIndex, DI_150(0), DI_200(0), DI_150(1), _
                                   DI_200(1), Fraction)
            ElseIf ClimbIndex = 0.5 Then
                ' Example: ClimbIndex 0.5 with DragIndex 220 gives Fraction 0.2, so Time is 0.3 +
                ' 0.08 × 0.2 = 0.316.
                Time = DI_150(1) + ((DI_200(1) - DI_150(1)) * Fraction)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Time = Interpolate(0.5, 0.5, ClimbIndex, DI_150(1), DI_200(1), DI_150(2), _
                                   DI_200(2), Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_150(2) + ((DI_200(2) - DI_150(2)) * Fraction)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time = Interpolate(1.0, 0.5, ClimbIndex, DI_150(2), DI_200(2), DI_150(3), _
                                   DI_200(3), Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_150(3) + ((DI_200(3) - DI_150(3)) * Fraction)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Time = Interpolate(1.5, 0.5, ClimbIndex, DI_150(3), DI_200(3), DI_150(4), _
                                   DI_200(4), Fraction)
            ElseIf ClimbIndex = 2.0 Then
                ' Example: ClimbIndex 2.0 with DragIndex 250 gives 1.2 + (1.5 − 1.2) × 0.5 = 1.35.
                Time = DI_150(4) + ((DI_200(4) - DI_150(4)) * Fraction)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time = Interpolate(2.0, 0.5, ClimbIndex, DI_150(4), DI_200(4), DI_150(5), _
                                   DI_200(5), Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_150(5) + ((DI_200(5) - DI_150(5)) * Fraction)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Time = Interpolate(2.5, 0.5, ClimbIndex, DI_150(5), DI_200(5), DI_150(6), _
                                   DI_200(6), Fraction)
            ElseIf ClimbIndex = 3.0 Then
                ' Example: ClimbIndex 3.0 with DragIndex 280 gives Fraction 0.8, so Time is 1.7 +
                ' 0.5 × 0.8 = 2.1.
                Time = DI_150(6) + ((DI_200(6) - DI_150(6)) * Fraction)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Time = Interpolate(3.0, 0.5, ClimbIndex, DI_150(6), DI_200(6), DI_150(7), _
                                   DI_200(7), Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_150(7) + ((DI_200(7) - DI_150(7)) * Fraction)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Time = Interpolate(3.5, 0.5, ClimbIndex, DI_150(7), DI_200(7), DI_150(8), _
                                   DI_200(8), Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_150(8) + ((DI_200(8) - DI_150(8)) * Fraction)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Time = Interpolate(4.0, 0.5, ClimbIndex, DI_150(8), DI_200(8), DI_150(9), _
                                   DI_200(9), Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_150(9) + ((DI_200(9) - DI_150(9)) * Fraction)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Time = Interpolate(4.5, 0.5, ClimbIndex, DI_150(9), DI_200(9), DI_150(10), _
                                   DI_200(10), Fraction)
            ElseIf ClimbIndex = 5.0 Then
                ' Example: ClimbIndex 5.0 with DragIndex 230 gives Fraction 0.3, so Time is 2.7 +
                ' 0.75 × 0.3 = 2.925.
                Time = DI_150(10) + ((DI_200(10) - DI_150(10)) * Fraction)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Time = Interpolate(5.0, 0.5, ClimbIndex, DI_150(10), DI_200(10), DI_150(11), _
                                   DI_200(11), Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_150(11) + ((DI_200(11) - DI_150(11)) * Fraction)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Time = Interpolate(5.5, 0.5, ClimbIndex, DI_150(11), DI_200(11), DI_150(12), _
                                   DI_200(12), Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_150(12) + ((DI_200(12) - DI_150(12)) * Fraction)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Time = Interpolate(6.0, 0.5, ClimbIndex, DI_150(12), DI_200(12), DI_150(13), _
                                   DI_200(13), Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_150(13) + ((DI_200(13) - DI_150(13)) * Fraction)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Time = Interpolate(6.5, 0.5, ClimbIndex, DI_150(13), DI_200(13), DI_150(14), _
                                   DI_200(14), Fraction)
            ElseIf ClimbIndex = 7.0 Then
                ' Example: ClimbIndex 7.0 with DragIndex 260 gives Fraction 0.6, so Time is 3.8 +
                ' 1.15 × 0.6 = 4.49.
                Time = DI_150(14) + ((DI_200(14) - DI_150(14)) * Fraction)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Time = Interpolate(7.0, 0.5, ClimbIndex, DI_150(14), DI_200(14), DI_150(15), _
                                   DI_200(15), Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_150(15) + ((DI_200(15) - DI_150(15)) * Fraction)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Time = Interpolate(7.5, 0.5, ClimbIndex, DI_150(15), DI_200(15), DI_150(16), _
                                   DI_200(16), Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_150(16) + ((DI_200(16) - DI_150(16)) * Fraction)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Time = Interpolate(8.0, 0.5, ClimbIndex, DI_150(16), DI_200(16), DI_150(17), _
                                   DI_200(17), Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_150(17) + ((DI_200(17) - DI_150(17)) * Fraction)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Time = Interpolate(8.5, 0.5, ClimbIndex, DI_150(17), DI_200(17), DI_150(18), _
                                   DI_200(18), Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_150(18) + ((DI_200(18) - DI_150(18)) * Fraction)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Time = Interpolate(9.0, 0.5, ClimbIndex, DI_150(18), DI_200(18), DI_150(19), _
                                   DI_200(19), Fraction)
            ElseIf ClimbIndex = 9.5 Then
                ' Example: ClimbIndex 9.5 with DragIndex 250 gives Fraction 0.5, so Time is 5.98 +
                ' 1.62 × 0.5 = 6.79.
                Time = DI_150(19) + ((DI_200(19) - DI_150(19)) * Fraction)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Time = Interpolate(9.5, 0.5, ClimbIndex, DI_150(19), DI_200(19), DI_150(20), _
                                   DI_200(20), Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = DI_150(20) + ((DI_200(20) - DI_150(20)) * Fraction)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Time = Interpolate(10.0, 0.5, ClimbIndex, DI_150(20), DI_200(20), DI_150(21), _
                                   DI_200(21), Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_150(21) + ((DI_200(21) - DI_150(21)) * Fraction)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Time = Interpolate(10.5, 0.5, ClimbIndex, DI_150(21), DI_200(21), DI_150(22), _
                                   DI_200(22), Fraction)
            ElseIf ClimbIndex = 11.0 Then
                ' Here DI_200 is below DI_150, so the added term is negative. ClimbIndex 11.0 with
                ' DragIndex 250 gives 7.7 + (7.6 − 7.7) × 0.5 = 7.65.
                Time = DI_150(22) + ((DI_200(22) - DI_150(22)) * Fraction)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Time = Interpolate(11.0, 0.5, ClimbIndex, DI_150(22), DI_200(22), DI_150(23), _
                                   DI_200(23), Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_150(23) + ((DI_200(23) - DI_150(23)) * Fraction)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Time = Interpolate(11.5, 0.5, ClimbIndex, DI_150(23), DI_200(23), DI_150(24), _
                                   DI_200(24), Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 with DragIndex 240 gives Fraction 0.4, so Time is 7.7 −
                ' 0.1 × 0.4 = 7.66.
                Time = DI_150(24) + ((DI_200(24) - DI_150(24)) * Fraction)
            End If
        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads only DI_200.
            If ClimbIndex = 0 Then
                ' DI_200 is reached from both sides: at Fraction 1 in the 200 to 300 block and at
                ' Fraction 0 in the 300 to 400 block.
                Time = DI_200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Fraction = (ClimbIndex - 0) / 0.5
                Time = DI_200(0) - ((DI_200(0) - DI_200(1)) * Fraction)
            ElseIf ClimbIndex = 0.5 Then
                Time = DI_200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Fraction = (ClimbIndex - 0.5) / 0.5
                ' Example: ClimbIndex 0.75 gives Fraction 0.5, so Time is 0.38 + 0.37 × 0.5 =
                ' 0.565.
                Time = DI_200(1) - ((DI_200(1) - DI_200(2)) * Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_200(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Fraction = (ClimbIndex - 1.0) / 0.5
                Time = DI_200(2) - ((DI_200(2) - DI_200(3)) * Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Fraction = (ClimbIndex - 1.5) / 0.5
                Time = DI_200(3) - ((DI_200(3) - DI_200(4)) * Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = DI_200(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Fraction = (ClimbIndex - 2.0) / 0.5
                Time = DI_200(4) - ((DI_200(4) - DI_200(5)) * Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Fraction = (ClimbIndex - 2.5) / 0.5
                ' Example: ClimbIndex 2.9 gives Fraction 0.8, so Time is 1.85 + 0.35 × 0.8 = 2.13.
                Time = DI_200(5) - ((DI_200(5) - DI_200(6)) * Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = DI_200(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Fraction = (ClimbIndex - 3.0) / 0.5
                Time = DI_200(6) - ((DI_200(6) - DI_200(7)) * Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Fraction = (ClimbIndex - 3.5) / 0.5
                Time = DI_200(7) - ((DI_200(7) - DI_200(8)) * Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_200(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Fraction = (ClimbIndex - 4.0) / 0.5
                Time = DI_200(8) - ((DI_200(8) - DI_200(9)) * Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Fraction = (ClimbIndex - 4.5) / 0.5
                ' Example: ClimbIndex 4.7 gives Fraction 0.4, so Time is 3.1 + 0.35 × 0.4 = 3.24.
                Time = DI_200(9) - ((DI_200(9) - DI_200(10)) * Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = DI_200(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Fraction = (ClimbIndex - 5.0) / 0.5
                Time = DI_200(10) - ((DI_200(10) - DI_200(11)) * Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Fraction = (ClimbIndex - 5.5) / 0.5
                Time = DI_200(11) - ((DI_200(11) - DI_200(12)) * Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_200(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Fraction = (ClimbIndex - 6.0) / 0.5
                Time = DI_200(12) - ((DI_200(12) - DI_200(13)) * Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Fraction = (ClimbIndex - 6.5) / 0.5
                ' Example: ClimbIndex 6.75 gives Fraction 0.5, so Time is 4.55 + 0.4 × 0.5 = 4.75.
                Time = DI_200(13) - ((DI_200(13) - DI_200(14)) * Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_200(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Fraction = (ClimbIndex - 7.0) / 0.5
                Time = DI_200(14) - ((DI_200(14) - DI_200(15)) * Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Fraction = (ClimbIndex - 7.5) / 0.5
                Time = DI_200(15) - ((DI_200(15) - DI_200(16)) * Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_200(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Fraction = (ClimbIndex - 8.0) / 0.5
                Time = DI_200(16) - ((DI_200(16) - DI_200(17)) * Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Fraction = (ClimbIndex - 8.5) / 0.5
                ' Example: ClimbIndex 8.9 gives Fraction 0.8, so Time is 6.45 + 0.55 × 0.8 = 6.89.
                Time = DI_200(17) - ((DI_200(17) - DI_200(18)) * Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_200(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Fraction = (ClimbIndex - 9.0) / 0.5
                ' Example: ClimbIndex 9.25 gives Fraction 0.5, so Time is 7 + 0.6 × 0.5 = 7.3.
                ' This is the last rising gap in DI_200.
                Time = DI_200(18) - ((DI_200(18) - DI_200(19)) * Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Fraction = (ClimbIndex - 9.5) / 0.5
                ' DI_200 rows 19 and up are all 7.6, so from ClimbIndex 9.5 on every gap here
                ' returns 7.6.
                Time = DI_200(19) - ((DI_200(19) - DI_200(20)) * Fraction)
            ElseIf ClimbIndex = 10.0 Then
                ' ClimbIndex 10.0 returns 7.6, the same as every other DI_200 row from 19 up.
                Time = DI_200(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Fraction = (ClimbIndex - 10.0) / 0.5
                Time = DI_200(20) - ((DI_200(20) - DI_200(21)) * Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Fraction = (ClimbIndex - 10.5) / 0.5
                Time = DI_200(21) - ((DI_200(21) - DI_200(22)) * Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_200(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Fraction = (ClimbIndex - 11.0) / 0.5
                Time = DI_200(22) - ((DI_200(22) - DI_200(23)) * Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Fraction = (ClimbIndex - 11.5) / 0.5
                Time = DI_200(23) - ((DI_200(23) - DI_200(24)) * Fraction)
            ElseIf ClimbIndex = 12.0 Then
                Time = DI_200(24)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' The divisor is again 100: DI_200 is read at 300 and DI_300 at 400. Example:
            ' DragIndex 350 gives Fraction 0.5.
            Fraction = (DragIndex - 300) / 100
            ' ClimbIndex 0 reads DI_200(0), which is 0, so this block also returns 0 at the bottom
            ' row.
            If ClimbIndex = 0 Then
                Time = DI_200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Time = Interpolate(0, 0.5, ClimbIndex, DI_200(0), DI_300(0), DI_200(1), _
                                   DI_300(1), Fraction)
            ElseIf ClimbIndex = 0.5 Then
                ' Example: ClimbIndex 0.5 with DragIndex 320 gives Fraction 0.2, so Time is 0.38 +
                ' 0.02 × 0.2 = 0.384.
                Time = DI_200(1) + ((DI_300(1) - DI_200(1)) * Fraction)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Time = Interpolate(0.5, 0.5, ClimbIndex, DI_200(1), DI_300(1), DI_200(2), _
                                   DI_300(2), Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_200(2) + ((DI_300(2) - DI_200(2)) * Fraction)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time = Interpolate(1.0, 0.5, ClimbIndex, DI_200(2), DI_300(2), DI_200(3), _
                                   DI_300(3), Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_200(3) + ((DI_300(3) - DI_200(3)) * Fraction)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Time = Interpolate(1.5, 0.5, ClimbIndex, DI_200(3), DI_300(3), DI_200(4), _
                                   DI_300(4), Fraction)
            ElseIf ClimbIndex = 2.0 Then
                ' Example: ClimbIndex 2.0 with DragIndex 375 gives Fraction 0.75, so Time is 1.5 +
                ' 0.2 × 0.75 = 1.65.
                Time = DI_200(4) + ((DI_300(4) - DI_200(4)) * Fraction)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time = Interpolate(2.0, 0.5, ClimbIndex, DI_200(4), DI_300(4), DI_200(5), _
                                   DI_300(5), Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_200(5) + ((DI_300(5) - DI_200(5)) * Fraction)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Time = Interpolate(2.5, 0.5, ClimbIndex, DI_200(5), DI_300(5), DI_200(6), _
                                   DI_300(6), Fraction)
            ElseIf ClimbIndex = 3.0 Then
                ' Example: ClimbIndex 3.0 with DragIndex 350 gives 2.2 + (2.55 − 2.2) × 0.5 =
                ' 2.375.
                Time = DI_200(6) + ((DI_300(6) - DI_200(6)) * Fraction)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Time = Interpolate(3.0, 0.5, ClimbIndex, DI_200(6), DI_300(6), DI_200(7), _
                                   DI_300(7), Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_200(7) + ((DI_300(7) - DI_200(7)) * Fraction)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Time = Interpolate(3.5, 0.5, ClimbIndex, DI_200(7), DI_300(7), DI_200(8), _
                                   DI_300(8), Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_200(8) + ((DI_300(8) - DI_200(8)) * Fraction)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Time = Interpolate(4.0, 0.5, ClimbIndex, DI_200(8), DI_300(8), DI_200(9), _
                                   DI_300(9), Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_200(9) + ((DI_300(9) - DI_200(9)) * Fraction)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Time = Interpolate(4.5, 0.5, ClimbIndex, DI_200(9), DI_300(9), DI_200(10), _
                                   DI_300(10), Fraction)
            ElseIf ClimbIndex = 5.0 Then
                ' Example: ClimbIndex 5.0 with DragIndex 310 gives Fraction 0.1, so Time is 3.45 +
                ' 0.75 × 0.1 = 3.525.
                Time = DI_200(10) + ((DI_300(10) - DI_200(10)) * Fraction)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Time = Interpolate(5.0, 0.5, ClimbIndex, DI_200(10), DI_300(10), DI_200(11), _
                                   DI_300(11), Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_200(11) + ((DI_300(11) - DI_200(11)) * Fraction)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Time = Interpolate(5.5, 0.5, ClimbIndex, DI_200(11), DI_300(11), DI_200(12), _
                                   DI_300(12), Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_200(12) + ((DI_300(12) - DI_200(12)) * Fraction)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Time = Interpolate(6.0, 0.5, ClimbIndex, DI_200(12), DI_300(12), DI_200(13), _
                                   DI_300(13), Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_200(13) + ((DI_300(13) - DI_200(13)) * Fraction)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Time = Interpolate(6.5, 0.5, ClimbIndex, DI_200(13), DI_300(13), DI_200(14), _
                                   DI_300(14), Fraction)
            ElseIf ClimbIndex = 7.0 Then
                ' Example: ClimbIndex 7.0 with DragIndex 360 gives Fraction 0.6, so Time is 4.95 +
                ' 1.45 × 0.6 = 5.82.
                Time = DI_200(14) + ((DI_300(14) - DI_200(14)) * Fraction)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Time = Interpolate(7.0, 0.5, ClimbIndex, DI_200(14), DI_300(14), DI_200(15), _
                                   DI_300(15), Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_200(15) + ((DI_300(15) - DI_200(15)) * Fraction)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Time = Interpolate(7.5, 0.5, ClimbIndex, DI_200(15), DI_300(15), DI_200(16), _
                                   DI_300(16), Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_200(16) + ((DI_300(16) - DI_200(16)) * Fraction)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Time = Interpolate(8.0, 0.5, ClimbIndex, DI_200(16), DI_300(16), DI_200(17), _
                                   DI_300(17), Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_200(17) + ((DI_300(17) - DI_200(17)) * Fraction)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Time = Interpolate(8.5, 0.5, ClimbIndex, DI_200(17), DI_300(17), DI_200(18), _
                                   DI_300(18), Fraction)
            ElseIf ClimbIndex = 9.0 Then
                ' Example: ClimbIndex 9.0 with DragIndex 330 gives Fraction 0.3, so Time is 7 +
                ' 0.5 × 0.3 = 7.15.
                Time = DI_200(18) + ((DI_300(18) - DI_200(18)) * Fraction)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Time = Interpolate(9.0, 0.5, ClimbIndex, DI_200(18), DI_300(18), DI_200(19), _
                                   DI_300(19), Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_200(19) + ((DI_300(19) - DI_200(19)) * Fraction)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Time = Interpolate(9.5, 0.5, ClimbIndex, DI_200(19), DI_300(19), DI_200(20), _
                                   DI_300(20), Fraction)
            ElseIf ClimbIndex = 10.0 Then
                ' From ClimbIndex 9.5 up, DI_300 is below DI_200, so these on-row results fall as
                ' DragIndex rises. ClimbIndex 10.0 with DragIndex 350 gives 7.6 − 0.1 × 0.5 =
                ' 7.55.
                Time = DI_200(20) + ((DI_300(20) - DI_200(20)) * Fraction)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Time = Interpolate(10.0, 0.5, ClimbIndex, DI_200(20), DI_300(20), DI_200(21), _
                                   DI_300(21), Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_200(21) + ((DI_300(21) - DI_200(21)) * Fraction)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Time = Interpolate(10.5, 0.5, ClimbIndex, DI_200(21), DI_300(21), DI_200(22), _
                                   DI_300(22), Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_200(22) + ((DI_300(22) - DI_200(22)) * Fraction)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Time = Interpolate(11.0, 0.5, ClimbIndex, DI_200(22), DI_300(22), DI_200(23), _
                                   DI_300(23), Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_200(23) + ((DI_300(23) - DI_200(23)) * Fraction)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Time = Interpolate(11.5, 0.5, ClimbIndex, DI_200(23), DI_300(23), DI_200(24), _
                                   DI_300(24), Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' Example: ClimbIndex 12.0 with DragIndex 380 gives Fraction 0.8, so Time is 7.6 −
                ' 0.1 × 0.8 = 7.52.
                Time = DI_200(24) + ((DI_300(24) - DI_200(24)) * Fraction)
            End If
        ElseIf DragIndex = 400 Then
            ' DragIndex exactly 400 reads only DI_300. This is the last column; a DragIndex above
            ' 400, or below 0, matches no block and returns 0.
            If ClimbIndex = 0 Then
                ' DI_300 is reached from below at Fraction 1 in the 300 to 400 block. No block
                ' lies above it, so this column is the upper edge of the chart.
                Time = DI_300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Fraction = (ClimbIndex - 0) / 0.5
                Time = DI_300(0) - ((DI_300(0) - DI_300(1)) * Fraction)
            ElseIf ClimbIndex = 0.5 Then
                Time = DI_300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Fraction = (ClimbIndex - 0.5) / 0.5
                ' Example: ClimbIndex 0.6 gives Fraction 0.2, so Time is 0.4 + 0.4 × 0.2 = 0.48.
                ' This agrees with the 0.8 × ClimbIndex rule for DI_300 rows 0 to 2.
                Time = DI_300(1) - ((DI_300(1) - DI_300(2)) * Fraction)
            ElseIf ClimbIndex = 1.0 Then
                Time = DI_300(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Fraction = (ClimbIndex - 1.0) / 0.5
                Time = DI_300(2) - ((DI_300(2) - DI_300(3)) * Fraction)
            ElseIf ClimbIndex = 1.5 Then
                Time = DI_300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Fraction = (ClimbIndex - 1.5) / 0.5
                Time = DI_300(3) - ((DI_300(3) - DI_300(4)) * Fraction)
            ElseIf ClimbIndex = 2.0 Then
                Time = DI_300(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Fraction = (ClimbIndex - 2.0) / 0.5
                Time = DI_300(4) - ((DI_300(4) - DI_300(5)) * Fraction)
            ElseIf ClimbIndex = 2.5 Then
                Time = DI_300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Fraction = (ClimbIndex - 2.5) / 0.5
                ' Example: ClimbIndex 2.8 gives Fraction 0.6, so Time is 2.13 + 0.42 × 0.6 =
                ' 2.382.
                Time = DI_300(5) - ((DI_300(5) - DI_300(6)) * Fraction)
            ElseIf ClimbIndex = 3.0 Then
                Time = DI_300(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Fraction = (ClimbIndex - 3.0) / 0.5
                Time = DI_300(6) - ((DI_300(6) - DI_300(7)) * Fraction)
            ElseIf ClimbIndex = 3.5 Then
                Time = DI_300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Fraction = (ClimbIndex - 3.5) / 0.5
                Time = DI_300(7) - ((DI_300(7) - DI_300(8)) * Fraction)
            ElseIf ClimbIndex = 4.0 Then
                Time = DI_300(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Fraction = (ClimbIndex - 4.0) / 0.5
                Time = DI_300(8) - ((DI_300(8) - DI_300(9)) * Fraction)
            ElseIf ClimbIndex = 4.5 Then
                Time = DI_300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Fraction = (ClimbIndex - 4.5) / 0.5
                ' Example: ClimbIndex 4.9 gives Fraction 0.8, so Time is 3.8 + 0.4 × 0.8 = 4.12.
                Time = DI_300(9) - ((DI_300(9) - DI_300(10)) * Fraction)
            ElseIf ClimbIndex = 5.0 Then
                Time = DI_300(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Fraction = (ClimbIndex - 5.0) / 0.5
                Time = DI_300(10) - ((DI_300(10) - DI_300(11)) * Fraction)
            ElseIf ClimbIndex = 5.5 Then
                Time = DI_300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Fraction = (ClimbIndex - 5.5) / 0.5
                Time = DI_300(11) - ((DI_300(11) - DI_300(12)) * Fraction)
            ElseIf ClimbIndex = 6.0 Then
                Time = DI_300(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Fraction = (ClimbIndex - 6.0) / 0.5
                Time = DI_300(12) - ((DI_300(12) - DI_300(13)) * Fraction)
            ElseIf ClimbIndex = 6.5 Then
                Time = DI_300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Fraction = (ClimbIndex - 6.5) / 0.5
                ' Example: ClimbIndex 6.7 gives Fraction 0.4, so Time is 5.8 + 0.6 × 0.4 = 6.04.
                Time = DI_300(13) - ((DI_300(13) - DI_300(14)) * Fraction)
            ElseIf ClimbIndex = 7.0 Then
                Time = DI_300(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Fraction = (ClimbIndex - 7.0) / 0.5
                Time = DI_300(14) - ((DI_300(14) - DI_300(15)) * Fraction)
            ElseIf ClimbIndex = 7.5 Then
                Time = DI_300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Fraction = (ClimbIndex - 7.5) / 0.5
                ' Example: ClimbIndex 7.9 gives Fraction 0.8, so Time is 6.9 + 0.6 × 0.8 = 7.38.
                ' This is the last rising gap in DI_300.
                Time = DI_300(15) - ((DI_300(15) - DI_300(16)) * Fraction)
            ElseIf ClimbIndex = 8.0 Then
                Time = DI_300(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Fraction = (ClimbIndex - 8.0) / 0.5
                ' DI_300 rows 16 and up are all 7.5, so from ClimbIndex 8.0 on every gap here
                ' returns 7.5.
                Time = DI_300(16) - ((DI_300(16) - DI_300(17)) * Fraction)
            ElseIf ClimbIndex = 8.5 Then
                Time = DI_300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Fraction = (ClimbIndex - 8.5) / 0.5
                Time = DI_300(17) - ((DI_300(17) - DI_300(18)) * Fraction)
            ElseIf ClimbIndex = 9.0 Then
                Time = DI_300(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Fraction = (ClimbIndex - 9.0) / 0.5
                Time = DI_300(18) - ((DI_300(18) - DI_300(19)) * Fraction)
            ElseIf ClimbIndex = 9.5 Then
                Time = DI_300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Fraction = (ClimbIndex - 9.5) / 0.5
                Time = DI_300(19) - ((DI_300(19) - DI_300(20)) * Fraction)
            ElseIf ClimbIndex = 10.0 Then
                Time = DI_300(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Fraction = (ClimbIndex - 10.0) / 0.5
                Time = DI_300(20) - ((DI_300(20) - DI_300(21)) * Fraction)
            ElseIf ClimbIndex = 10.5 Then
                Time = DI_300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Fraction = (ClimbIndex - 10.5) / 0.5
                Time = DI_300(21) - ((DI_300(21) - DI_300(22)) * Fraction)
            ElseIf ClimbIndex = 11.0 Then
                Time = DI_300(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Fraction = (ClimbIndex - 11.0) / 0.5
                Time = DI_300(22) - ((DI_300(22) - DI_300(23)) * Fraction)
            ElseIf ClimbIndex = 11.5 Then
                Time = DI_300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Fraction = (ClimbIndex - 11.5) / 0.5
                Time = DI_300(23) - ((DI_300(23) - DI_300(24)) * Fraction)
            ElseIf ClimbIndex = 12.0 Then
                ' ClimbIndex 12.0 at DragIndex 400 returns 7.5. This is the final branch of the
                ' lookup, and the temperature step then scales whatever value Time holds.
                Time = DI_300(24)
            End If
        End If

        'Adjust climb times for temp devation
        If ISA_Dev < 0 Then
            ' For a negative deviation this is Time × (1 + 0.0067 × ISA_Dev), applied after the
            ' chart lookup. Example: Time 2.0 with ISA_Dev -10 gives 2.0 − 0.134 = 1.866. ISA_Dev
            ' -30 gives a 20.1% cut. Nothing here limits ISA_Dev: below -149 the factor drops past
            ' zero, so -150 gives a negative time.
            Time = Time + ((Time / 100) * (0.67 * ISA_Dev)) 'Apply up to 20% reduction for given ISA Temp.
        ElseIf ISA_Dev > 0 Then
            ' For a positive deviation this is Time × (1 + 0.0213 × ISA_Dev), over three times the
            ' slope used below zero. Example: Time 2.0 with ISA_Dev +10 gives 2.0 + 0.426 = 2.426.
            ' ISA_Dev +30 gives a 63.9% rise. ISA_Dev is Integer, but 2.13 × ISA_Dev is computed
            ' as Double, so nothing is truncated.
            Time = Time + ((Time / 100) * (2.13 * ISA_Dev)) 'Apply up to 64% increase for given ISA Temp.
        End If

        ' ISA_Dev 0 skips both scalings and returns the chart value unchanged. Inputs off the
        ' charts return 0, since scaling 0 leaves 0.
        Return Time

    End Function

End Class
