Partial Public Class clsGE100

    ''' <summary>
    ''' Returns the time read from the climb tables for a climb index from 0.0 to 13.0 and a drag
    ''' index from 0 to 400, then scales it for the temperature deviation. Any input outside those
    ''' ranges matches no branch and returns 0.0.
    ''' </summary>
    Public Function ABClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Double
        ' Each row has 27 entries. Entry i is the time at climb index i * 0.5, so entry 0 is climb
        ' index 0.0 and entry 26 is climb index 13.0.
        Dim DI0(26) As Double
        ' These rows are sized by the New expressions below. Each must hold 27 entries because the
        ' branches read up to index 26; a shorter row would throw IndexOutOfRangeException there.
        Dim DI100(), DI150(), DI200(), DI300(), DI400() As Double
        ' DI50 gets its 27 slots from the bound in its own declaration, as DI0 does. DI100 through
        ' DI400 start as Nothing and receive their arrays from the New assignments that follow.
        ' Either way every row is a zero-filled Double array indexed 0 to 26 before any entry is
        ' written. All seven rows are locals, so each call allocates and fills 189 entries again
        ' before the dispatch reads any of them.
        Dim DI50(26) As Double
        ' New Double(26) {} holds 27 zeros. Every slot is then overwritten below, so no row keeps
        ' a default zero by accident.
        DI100 = New Double(26) {}
        ' DI150 and the other New rows must be assigned before their first element write further
        ' down. Writing DI150(0) while the variable still held Nothing would throw a
        ' NullReferenceException instead of storing a value. Keeping all five New assignments
        ' ahead of the row fills means no fill statement can run against an unallocated row,
        ' whatever order the rows are filled in.
        DI150 = New Double(26) {}
        ' DI200 is the one row whose two neighbours lie at different distances: DI150 is 50 drag
        ' units below it and DI300 is 100 units above it. The band below DI200 therefore divides
        ' by 50.0 and the band above it by 100.0, so the blend where DI200 is the lower row is
        ' twice as wide as the blend where it is the upper row.
        DI200 = New Double(26) {}
        ' DI300 is read by three bands: as the upper row of the 200 to 300 blend, alone for a drag
        ' index of exactly 300, and as the lower row of the 300 to 400 blend. Changing one of its
        ' entries therefore moves results for every drag index from 201 to 399 at that climb
        ' breakpoint.
        DI300 = New Double(26) {}
        ' DI400 is read only as the upper row of the 300 to 400 blend and alone for a drag index
        ' of exactly 400. Its entries therefore affect drag indices 301 to 400 and no others.
        DI400 = New Double(26) {}
        ' Row for DragIndex 0. Every row starts at 0.0 at climb index 0.0, so a climb index of 0.0
        ' always yields 0.0. The temperature scaling cannot change that because it multiplies the
        ' value.
        DI0(0) = 0.0
        ' The first four steps of DI0 are each 0.35, so entries 1 to 4 are 0.35, 0.7, 1.05 and
        ' 1.4. With the linear formula used in the drag 0 band, the result is one straight line
        ' from climb 0.0 to climb 2.0, rising 0.7 per whole climb unit; climb 1.5, for example,
        ' reads 1.05.
        DI0(1) = 0.35
        DI0(2) = 0.7
        DI0(3) = 1.05
        DI0(4) = 1.4
        ' From entry 4 to entry 6 the step drops to 0.25, so between climb 2.0 and 3.0 the drag 0
        ' result rises more slowly than before. Climb 2.5 reads 1.65, where a continued 0.35 step
        ' would have read 1.75.
        DI0(5) = 1.65
        DI0(6) = 1.9
        ' Entries 7 to 10 each rise by 0.3, giving 2.2, 2.5, 2.8 and 3.1 between climb 3.5 and
        ' climb 5.0. Starting from 1.9 at climb 3.0, this stretch forms another straight line at
        ' 0.6 per whole climb unit.
        DI0(7) = 2.2
        DI0(8) = 2.5
        DI0(9) = 2.8
        DI0(10) = 3.1
        ' Entries 11 and 12 rise by 0.25 to 3.35 and 3.6, and entries 13 and 14 rise by 0.3 to 3.9
        ' and 4.2. The step size in this part of the row alternates between pairs of 0.25 and
        ' pairs of 0.3.
        DI0(11) = 3.35
        DI0(12) = 3.6
        DI0(13) = 3.9
        DI0(14) = 4.2
        ' Entries 15 and 16 rise by 0.28 and 0.27, the only steps in DI0 that are not multiples of
        ' 0.05. Entry 17 then adds 0.35 to reach the flat value 5.1.
        DI0(15) = 4.48
        DI0(16) = 4.75
        ' This row reaches 5.1 at index 17 (climb index 8.5) and stays there through index 26. Any
        ' climb index from 8.5 to 13.0 therefore gives 5.1 for drag index 0.
        DI0(17) = 5.1
        ' Entries 17 to 26 are the same literal, so in the drag 0 intervals past climb 8.5 the
        ' subtraction DI0(k) - DI0(k + 1) is exactly 0.0 in Double. The product with IndexRatio is
        ' then 0.0, and the result is bit-for-bit 5.1 rather than merely close to it.
        DI0(18) = 5.1
        DI0(19) = 5.1
        DI0(20) = 5.1
        DI0(21) = 5.1
        DI0(22) = 5.1
        DI0(23) = 5.1
        DI0(24) = 5.1
        DI0(25) = 5.1
        ' DI0(26) is read for climb 13.0 at drag 0 and is also the largest entry of DI0. No
        ' in-range input with drag index 0 therefore produces more than 5.1 before the temperature
        ' step scales it.
        DI0(26) = 5.1
        ' Row for DragIndex 50. It rises in steps of about 0.375 and levels off at 4.8 from index
        ' 13 (climb index 6.5).
        DI50(0) = 0.0
        ' DI50 alternates steps of 0.38 and 0.37 for its first eight entries, so each pair of
        ' steps adds 0.75. Every whole climb index up to 4.0 therefore reads a multiple of 0.75:
        ' 0.75 at climb 1.0, 1.5 at 2.0, 2.25 at 3.0 and 3.0 at 4.0.
        DI50(1) = 0.38
        DI50(2) = 0.75
        DI50(3) = 1.13
        DI50(4) = 1.5
        DI50(5) = 1.88
        DI50(6) = 2.25
        DI50(7) = 2.63
        DI50(8) = 3.0
        ' Entries 9 and 10 rise by 0.35 each, to 3.35 and 3.7, and entries 11 and 12 rise by 0.4
        ' each, to 4.1 and 4.5. The row slows briefly and then speeds up again just before its
        ' last 0.3 step to the flat value.
        DI50(9) = 3.35
        DI50(10) = 3.7
        DI50(11) = 4.1
        DI50(12) = 4.5
        DI50(13) = 4.8
        ' Entries 13 to 26 all equal 4.8, the flat value DI100 reaches one breakpoint earlier. At
        ' every exact breakpoint from climb 6.5 up, the 50 to 100 blend computes 4.8 + (4.8 - 4.8)
        ' * DragRatio. That is 4.8 for any drag index from 51 to 99.
        DI50(14) = 4.8
        DI50(15) = 4.8
        DI50(16) = 4.8
        DI50(17) = 4.8
        DI50(18) = 4.8
        DI50(19) = 4.8
        DI50(20) = 4.8
        DI50(21) = 4.8
        DI50(22) = 4.8
        DI50(23) = 4.8
        DI50(24) = 4.8
        DI50(25) = 4.8
        ' DI50(26) is 4.8, below DI0(26) at 5.1, so at climb 13.0 the 0 to 50 blend moves down as
        ' the drag index rises. Drag 10 gives a ratio of 0.2 and 5.1 + (4.8 - 5.1) * 0.2 = 5.04.
        DI50(26) = 4.8
        ' Row for DragIndex 100. It levels off at 4.8 from index 12 (climb index 6.0).
        DI100(0) = 0.0
        ' The first four steps of DI100 are 0.4 each, giving 0.4, 0.8, 1.2 and 1.6 up to climb
        ' 2.0. Each step is 0.05 larger than DI0's and 0.02 larger than DI50's first step of 0.38,
        ' so near climb 0 the rows spread apart only slowly.
        DI100(1) = 0.4
        DI100(2) = 0.8
        DI100(3) = 1.2
        DI100(4) = 1.6
        ' Entries 5 and 6 rise by 0.38 and 0.37, to 1.98 and 2.35. Entries 7 and 8 then rise by
        ' 0.45 each, to 2.8 and 3.25, so the steepest stretch of DI100 lies between climb 3.0 and
        ' climb 4.0.
        DI100(5) = 1.98
        DI100(6) = 2.35
        DI100(7) = 2.8
        DI100(8) = 3.25
        ' Entries 9 and 10 rise by 0.43 and 0.42, to 3.68 and 4.1, and entries 11 and 12 rise by
        ' 0.35 each, to 4.45 and 4.8. The steps shrink steadily as the row approaches its flat
        ' value.
        DI100(9) = 3.68
        DI100(10) = 4.1
        DI100(11) = 4.45
        DI100(12) = 4.8
        ' From entry 12 on, DI100 sits at 4.8, the same value DI50 holds from entry 13. The
        ' exact-50 and exact-100 bands therefore return the same number at every breakpoint from
        ' climb 6.5 up, while at climb 6.0 they still differ by 0.3.
        DI100(13) = 4.8
        DI100(14) = 4.8
        DI100(15) = 4.8
        DI100(16) = 4.8
        DI100(17) = 4.8
        DI100(18) = 4.8
        DI100(19) = 4.8
        DI100(20) = 4.8
        DI100(21) = 4.8
        DI100(22) = 4.8
        DI100(23) = 4.8
        DI100(24) = 4.8
        DI100(25) = 4.8
        ' DI100(26) is 4.8 and DI150(26) is 4.75, so at climb 13.0 the 100 to 150 blend drops by
        ' 0.05 across the band. Drag 120 gives 4.8 + (4.75 - 4.8) * 0.4 = 4.78.
        DI100(26) = 4.8
        ' Row for DragIndex 150. It levels off at 4.75 from index 11 (climb index 5.5).
        DI150(0) = 0.0
        ' DI150 alternates steps of 0.43 and 0.42 for six entries, so each pair adds 0.85. The
        ' whole climb indices read 0.85 at 1.0, 1.7 at 2.0 and 2.55 at 3.0.
        DI150(1) = 0.43
        DI150(2) = 0.85
        DI150(3) = 1.28
        DI150(4) = 1.7
        DI150(5) = 2.13
        DI150(6) = 2.55
        ' Entries 7 and 8 rise by 0.48 and 0.47, to 3.03 and 3.5, the largest steps in this row.
        ' Entries 9 and 10 then drop back to 0.4 each, giving 3.9 and 4.3, and entry 11 adds 0.45.
        DI150(7) = 3.03
        DI150(8) = 3.5
        DI150(9) = 3.9
        DI150(10) = 4.3
        DI150(11) = 4.75
        ' DI150 and DI200 share the flat value 4.75, DI200 from entry 10 and DI150 from entry 11.
        ' At every exact breakpoint from climb 5.5 up, the 150 to 200 blend computes 4.75 + 0.0 *
        ' DragRatio and returns 4.75 for any drag index from 151 to 199.
        DI150(12) = 4.75
        DI150(13) = 4.75
        DI150(14) = 4.75
        DI150(15) = 4.75
        DI150(16) = 4.75
        DI150(17) = 4.75
        DI150(18) = 4.75
        DI150(19) = 4.75
        DI150(20) = 4.75
        DI150(21) = 4.75
        DI150(22) = 4.75
        DI150(23) = 4.75
        DI150(24) = 4.75
        DI150(25) = 4.75
        DI150(26) = 4.75
        ' Row for DragIndex 200. It levels off at 4.75 from index 10 (climb index 5.0).
        DI200(0) = 0.0
        ' The first four steps of DI200 are 0.45 each, so up to climb 2.0 this row reads 0.9 times
        ' the climb index: 0.9 at 1.0 and 1.8 at 2.0.
        DI200(1) = 0.45
        DI200(2) = 0.9
        DI200(3) = 1.35
        DI200(4) = 1.8
        ' Entries 5 and 6 rise by 0.48 and 0.47, to 2.28 and 2.75. Entries 7 to 10 rise by 0.5
        ' each, to 3.25, 3.75, 4.25 and 4.75, so DI200 climbs fastest just before it flattens.
        DI200(5) = 2.28
        DI200(6) = 2.75
        DI200(7) = 3.25
        DI200(8) = 3.75
        DI200(9) = 4.25
        DI200(10) = 4.75
        ' DI200 reaches its flat 4.75 at climb 5.0, while DI150 still reads 4.3 there and reaches
        ' 4.75 only at climb 5.5. Between climb 5.0 and 5.5 the upper row of the 150 to 200 blend
        ' is therefore flat and only the lower row changes.
        DI200(11) = 4.75
        DI200(12) = 4.75
        DI200(13) = 4.75
        DI200(14) = 4.75
        DI200(15) = 4.75
        DI200(16) = 4.75
        DI200(17) = 4.75
        DI200(18) = 4.75
        DI200(19) = 4.75
        DI200(20) = 4.75
        DI200(21) = 4.75
        DI200(22) = 4.75
        DI200(23) = 4.75
        DI200(24) = 4.75
        DI200(25) = 4.75
        ' DI200(26) is 4.75 and DI300(26) is 5.75, so at climb 13.0 the 200 to 300 blend rises by
        ' a full 1.0 across the band. Drag 230 gives a ratio of 0.3 and 4.75 + 1.0 * 0.3 = 5.05.
        DI200(26) = 4.75
        ' Row for DragIndex 300. The rows are 50 drag units apart up to 200 and 100 units apart
        ' from 200 on, so the bands above 200 divide by 100.0. This row levels off at 5.75 from
        ' index 10 (climb index 5.0).
        DI300(0) = 0.0
        ' The first four steps of DI300 are 0.55 each, so climb 2.0 reads 2.2, which is 0.4 above
        ' DI200's 1.8 at the same climb. Across the 100-wide band that gap is spread at 0.004 per
        ' drag unit.
        DI300(1) = 0.55
        DI300(2) = 1.1
        DI300(3) = 1.65
        DI300(4) = 2.2
        ' Entries 5 and 6 rise by 0.6, to 2.8 and 3.4. Entries 7 and 8 rise by 0.55, to 3.95 and
        ' 4.5. Entry 9 rises by 0.65 to 5.15, and entry 10 rises by 0.6 to 5.75.
        DI300(5) = 2.8
        DI300(6) = 3.4
        DI300(7) = 3.95
        DI300(8) = 4.5
        DI300(9) = 5.15
        DI300(10) = 5.75
        ' 5.75 is the largest entry in any of the seven rows, above DI400's flat 5.4. The
        ' exact-300 band returns it for every climb index from 5.0 to 13.0.
        DI300(11) = 5.75
        DI300(12) = 5.75
        DI300(13) = 5.75
        DI300(14) = 5.75
        DI300(15) = 5.75
        DI300(16) = 5.75
        DI300(17) = 5.75
        DI300(18) = 5.75
        DI300(19) = 5.75
        DI300(20) = 5.75
        DI300(21) = 5.75
        DI300(22) = 5.75
        DI300(23) = 5.75
        DI300(24) = 5.75
        DI300(25) = 5.75
        ' DI300(26) is 5.75 and DI400(26) is 5.4, so at climb 13.0 the 300 to 400 blend falls by
        ' 0.35 across the band. Drag 320 gives a ratio of 0.2 and 5.75 - 0.35 * 0.2 = 5.68.
        DI300(26) = 5.75
        ' Row for DragIndex 400, the last row. It levels off at 5.4 from index 8 (climb index
        ' 4.0). No row lies above it, so a drag index over 400 matches no band.
        DI400(0) = 0.0
        ' DI400 starts with steps of 0.63, 0.62, 0.68 and 0.67, the largest first steps of all
        ' seven rows. It reads 1.25 at climb 1.0 and 2.6 at climb 2.0.
        DI400(1) = 0.63
        DI400(2) = 1.25
        DI400(3) = 1.93
        DI400(4) = 2.6
        ' Entries 5 to 8 each rise by 0.7, to 3.3, 4.0, 4.7 and 5.4. From climb 2.0 to 4.0 this
        ' row is therefore a straight line at 1.4 per whole climb unit.
        DI400(5) = 3.3
        DI400(6) = 4.0
        DI400(7) = 4.7
        DI400(8) = 5.4
        ' Entries 8 to 26 are all 5.4. Those nineteen equal entries form the longest flat stretch
        ' of any row; DI200 and DI300 follow with seventeen each.
        DI400(9) = 5.4
        DI400(10) = 5.4
        DI400(11) = 5.4
        DI400(12) = 5.4
        DI400(13) = 5.4
        DI400(14) = 5.4
        DI400(15) = 5.4
        DI400(16) = 5.4
        DI400(17) = 5.4
        DI400(18) = 5.4
        DI400(19) = 5.4
        DI400(20) = 5.4
        DI400(21) = 5.4
        DI400(22) = 5.4
        DI400(23) = 5.4
        DI400(24) = 5.4
        DI400(25) = 5.4
        ' DI400(26) is the last entry written. From here on all 189 entries of the seven rows hold
        ' their table values, and nothing below writes to any row.
        DI400(26) = 5.4
        ' ClimbTime stays 0.0 when no branch matches. That happens for a negative drag index, a
        ' drag index over 400, a negative climb index, a climb index over 13.0, or NaN, because
        ' every comparison with NaN is false. IndexRatio is set only in the exact-row bands and
        ' DragRatio only in the between-row bands.
        Dim ClimbTime As Double = 0.0, DragRatio, IndexRatio As Double
        ' Drag index dispatch. The values 0, 50, 100, 150, 200, 300 and 400 read a single row.
        ' Values strictly between two of them blend the two neighbouring rows. The band tests do
        ' not overlap, so their order does not change the result.
        If DragIndex = 0 Then
            ' Each drag band tests 27 exact climb breakpoints and the 26 open intervals between
            ' them. Multiples of 0.5 are exact in Double, so the equality tests hit when the
            ' caller passes such a value. A value slightly off lands in the neighbouring interval,
            ' and interpolating there gives nearly the same number, so the result has no jump at a
            ' breakpoint. VB's And evaluates both sides, which is harmless here because they are
            ' plain comparisons.
            If ClimbIndex = 0.0 Then
                ' Negative zero also compares equal to 0.0, so an input of -0.0 lands here and
                ' reads 0.0 rather than falling through as a negative climb index.
                ClimbTime = DI0(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' IndexRatio is the position inside the 0.5-wide interval, from 0 to 1. Climb
                ' index 0.25 gives (0.25 - 0.0) / 0.5 = 0.5.
                IndexRatio = (ClimbIndex - 0.0) / 0.5
                ' A - (A - B) * r is the same as A + (B - A) * r. At climb index 0.25 this gives
                ' 0.0 - (0.0 - 0.35) * 0.5 = 0.175.
                ClimbTime = DI0(0) - (DI0(0) - DI0(1)) * IndexRatio
            ElseIf ClimbIndex = 0.5 Then
                ' Every exact-breakpoint branch reads one entry and leaves IndexRatio untouched.
                ' The value returned for a breakpoint therefore never depends on the division used
                ' in the interval branches.
                ClimbTime = DI0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' Subtracting 0.5 restarts the ratio at 0 for this interval, so only the entry
                ' pair changes, from (0, 1) to (1, 2), while the formula stays the same. The
                ' interval that starts at climb s always uses entries 2s and 2s + 1.
                IndexRatio = (ClimbIndex - 0.5) / 0.5
                ' Climb index 0.75 gives r = 0.5 and 0.35 - (0.35 - 0.7) * 0.5 = 0.525.
                ClimbTime = DI0(1) - (DI0(1) - DI0(2)) * IndexRatio
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 reads 0.7, exactly twice the value at 0.5, because the first two steps
                ' of DI0 are equal.
                ClimbTime = DI0(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                IndexRatio = (ClimbIndex - 1.0) / 0.5
                ' Climb 1.25 gives r = 0.5 and 0.7 - (0.7 - 1.05) * 0.5 = 0.875.
                ClimbTime = DI0(2) - (DI0(2) - DI0(3)) * IndexRatio
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ' ClimbIndex - 1.5 is computed exactly in Double because ClimbIndex lies between
                ' 1.5 and 2.0, within a factor of two of 1.5. Dividing by 0.5 only changes the
                ' exponent, so IndexRatio is exact and stays strictly between 0 and 1 for every
                ' input that reaches this branch. The same holds in every interval of every
                ' single-row band, and an interval starting at 0.0 subtracts nothing at all.
                IndexRatio = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 gives r = 0.5 and 1.05 + 0.35 * 0.5 = 1.225.
                ClimbTime = DI0(3) - (DI0(3) - DI0(4)) * IndexRatio
            ElseIf ClimbIndex = 2.0 Then
                ClimbTime = DI0(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                IndexRatio = (ClimbIndex - 2.0) / 0.5
                ' Climb 2.1 gives r = 0.2 and 1.4 + (1.65 - 1.4) * 0.2 = 1.45. The step here is
                ' 0.25, not 0.35, so the same ratio adds less than in the intervals below climb
                ' 2.0.
                ClimbTime = DI0(4) - (DI0(4) - DI0(5)) * IndexRatio
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                IndexRatio = (ClimbIndex - 2.5) / 0.5
                ' Climb 2.9 gives r = 0.8 and 1.65 + 0.25 * 0.8 = 1.85.
                ClimbTime = DI0(5) - (DI0(5) - DI0(6)) * IndexRatio
            ElseIf ClimbIndex = 3.0 Then
                ClimbTime = DI0(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                IndexRatio = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.3 gives r = 0.6 and 1.9 + 0.3 * 0.6 = 2.08.
                ClimbTime = DI0(6) - (DI0(6) - DI0(7)) * IndexRatio
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                IndexRatio = (ClimbIndex - 3.5) / 0.5
                ' Climb 3.75 gives r = 0.5 and 2.2 + 0.3 * 0.5 = 2.35.
                ClimbTime = DI0(7) - (DI0(7) - DI0(8)) * IndexRatio
            ElseIf ClimbIndex = 4.0 Then
                ClimbTime = DI0(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                IndexRatio = (ClimbIndex - 4.0) / 0.5
                ' Climb index 4.2 gives r = (4.2 - 4.0) / 0.5 = 0.4 and 2.5 - (2.5 - 2.8) * 0.4 =
                ' 2.62.
                ClimbTime = DI0(8) - (DI0(8) - DI0(9)) * IndexRatio
            ElseIf ClimbIndex = 4.5 Then
                ' Climb 4.5 reads 2.8, the midpoint of the straight 0.3-per-step stretch from
                ' climb 3.5 to 5.0.
                ClimbTime = DI0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                IndexRatio = (ClimbIndex - 4.5) / 0.5
                ' Climb 4.6 gives r = 0.2 and 2.8 + 0.3 * 0.2 = 2.86.
                ClimbTime = DI0(9) - (DI0(9) - DI0(10)) * IndexRatio
            ElseIf ClimbIndex = 5.0 Then
                ClimbTime = DI0(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                IndexRatio = (ClimbIndex - 5.0) / 0.5
                ' Climb 5.4 gives r = 0.8 and 3.1 + 0.25 * 0.8 = 3.3.
                ClimbTime = DI0(10) - (DI0(10) - DI0(11)) * IndexRatio
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                IndexRatio = (ClimbIndex - 5.5) / 0.5
                ' Climb 5.9 gives r = 0.8 and 3.35 + 0.25 * 0.8 = 3.55.
                ClimbTime = DI0(11) - (DI0(11) - DI0(12)) * IndexRatio
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI0(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                IndexRatio = (ClimbIndex - 6.0) / 0.5
                ' Climb 6.25 gives r = 0.5 and 3.6 + 0.3 * 0.5 = 3.75.
                ClimbTime = DI0(12) - (DI0(12) - DI0(13)) * IndexRatio
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                IndexRatio = (ClimbIndex - 6.5) / 0.5
                ' Climb 6.6 gives r = 0.2 and 3.9 + 0.3 * 0.2 = 3.96.
                ClimbTime = DI0(13) - (DI0(13) - DI0(14)) * IndexRatio
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI0(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                IndexRatio = (ClimbIndex - 7.0) / 0.5
                ' Climb 7.25 gives r = 0.5 and 4.2 + 0.28 * 0.5 = 4.34.
                ClimbTime = DI0(14) - (DI0(14) - DI0(15)) * IndexRatio
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                IndexRatio = (ClimbIndex - 7.5) / 0.5
                ' Climb 7.9 gives r = 0.8 and 4.48 + 0.27 * 0.8 = 4.696.
                ClimbTime = DI0(15) - (DI0(15) - DI0(16)) * IndexRatio
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI0(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                IndexRatio = (ClimbIndex - 8.0) / 0.5
                ' This is the last rising interval of the drag 0 row, from 4.75 to 5.1. Climb
                ' index 8.25 gives 4.925.
                ClimbTime = DI0(16) - (DI0(16) - DI0(17)) * IndexRatio
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                IndexRatio = (ClimbIndex - 8.5) / 0.5
                ' From here on both ends of every interval in this row are 5.1, so the
                ' interpolation returns 5.1 unchanged.
                ClimbTime = DI0(17) - (DI0(17) - DI0(18)) * IndexRatio
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI0(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                IndexRatio = (ClimbIndex - 9.0) / 0.5
                ClimbTime = DI0(18) - (DI0(18) - DI0(19)) * IndexRatio
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                IndexRatio = (ClimbIndex - 9.5) / 0.5
                ClimbTime = DI0(19) - (DI0(19) - DI0(20)) * IndexRatio
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI0(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                IndexRatio = (ClimbIndex - 10.0) / 0.5
                ClimbTime = DI0(20) - (DI0(20) - DI0(21)) * IndexRatio
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                IndexRatio = (ClimbIndex - 10.5) / 0.5
                ClimbTime = DI0(21) - (DI0(21) - DI0(22)) * IndexRatio
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI0(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                IndexRatio = (ClimbIndex - 11.0) / 0.5
                ClimbTime = DI0(22) - (DI0(22) - DI0(23)) * IndexRatio
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                IndexRatio = (ClimbIndex - 11.5) / 0.5
                ' The entries used by an interval are twice its lower breakpoint and the next one,
                ' so 11.5 maps to DI0(23) and DI0(24). Each branch in this chain repeats that
                ' mapping by hand, and a pair that broke it would still compile and simply return
                ' a value from another part of the row.
                ClimbTime = DI0(23) - (DI0(23) - DI0(24)) * IndexRatio
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI0(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                IndexRatio = (ClimbIndex - 12.0) / 0.5
                ClimbTime = DI0(24) - (DI0(24) - DI0(25)) * IndexRatio
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                IndexRatio = (ClimbIndex - 12.5) / 0.5
                ' Climb 12.9 gives r = 0.8 and 5.1 - 0.0 * 0.8 = 5.1, the same value the exact
                ' 13.0 branch below returns.
                ClimbTime = DI0(25) - (DI0(25) - DI0(26)) * IndexRatio
            ElseIf ClimbIndex = 13.0 Then
                ' 13.0 is the last breakpoint. A larger climb index falls through every test and
                ' leaves ClimbTime at 0.0.
                ClimbTime = DI0(26)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' DragRatio is the share of the way from the DI0 row to the DI50 row. DragIndex is an
            ' Integer, but VB's / operator always divides in floating point, so 25 gives 0.5
            ' rather than 0. Drag index 10 gives 0.2.
            DragRatio = (DragIndex - 0) / 50.0
            ' Both rows are 0.0 at climb index 0.0, so reading only the lower row gives the same
            ' result as blending.
            If ClimbIndex = 0.0 Then
                ' This branch reads DI0(0) alone, so DragRatio, although already computed for the
                ' band, has no influence on a climb index of 0.0.
                ClimbTime = DI0(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' Interpolate is passed the interval's lower breakpoint, the interval width 0.5
                ' and the climb index. Then come the lower and upper rows at the interval start,
                ' the lower and upper rows at the interval end, and DragRatio. Every call in the
                ' between-row bands keeps this argument order.
                ClimbTime = Interpolate(0.0, 0.5, ClimbIndex, DI0(0), DI50(0), DI0(1), DI50(1), DragRatio)
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact climb breakpoint only the drag varies, so the two rows are blended
                ' directly. Drag 25 at climb 0.5 gives 0.35 + (0.38 - 0.35) * 0.5 = 0.365.
                ClimbTime = DI0(1) + (DI50(1) - DI0(1)) * DragRatio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' The second argument is the interval width 0.5, not the upper breakpoint. Only
                ' the first argument and the row indices change from one interval to the next.
                ClimbTime = Interpolate(0.5, 0.5, ClimbIndex, DI0(1), DI50(1), DI0(2), DI50(2), DragRatio)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 with drag 25 gives 0.7 + (0.75 - 0.7) * 0.5 = 0.725.
                ClimbTime = DI0(2) + (DI50(2) - DI0(2)) * DragRatio
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ' For climb 1.2 this call receives 1.0 as the interval start and the corner values
                ' DI0(2) = 0.7, DI50(2) = 0.75, DI0(3) = 1.05 and DI50(3) = 1.13. It also receives
                ' the drag ratio computed once for the whole band.
                ClimbTime = Interpolate(1.0, 0.5, ClimbIndex, DI0(2), DI50(2), DI0(3), DI50(3), DragRatio)
            ElseIf ClimbIndex = 1.5 Then
                ' Climb 1.5 with drag 10 gives a ratio of 0.2 and 1.05 + (1.13 - 1.05) * 0.2 =
                ' 1.066.
                ClimbTime = DI0(3) + (DI50(3) - DI0(3)) * DragRatio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ClimbTime = Interpolate(1.5, 0.5, ClimbIndex, DI0(3), DI50(3), DI0(4), DI50(4), DragRatio)
            ElseIf ClimbIndex = 2.0 Then
                ' Climb 2.0 with drag 40 gives a ratio of 0.8 and 1.4 + (1.5 - 1.4) * 0.8 = 1.48.
                ClimbTime = DI0(4) + (DI50(4) - DI0(4)) * DragRatio
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ClimbTime = Interpolate(2.0, 0.5, ClimbIndex, DI0(4), DI50(4), DI0(5), DI50(5), DragRatio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI0(5) + (DI50(5) - DI0(5)) * DragRatio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ClimbTime = Interpolate(2.5, 0.5, ClimbIndex, DI0(5), DI50(5), DI0(6), DI50(6), DragRatio)
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 with drag 25 gives 1.9 + (2.25 - 1.9) * 0.5 = 2.075.
                ClimbTime = DI0(6) + (DI50(6) - DI0(6)) * DragRatio
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ClimbTime = Interpolate(3.0, 0.5, ClimbIndex, DI0(6), DI50(6), DI0(7), DI50(7), DragRatio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI0(7) + (DI50(7) - DI0(7)) * DragRatio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ClimbTime = Interpolate(3.5, 0.5, ClimbIndex, DI0(7), DI50(7), DI0(8), DI50(8), DragRatio)
            ElseIf ClimbIndex = 4.0 Then
                ' At climb 4.0 DI0 reads 2.5 and DI50 reads 3.0. Drag 30 gives a ratio of 0.6 and
                ' 2.5 + 0.5 * 0.6 = 2.8.
                ClimbTime = DI0(8) + (DI50(8) - DI0(8)) * DragRatio
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ClimbTime = Interpolate(4.0, 0.5, ClimbIndex, DI0(8), DI50(8), DI0(9), DI50(9), DragRatio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI0(9) + (DI50(9) - DI0(9)) * DragRatio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ClimbTime = Interpolate(4.5, 0.5, ClimbIndex, DI0(9), DI50(9), DI0(10), DI50(10), DragRatio)
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 with drag 25 gives 3.1 + (3.7 - 3.1) * 0.5 = 3.4.
                ClimbTime = DI0(10) + (DI50(10) - DI0(10)) * DragRatio
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ClimbTime = Interpolate(5.0, 0.5, ClimbIndex, DI0(10), DI50(10), DI0(11), DI50(11), DragRatio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI0(11) + (DI50(11) - DI0(11)) * DragRatio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ClimbTime = Interpolate(5.5, 0.5, ClimbIndex, DI0(11), DI50(11), DI0(12), DI50(12), DragRatio)
            ElseIf ClimbIndex = 6.0 Then
                ' At climb 6.0 the two rows are 0.9 apart, 3.6 against 4.5. That is the widest gap
                ' between DI0 and DI50 at any breakpoint, shared only with climb 6.5, so the drag
                ' ratio moves the result most here. Drag 20 gives a ratio of 0.4 and 3.6 + 0.9 *
                ' 0.4 = 3.96.
                ClimbTime = DI0(12) + (DI50(12) - DI0(12)) * DragRatio
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ClimbTime = Interpolate(6.0, 0.5, ClimbIndex, DI0(12), DI50(12), DI0(13), DI50(13), DragRatio)
            ElseIf ClimbIndex = 6.5 Then
                ' Climb 6.5 with drag 25 gives 3.9 + (4.8 - 3.9) * 0.5 = 4.35.
                ClimbTime = DI0(13) + (DI50(13) - DI0(13)) * DragRatio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ClimbTime = Interpolate(6.5, 0.5, ClimbIndex, DI0(13), DI50(13), DI0(14), DI50(14), DragRatio)
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI0(14) + (DI50(14) - DI0(14)) * DragRatio
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ClimbTime = Interpolate(7.0, 0.5, ClimbIndex, DI0(14), DI50(14), DI0(15), DI50(15), DragRatio)
            ElseIf ClimbIndex = 7.5 Then
                ' Climb 7.5 with drag 25 gives 4.48 + (4.8 - 4.48) * 0.5 = 4.64.
                ClimbTime = DI0(15) + (DI50(15) - DI0(15)) * DragRatio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ClimbTime = Interpolate(7.5, 0.5, ClimbIndex, DI0(15), DI50(15), DI0(16), DI50(16), DragRatio)
            ElseIf ClimbIndex = 8.0 Then
                ' At climb 8.0 the rows nearly meet, 4.75 against 4.8, so drag 25 gives 4.775 and
                ' the whole band spans only 0.05.
                ClimbTime = DI0(16) + (DI50(16) - DI0(16)) * DragRatio
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ' For climb 8.25 the corners are DI0(16) = 4.75, DI50(16) = 4.8, DI0(17) = 5.1 and
                ' DI50(17) = 4.8. This is the only interval in which the two rows change order
                ' between its ends: DI50 is higher at 8.0 and DI0 is higher at 8.5.
                ClimbTime = Interpolate(8.0, 0.5, ClimbIndex, DI0(16), DI50(16), DI0(17), DI50(17), DragRatio)
            ElseIf ClimbIndex = 8.5 Then
                ' Climb 8.5 is the first breakpoint where DI0 exceeds DI50. Drag 40 gives a ratio
                ' of 0.8 and 5.1 - 0.3 * 0.8 = 4.86.
                ClimbTime = DI0(17) + (DI50(17) - DI0(17)) * DragRatio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ClimbTime = Interpolate(8.5, 0.5, ClimbIndex, DI0(17), DI50(17), DI0(18), DI50(18), DragRatio)
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI0(18) + (DI50(18) - DI0(18)) * DragRatio
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ClimbTime = Interpolate(9.0, 0.5, ClimbIndex, DI0(18), DI50(18), DI0(19), DI50(19), DragRatio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI0(19) + (DI50(19) - DI0(19)) * DragRatio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ClimbTime = Interpolate(9.5, 0.5, ClimbIndex, DI0(19), DI50(19), DI0(20), DI50(20), DragRatio)
            ElseIf ClimbIndex = 10.0 Then
                ' Both rows are on their flat stretch here, DI0 at 5.1 and DI50 at 4.8. Drag 25 at
                ' climb 10.0 gives 5.1 + (4.8 - 5.1) * 0.5 = 4.95, so within this band the result
                ' falls as drag rises.
                ClimbTime = DI0(20) + (DI50(20) - DI0(20)) * DragRatio
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ClimbTime = Interpolate(10.0, 0.5, ClimbIndex, DI0(20), DI50(20), DI0(21), DI50(21), DragRatio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI0(21) + (DI50(21) - DI0(21)) * DragRatio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ClimbTime = Interpolate(10.5, 0.5, ClimbIndex, DI0(21), DI50(21), DI0(22), DI50(22), DragRatio)
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI0(22) + (DI50(22) - DI0(22)) * DragRatio
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ClimbTime = Interpolate(11.0, 0.5, ClimbIndex, DI0(22), DI50(22), DI0(23), DI50(23), DragRatio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI0(23) + (DI50(23) - DI0(23)) * DragRatio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ClimbTime = Interpolate(11.5, 0.5, ClimbIndex, DI0(23), DI50(23), DI0(24), DI50(24), DragRatio)
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI0(24) + (DI50(24) - DI0(24)) * DragRatio
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ClimbTime = Interpolate(12.0, 0.5, ClimbIndex, DI0(24), DI50(24), DI0(25), DI50(25), DragRatio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI0(25) + (DI50(25) - DI0(25)) * DragRatio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ClimbTime = Interpolate(12.5, 0.5, ClimbIndex, DI0(25), DI50(25), DI0(26), DI50(26), DragRatio)
            ElseIf ClimbIndex = 13.0 Then
                ' Upper limit of the band for climb index. The result ranges from 5.1 at drag 0 to
                ' just under 4.8 as drag approaches 50.
                ClimbTime = DI0(26) + (DI50(26) - DI0(26)) * DragRatio
            End If
        ElseIf DragIndex = 50 Then
            ' Exactly 50 reads the DI50 row alone. DragRatio is not computed in this branch.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI50(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' Climb 0.3 gives r = 0.6 and 0.0 - (0.0 - 0.38) * 0.6 = 0.228.
                IndexRatio = (ClimbIndex - 0.0) / 0.5
                ' Climb index 1.25 gives r = 0.5 and 0.75 - (0.75 - 1.13) * 0.5 = 0.94.
                ClimbTime = DI50(0) - (DI50(0) - DI50(1)) * IndexRatio
            ElseIf ClimbIndex = 0.5 Then
                ClimbTime = DI50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                IndexRatio = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 gives r = 0.5 and 0.38 + (0.75 - 0.38) * 0.5 = 0.565.
                ClimbTime = DI50(1) - (DI50(1) - DI50(2)) * IndexRatio
            ElseIf ClimbIndex = 1.0 Then
                ClimbTime = DI50(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                IndexRatio = (ClimbIndex - 1.0) / 0.5
                ClimbTime = DI50(2) - (DI50(2) - DI50(3)) * IndexRatio
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                IndexRatio = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.8 gives r = 0.6 and 1.13 + 0.37 * 0.6 = 1.352.
                ClimbTime = DI50(3) - (DI50(3) - DI50(4)) * IndexRatio
            ElseIf ClimbIndex = 2.0 Then
                ClimbTime = DI50(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                IndexRatio = (ClimbIndex - 2.0) / 0.5
                ' Climb 2.25 gives r = 0.5 and 1.5 + 0.38 * 0.5 = 1.69.
                ClimbTime = DI50(4) - (DI50(4) - DI50(5)) * IndexRatio
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                IndexRatio = (ClimbIndex - 2.5) / 0.5
                ClimbTime = DI50(5) - (DI50(5) - DI50(6)) * IndexRatio
            ElseIf ClimbIndex = 3.0 Then
                ClimbTime = DI50(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                IndexRatio = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.2 gives r = 0.4 and 2.25 + 0.38 * 0.4 = 2.402.
                ClimbTime = DI50(6) - (DI50(6) - DI50(7)) * IndexRatio
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                IndexRatio = (ClimbIndex - 3.5) / 0.5
                ClimbTime = DI50(7) - (DI50(7) - DI50(8)) * IndexRatio
            ElseIf ClimbIndex = 4.0 Then
                ' Climb 4.0 reads 3.0, which is 0.5 above DI0's 2.5 at the same climb index.
                ClimbTime = DI50(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                IndexRatio = (ClimbIndex - 4.0) / 0.5
                ' Climb 4.25 gives r = 0.5 and 3.0 + 0.35 * 0.5 = 3.175.
                ClimbTime = DI50(8) - (DI50(8) - DI50(9)) * IndexRatio
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                IndexRatio = (ClimbIndex - 4.5) / 0.5
                ' Climb 4.9 gives r = 0.8 and 3.35 + 0.35 * 0.8 = 3.63.
                ClimbTime = DI50(9) - (DI50(9) - DI50(10)) * IndexRatio
            ElseIf ClimbIndex = 5.0 Then
                ClimbTime = DI50(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                IndexRatio = (ClimbIndex - 5.0) / 0.5
                ' Climb 5.25 gives r = 0.5 and 3.7 + 0.4 * 0.5 = 3.9.
                ClimbTime = DI50(10) - (DI50(10) - DI50(11)) * IndexRatio
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                IndexRatio = (ClimbIndex - 5.5) / 0.5
                ' Climb 5.75 gives r = 0.5 and 4.1 + 0.4 * 0.5 = 4.3.
                ClimbTime = DI50(11) - (DI50(11) - DI50(12)) * IndexRatio
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI50(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                IndexRatio = (ClimbIndex - 6.0) / 0.5
                ' This is the last rising interval of the DI50 row, from 4.5 to 4.8. Past climb
                ' index 6.5 this row returns 4.8.
                ClimbTime = DI50(12) - (DI50(12) - DI50(13)) * IndexRatio
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                IndexRatio = (ClimbIndex - 6.5) / 0.5
                ' From climb 6.5 on, every interval of this band has equal ends. Each interval
                ' branch therefore returns 4.8, as does each exact branch up to 13.0.
                ClimbTime = DI50(13) - (DI50(13) - DI50(14)) * IndexRatio
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI50(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                IndexRatio = (ClimbIndex - 7.0) / 0.5
                ClimbTime = DI50(14) - (DI50(14) - DI50(15)) * IndexRatio
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                IndexRatio = (ClimbIndex - 7.5) / 0.5
                ClimbTime = DI50(15) - (DI50(15) - DI50(16)) * IndexRatio
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI50(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                IndexRatio = (ClimbIndex - 8.0) / 0.5
                ClimbTime = DI50(16) - (DI50(16) - DI50(17)) * IndexRatio
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                IndexRatio = (ClimbIndex - 8.5) / 0.5
                ClimbTime = DI50(17) - (DI50(17) - DI50(18)) * IndexRatio
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI50(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                IndexRatio = (ClimbIndex - 9.0) / 0.5
                ClimbTime = DI50(18) - (DI50(18) - DI50(19)) * IndexRatio
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                IndexRatio = (ClimbIndex - 9.5) / 0.5
                ClimbTime = DI50(19) - (DI50(19) - DI50(20)) * IndexRatio
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI50(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                IndexRatio = (ClimbIndex - 10.0) / 0.5
                ClimbTime = DI50(20) - (DI50(20) - DI50(21)) * IndexRatio
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                IndexRatio = (ClimbIndex - 10.5) / 0.5
                ClimbTime = DI50(21) - (DI50(21) - DI50(22)) * IndexRatio
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI50(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                IndexRatio = (ClimbIndex - 11.0) / 0.5
                ClimbTime = DI50(22) - (DI50(22) - DI50(23)) * IndexRatio
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                IndexRatio = (ClimbIndex - 11.5) / 0.5
                ClimbTime = DI50(23) - (DI50(23) - DI50(24)) * IndexRatio
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI50(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                IndexRatio = (ClimbIndex - 12.0) / 0.5
                ClimbTime = DI50(24) - (DI50(24) - DI50(25)) * IndexRatio
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI50(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                IndexRatio = (ClimbIndex - 12.5) / 0.5
                ClimbTime = DI50(25) - (DI50(25) - DI50(26)) * IndexRatio
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI50(26)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Fraction of the way from the DI50 row to the DI100 row. Drag 75 gives (75 - 50) /
            ' 50.0 = 0.5.
            DragRatio = (DragIndex - 50) / 50.0
            ' For integer drag indices 51 to 99 the ratio above runs from 0.02 to 0.98 in steps of
            ' 0.02. It never reaches 0 or 1 here, because 50 and 100 have their own exact bands.
            If ClimbIndex = 0.0 Then
                ' Both rows are 0.0 at climb index 0.0, so reading only DI50 here gives the same
                ' result as blending.
                ClimbTime = DI50(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' For climb 0.25 the corners passed are DI50(0) = 0.0, DI100(0) = 0.0, DI50(1) =
                ' 0.38 and DI100(1) = 0.4. Both rows agree at the interval start and differ by
                ' only 0.02 at its end.
                ClimbTime = Interpolate(0.0, 0.5, ClimbIndex, DI50(0), DI100(0), DI50(1), DI100(1), DragRatio)
            ElseIf ClimbIndex = 0.5 Then
                ' Drag 75 at climb 0.5 gives 0.38 + (0.4 - 0.38) * 0.5 = 0.39.
                ClimbTime = DI50(1) + (DI100(1) - DI50(1)) * DragRatio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ClimbTime = Interpolate(0.5, 0.5, ClimbIndex, DI50(1), DI100(1), DI50(2), DI100(2), DragRatio)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 with drag 75 gives 0.75 + (0.8 - 0.75) * 0.5 = 0.775.
                ClimbTime = DI50(2) + (DI100(2) - DI50(2)) * DragRatio
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ClimbTime = Interpolate(1.0, 0.5, ClimbIndex, DI50(2), DI100(2), DI50(3), DI100(3), DragRatio)
            ElseIf ClimbIndex = 1.5 Then
                ' Climb 1.5 with drag 90 gives a ratio of 0.8 and 1.13 + (1.2 - 1.13) * 0.8 =
                ' 1.186.
                ClimbTime = DI50(3) + (DI100(3) - DI50(3)) * DragRatio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ClimbTime = Interpolate(1.5, 0.5, ClimbIndex, DI50(3), DI100(3), DI50(4), DI100(4), DragRatio)
            ElseIf ClimbIndex = 2.0 Then
                ' Climb 2.0 with drag 75 gives 1.5 + (1.6 - 1.5) * 0.5 = 1.55.
                ClimbTime = DI50(4) + (DI100(4) - DI50(4)) * DragRatio
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ClimbTime = Interpolate(2.0, 0.5, ClimbIndex, DI50(4), DI100(4), DI50(5), DI100(5), DragRatio)
            ElseIf ClimbIndex = 2.5 Then
                ' Climb 2.5 with drag 60 gives a ratio of 0.2 and 1.88 + (1.98 - 1.88) * 0.2 =
                ' 1.9.
                ClimbTime = DI50(5) + (DI100(5) - DI50(5)) * DragRatio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ClimbTime = Interpolate(2.5, 0.5, ClimbIndex, DI50(5), DI100(5), DI50(6), DI100(6), DragRatio)
            ElseIf ClimbIndex = 3.0 Then
                ' Drag 60 at climb 3.0 gives a ratio of 0.2 and 2.25 + (2.35 - 2.25) * 0.2 = 2.27.
                ClimbTime = DI50(6) + (DI100(6) - DI50(6)) * DragRatio
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ClimbTime = Interpolate(3.0, 0.5, ClimbIndex, DI50(6), DI100(6), DI50(7), DI100(7), DragRatio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI50(7) + (DI100(7) - DI50(7)) * DragRatio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ClimbTime = Interpolate(3.5, 0.5, ClimbIndex, DI50(7), DI100(7), DI50(8), DI100(8), DragRatio)
            ElseIf ClimbIndex = 4.0 Then
                ' Climb 4.0 with drag 75 gives 3.0 + (3.25 - 3.0) * 0.5 = 3.125.
                ClimbTime = DI50(8) + (DI100(8) - DI50(8)) * DragRatio
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ClimbTime = Interpolate(4.0, 0.5, ClimbIndex, DI50(8), DI100(8), DI50(9), DI100(9), DragRatio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI50(9) + (DI100(9) - DI50(9)) * DragRatio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ClimbTime = Interpolate(4.5, 0.5, ClimbIndex, DI50(9), DI100(9), DI50(10), DI100(10), DragRatio)
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 with drag 75 gives 3.7 + (4.1 - 3.7) * 0.5 = 3.9.
                ClimbTime = DI50(10) + (DI100(10) - DI50(10)) * DragRatio
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ClimbTime = Interpolate(5.0, 0.5, ClimbIndex, DI50(10), DI100(10), DI50(11), DI100(11), DragRatio)
            ElseIf ClimbIndex = 5.5 Then
                ' Climb 5.5 with drag 75 gives 4.1 + (4.45 - 4.1) * 0.5 = 4.275.
                ClimbTime = DI50(11) + (DI100(11) - DI50(11)) * DragRatio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ClimbTime = Interpolate(5.5, 0.5, ClimbIndex, DI50(11), DI100(11), DI50(12), DI100(12), DragRatio)
            ElseIf ClimbIndex = 6.0 Then
                ' Climb 6.0 is the last breakpoint where DI50 and DI100 differ, 4.5 against 4.8.
                ' Drag 75 gives 4.5 + 0.3 * 0.5 = 4.65.
                ClimbTime = DI50(12) + (DI100(12) - DI50(12)) * DragRatio
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ' For climb 6.25 the corners are DI50(12) = 4.5, DI100(12) = 4.8, DI50(13) = 4.8
                ' and DI100(13) = 4.8. Past 6.5, all four corners passed to Interpolate in this
                ' band are 4.8.
                ClimbTime = Interpolate(6.0, 0.5, ClimbIndex, DI50(12), DI100(12), DI50(13), DI100(13), DragRatio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI50(13) + (DI100(13) - DI50(13)) * DragRatio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ClimbTime = Interpolate(6.5, 0.5, ClimbIndex, DI50(13), DI100(13), DI50(14), DI100(14), DragRatio)
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI50(14) + (DI100(14) - DI50(14)) * DragRatio
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ClimbTime = Interpolate(7.0, 0.5, ClimbIndex, DI50(14), DI100(14), DI50(15), DI100(15), DragRatio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI50(15) + (DI100(15) - DI50(15)) * DragRatio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ClimbTime = Interpolate(7.5, 0.5, ClimbIndex, DI50(15), DI100(15), DI50(16), DI100(16), DragRatio)
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI50(16) + (DI100(16) - DI50(16)) * DragRatio
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ClimbTime = Interpolate(8.0, 0.5, ClimbIndex, DI50(16), DI100(16), DI50(17), DI100(17), DragRatio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI50(17) + (DI100(17) - DI50(17)) * DragRatio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ClimbTime = Interpolate(8.5, 0.5, ClimbIndex, DI50(17), DI100(17), DI50(18), DI100(18), DragRatio)
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI50(18) + (DI100(18) - DI50(18)) * DragRatio
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ClimbTime = Interpolate(9.0, 0.5, ClimbIndex, DI50(18), DI100(18), DI50(19), DI100(19), DragRatio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI50(19) + (DI100(19) - DI50(19)) * DragRatio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ClimbTime = Interpolate(9.5, 0.5, ClimbIndex, DI50(19), DI100(19), DI50(20), DI100(20), DragRatio)
            ElseIf ClimbIndex = 10.0 Then
                ' Both rows are 4.8 here, so the drag ratio has no effect and the result is 4.8.
                ClimbTime = DI50(20) + (DI100(20) - DI50(20)) * DragRatio
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ClimbTime = Interpolate(10.0, 0.5, ClimbIndex, DI50(20), DI100(20), DI50(21), DI100(21), DragRatio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI50(21) + (DI100(21) - DI50(21)) * DragRatio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ClimbTime = Interpolate(10.5, 0.5, ClimbIndex, DI50(21), DI100(21), DI50(22), DI100(22), DragRatio)
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI50(22) + (DI100(22) - DI50(22)) * DragRatio
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ClimbTime = Interpolate(11.0, 0.5, ClimbIndex, DI50(22), DI100(22), DI50(23), DI100(23), DragRatio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI50(23) + (DI100(23) - DI50(23)) * DragRatio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ClimbTime = Interpolate(11.5, 0.5, ClimbIndex, DI50(23), DI100(23), DI50(24), DI100(24), DragRatio)
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI50(24) + (DI100(24) - DI50(24)) * DragRatio
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ClimbTime = Interpolate(12.0, 0.5, ClimbIndex, DI50(24), DI100(24), DI50(25), DI100(25), DragRatio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI50(25) + (DI100(25) - DI50(25)) * DragRatio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ClimbTime = Interpolate(12.5, 0.5, ClimbIndex, DI50(25), DI100(25), DI50(26), DI100(26), DragRatio)
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI50(26) + (DI100(26) - DI50(26)) * DragRatio
            End If
        ElseIf DragIndex = 100 Then
            ' Exactly 100 reads the DI100 row alone.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI100(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                IndexRatio = (ClimbIndex - 0.0) / 0.5
                ' Climb index 0.1 gives r = 0.2 and 0.0 - (0.0 - 0.4) * 0.2 = 0.08.
                ClimbTime = DI100(0) - (DI100(0) - DI100(1)) * IndexRatio
            ElseIf ClimbIndex = 0.5 Then
                ClimbTime = DI100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                IndexRatio = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 gives r = 0.5 and 0.4 + (0.8 - 0.4) * 0.5 = 0.6.
                ClimbTime = DI100(1) - (DI100(1) - DI100(2)) * IndexRatio
            ElseIf ClimbIndex = 1.0 Then
                ClimbTime = DI100(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                IndexRatio = (ClimbIndex - 1.0) / 0.5
                ClimbTime = DI100(2) - (DI100(2) - DI100(3)) * IndexRatio
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                IndexRatio = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 gives r = 0.5 and 1.2 + 0.4 * 0.5 = 1.4, so up to climb 2.0 the drag
                ' 100 result is 0.8 times the climb index.
                ClimbTime = DI100(3) - (DI100(3) - DI100(4)) * IndexRatio
            ElseIf ClimbIndex = 2.0 Then
                ClimbTime = DI100(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                IndexRatio = (ClimbIndex - 2.0) / 0.5
                ' Climb 2.25 gives r = 0.5 and 1.6 + 0.38 * 0.5 = 1.79.
                ClimbTime = DI100(4) - (DI100(4) - DI100(5)) * IndexRatio
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                IndexRatio = (ClimbIndex - 2.5) / 0.5
                ClimbTime = DI100(5) - (DI100(5) - DI100(6)) * IndexRatio
            ElseIf ClimbIndex = 3.0 Then
                ClimbTime = DI100(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                IndexRatio = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 gives r = 0.5 and 2.35 + 0.45 * 0.5 = 2.575.
                ClimbTime = DI100(6) - (DI100(6) - DI100(7)) * IndexRatio
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                IndexRatio = (ClimbIndex - 3.5) / 0.5
                ' Climb 3.9 gives r = 0.8 and 2.8 + 0.45 * 0.8 = 3.16.
                ClimbTime = DI100(7) - (DI100(7) - DI100(8)) * IndexRatio
            ElseIf ClimbIndex = 4.0 Then
                ClimbTime = DI100(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                IndexRatio = (ClimbIndex - 4.0) / 0.5
                ' Climb 4.1 gives r = 0.2 and 3.25 + 0.43 * 0.2 = 3.336.
                ClimbTime = DI100(8) - (DI100(8) - DI100(9)) * IndexRatio
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                IndexRatio = (ClimbIndex - 4.5) / 0.5
                ' Climb 4.75 gives r = 0.5 and 3.68 + 0.42 * 0.5 = 3.89.
                ClimbTime = DI100(9) - (DI100(9) - DI100(10)) * IndexRatio
            ElseIf ClimbIndex = 5.0 Then
                ClimbTime = DI100(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                IndexRatio = (ClimbIndex - 5.0) / 0.5
                ' Climb 5.25 gives r = 0.5 and 4.1 + 0.35 * 0.5 = 4.275.
                ClimbTime = DI100(10) - (DI100(10) - DI100(11)) * IndexRatio
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                IndexRatio = (ClimbIndex - 5.5) / 0.5
                ' This is the last rising interval of the DI100 row, from 4.45 to 4.8.
                ClimbTime = DI100(11) - (DI100(11) - DI100(12)) * IndexRatio
            ElseIf ClimbIndex = 6.0 Then
                ' Climb 6.0 reads 4.8, the flat value of this row. Every later breakpoint and
                ' interval in this band returns the same 4.8.
                ClimbTime = DI100(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                IndexRatio = (ClimbIndex - 6.0) / 0.5
                ClimbTime = DI100(12) - (DI100(12) - DI100(13)) * IndexRatio
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                IndexRatio = (ClimbIndex - 6.5) / 0.5
                ClimbTime = DI100(13) - (DI100(13) - DI100(14)) * IndexRatio
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI100(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                IndexRatio = (ClimbIndex - 7.0) / 0.5
                ClimbTime = DI100(14) - (DI100(14) - DI100(15)) * IndexRatio
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                IndexRatio = (ClimbIndex - 7.5) / 0.5
                ClimbTime = DI100(15) - (DI100(15) - DI100(16)) * IndexRatio
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI100(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                IndexRatio = (ClimbIndex - 8.0) / 0.5
                ClimbTime = DI100(16) - (DI100(16) - DI100(17)) * IndexRatio
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                IndexRatio = (ClimbIndex - 8.5) / 0.5
                ClimbTime = DI100(17) - (DI100(17) - DI100(18)) * IndexRatio
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI100(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                IndexRatio = (ClimbIndex - 9.0) / 0.5
                ClimbTime = DI100(18) - (DI100(18) - DI100(19)) * IndexRatio
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                IndexRatio = (ClimbIndex - 9.5) / 0.5
                ClimbTime = DI100(19) - (DI100(19) - DI100(20)) * IndexRatio
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI100(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                IndexRatio = (ClimbIndex - 10.0) / 0.5
                ClimbTime = DI100(20) - (DI100(20) - DI100(21)) * IndexRatio
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                IndexRatio = (ClimbIndex - 10.5) / 0.5
                ClimbTime = DI100(21) - (DI100(21) - DI100(22)) * IndexRatio
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI100(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                IndexRatio = (ClimbIndex - 11.0) / 0.5
                ClimbTime = DI100(22) - (DI100(22) - DI100(23)) * IndexRatio
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                IndexRatio = (ClimbIndex - 11.5) / 0.5
                ClimbTime = DI100(23) - (DI100(23) - DI100(24)) * IndexRatio
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI100(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                IndexRatio = (ClimbIndex - 12.0) / 0.5
                ClimbTime = DI100(24) - (DI100(24) - DI100(25)) * IndexRatio
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI100(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                IndexRatio = (ClimbIndex - 12.5) / 0.5
                ClimbTime = DI100(25) - (DI100(25) - DI100(26)) * IndexRatio
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI100(26)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Fraction of the way from the DI100 row to the DI150 row. Drag 120 gives (120 - 100)
            ' / 50.0 = 0.4.
            DragRatio = (DragIndex - 100) / 50.0
            ' For drag indices 101 to 149 the ratio runs from 0.02 to 0.98. As in every band, it
            ' is computed before the climb tests, so a climb index that matches no branch still
            ' computes it and then returns 0.0.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI100(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' For climb 0.25 the corners are DI100(0) = 0.0, DI150(0) = 0.0, DI100(1) = 0.4
                ' and DI150(1) = 0.43.
                ClimbTime = Interpolate(0.0, 0.5, ClimbIndex, DI100(0), DI150(0), DI100(1), DI150(1), DragRatio)
            ElseIf ClimbIndex = 0.5 Then
                ' Drag 120 at climb 0.5 gives 0.4 + (0.43 - 0.4) * 0.4 = 0.412.
                ClimbTime = DI100(1) + (DI150(1) - DI100(1)) * DragRatio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ClimbTime = Interpolate(0.5, 0.5, ClimbIndex, DI100(1), DI150(1), DI100(2), DI150(2), DragRatio)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 with drag 140 gives a ratio of 0.8 and 0.8 + (0.85 - 0.8) * 0.8 =
                ' 0.84.
                ClimbTime = DI100(2) + (DI150(2) - DI100(2)) * DragRatio
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ClimbTime = Interpolate(1.0, 0.5, ClimbIndex, DI100(2), DI150(2), DI100(3), DI150(3), DragRatio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI100(3) + (DI150(3) - DI100(3)) * DragRatio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ClimbTime = Interpolate(1.5, 0.5, ClimbIndex, DI100(3), DI150(3), DI100(4), DI150(4), DragRatio)
            ElseIf ClimbIndex = 2.0 Then
                ' Climb 2.0 with drag 120 gives a ratio of 0.4 and 1.6 + (1.7 - 1.6) * 0.4 = 1.64.
                ClimbTime = DI100(4) + (DI150(4) - DI100(4)) * DragRatio
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ClimbTime = Interpolate(2.0, 0.5, ClimbIndex, DI100(4), DI150(4), DI100(5), DI150(5), DragRatio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI100(5) + (DI150(5) - DI100(5)) * DragRatio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ClimbTime = Interpolate(2.5, 0.5, ClimbIndex, DI100(5), DI150(5), DI100(6), DI150(6), DragRatio)
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 with drag 125 gives a ratio of 0.5 and 2.35 + (2.55 - 2.35) * 0.5 =
                ' 2.45.
                ClimbTime = DI100(6) + (DI150(6) - DI100(6)) * DragRatio
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ClimbTime = Interpolate(3.0, 0.5, ClimbIndex, DI100(6), DI150(6), DI100(7), DI150(7), DragRatio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI100(7) + (DI150(7) - DI100(7)) * DragRatio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ClimbTime = Interpolate(3.5, 0.5, ClimbIndex, DI100(7), DI150(7), DI100(8), DI150(8), DragRatio)
            ElseIf ClimbIndex = 4.0 Then
                ' Climb 4.0 with drag 110 gives a ratio of 0.2 and 3.25 + (3.5 - 3.25) * 0.2 =
                ' 3.3.
                ClimbTime = DI100(8) + (DI150(8) - DI100(8)) * DragRatio
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ClimbTime = Interpolate(4.0, 0.5, ClimbIndex, DI100(8), DI150(8), DI100(9), DI150(9), DragRatio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI100(9) + (DI150(9) - DI100(9)) * DragRatio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ClimbTime = Interpolate(4.5, 0.5, ClimbIndex, DI100(9), DI150(9), DI100(10), DI150(10), DragRatio)
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 with drag 130 gives a ratio of 0.6 and 4.1 + (4.3 - 4.1) * 0.6 = 4.22.
                ClimbTime = DI100(10) + (DI150(10) - DI100(10)) * DragRatio
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ClimbTime = Interpolate(5.0, 0.5, ClimbIndex, DI100(10), DI150(10), DI100(11), DI150(11), DragRatio)
            ElseIf ClimbIndex = 5.5 Then
                ' At climb 5.5, DI100 is 4.45 and DI150 has reached its flat 4.75. Drag 130 gives
                ' 4.45 + 0.3 * 0.6 = 4.63.
                ClimbTime = DI100(11) + (DI150(11) - DI100(11)) * DragRatio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ' For climb 5.75 the corners are DI100(11) = 4.45, DI150(11) = 4.75, DI100(12) =
                ' 4.8 and DI150(12) = 4.75. The rows change order inside this interval: DI150 is
                ' higher at 5.5 and DI100 is higher at 6.0.
                ClimbTime = Interpolate(5.5, 0.5, ClimbIndex, DI100(11), DI150(11), DI100(12), DI150(12), DragRatio)
            ElseIf ClimbIndex = 6.0 Then
                ' From climb 6.0 up, DI100 stays at 4.8, above DI150's 4.75, so the result falls
                ' slightly as drag rises. Drag 140 gives 4.8 - 0.05 * 0.8 = 4.76.
                ClimbTime = DI100(12) + (DI150(12) - DI100(12)) * DragRatio
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ClimbTime = Interpolate(6.0, 0.5, ClimbIndex, DI100(12), DI150(12), DI100(13), DI150(13), DragRatio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI100(13) + (DI150(13) - DI100(13)) * DragRatio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ClimbTime = Interpolate(6.5, 0.5, ClimbIndex, DI100(13), DI150(13), DI100(14), DI150(14), DragRatio)
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI100(14) + (DI150(14) - DI100(14)) * DragRatio
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ClimbTime = Interpolate(7.0, 0.5, ClimbIndex, DI100(14), DI150(14), DI100(15), DI150(15), DragRatio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI100(15) + (DI150(15) - DI100(15)) * DragRatio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ClimbTime = Interpolate(7.5, 0.5, ClimbIndex, DI100(15), DI150(15), DI100(16), DI150(16), DragRatio)
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI100(16) + (DI150(16) - DI100(16)) * DragRatio
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ClimbTime = Interpolate(8.0, 0.5, ClimbIndex, DI100(16), DI150(16), DI100(17), DI150(17), DragRatio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI100(17) + (DI150(17) - DI100(17)) * DragRatio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ClimbTime = Interpolate(8.5, 0.5, ClimbIndex, DI100(17), DI150(17), DI100(18), DI150(18), DragRatio)
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI100(18) + (DI150(18) - DI100(18)) * DragRatio
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ClimbTime = Interpolate(9.0, 0.5, ClimbIndex, DI100(18), DI150(18), DI100(19), DI150(19), DragRatio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI100(19) + (DI150(19) - DI100(19)) * DragRatio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ClimbTime = Interpolate(9.5, 0.5, ClimbIndex, DI100(19), DI150(19), DI100(20), DI150(20), DragRatio)
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI100(20) + (DI150(20) - DI100(20)) * DragRatio
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ClimbTime = Interpolate(10.0, 0.5, ClimbIndex, DI100(20), DI150(20), DI100(21), DI150(21), DragRatio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI100(21) + (DI150(21) - DI100(21)) * DragRatio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ClimbTime = Interpolate(10.5, 0.5, ClimbIndex, DI100(21), DI150(21), DI100(22), DI150(22), DragRatio)
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI100(22) + (DI150(22) - DI100(22)) * DragRatio
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ClimbTime = Interpolate(11.0, 0.5, ClimbIndex, DI100(22), DI150(22), DI100(23), DI150(23), DragRatio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI100(23) + (DI150(23) - DI100(23)) * DragRatio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ClimbTime = Interpolate(11.5, 0.5, ClimbIndex, DI100(23), DI150(23), DI100(24), DI150(24), DragRatio)
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI100(24) + (DI150(24) - DI100(24)) * DragRatio
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ClimbTime = Interpolate(12.0, 0.5, ClimbIndex, DI100(24), DI150(24), DI100(25), DI150(25), DragRatio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI100(25) + (DI150(25) - DI100(25)) * DragRatio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ClimbTime = Interpolate(12.5, 0.5, ClimbIndex, DI100(25), DI150(25), DI100(26), DI150(26), DragRatio)
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI100(26) + (DI150(26) - DI100(26)) * DragRatio
            End If
        ElseIf DragIndex = 150 Then
            ' Exactly 150 reads the DI150 row alone.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI150(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                IndexRatio = (ClimbIndex - 0.0) / 0.5
                ' Climb 0.25 gives r = 0.5 and 0.0 + 0.43 * 0.5 = 0.215.
                ClimbTime = DI150(0) - (DI150(0) - DI150(1)) * IndexRatio
            ElseIf ClimbIndex = 0.5 Then
                ClimbTime = DI150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                IndexRatio = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 gives r = 0.5 and 0.43 + 0.42 * 0.5 = 0.64.
                ClimbTime = DI150(1) - (DI150(1) - DI150(2)) * IndexRatio
            ElseIf ClimbIndex = 1.0 Then
                ClimbTime = DI150(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                IndexRatio = (ClimbIndex - 1.0) / 0.5
                ClimbTime = DI150(2) - (DI150(2) - DI150(3)) * IndexRatio
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                IndexRatio = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 gives r = 0.5 and 1.28 + 0.42 * 0.5 = 1.49.
                ClimbTime = DI150(3) - (DI150(3) - DI150(4)) * IndexRatio
            ElseIf ClimbIndex = 2.0 Then
                ClimbTime = DI150(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                IndexRatio = (ClimbIndex - 2.0) / 0.5
                ClimbTime = DI150(4) - (DI150(4) - DI150(5)) * IndexRatio
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                IndexRatio = (ClimbIndex - 2.5) / 0.5
                ' Climb 2.75 gives r = 0.5 and 2.13 + 0.42 * 0.5 = 2.34.
                ClimbTime = DI150(5) - (DI150(5) - DI150(6)) * IndexRatio
            ElseIf ClimbIndex = 3.0 Then
                ClimbTime = DI150(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                IndexRatio = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 gives r = 0.5 and 2.55 + 0.48 * 0.5 = 2.79.
                ClimbTime = DI150(6) - (DI150(6) - DI150(7)) * IndexRatio
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                IndexRatio = (ClimbIndex - 3.5) / 0.5
                ' Climb 3.75 gives r = 0.5 and 3.03 + 0.47 * 0.5 = 3.265.
                ClimbTime = DI150(7) - (DI150(7) - DI150(8)) * IndexRatio
            ElseIf ClimbIndex = 4.0 Then
                ClimbTime = DI150(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                IndexRatio = (ClimbIndex - 4.0) / 0.5
                ' Climb 4.25 gives r = 0.5 and 3.5 + 0.4 * 0.5 = 3.7.
                ClimbTime = DI150(8) - (DI150(8) - DI150(9)) * IndexRatio
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                IndexRatio = (ClimbIndex - 4.5) / 0.5
                ' Climb 4.9 gives r = 0.8 and 3.9 + 0.4 * 0.8 = 4.22.
                ClimbTime = DI150(9) - (DI150(9) - DI150(10)) * IndexRatio
            ElseIf ClimbIndex = 5.0 Then
                ClimbTime = DI150(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                IndexRatio = (ClimbIndex - 5.0) / 0.5
                ' This is the last rising interval of the DI150 row, from 4.3 to 4.75. Climb 5.25
                ' gives 4.525.
                ClimbTime = DI150(10) - (DI150(10) - DI150(11)) * IndexRatio
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                IndexRatio = (ClimbIndex - 5.5) / 0.5
                ' From climb 5.5 up, both ends of every interval in this band are 4.75, so each
                ' interval formula returns 4.75 unchanged.
                ClimbTime = DI150(11) - (DI150(11) - DI150(12)) * IndexRatio
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI150(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                IndexRatio = (ClimbIndex - 6.0) / 0.5
                ClimbTime = DI150(12) - (DI150(12) - DI150(13)) * IndexRatio
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                IndexRatio = (ClimbIndex - 6.5) / 0.5
                ClimbTime = DI150(13) - (DI150(13) - DI150(14)) * IndexRatio
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI150(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                IndexRatio = (ClimbIndex - 7.0) / 0.5
                ClimbTime = DI150(14) - (DI150(14) - DI150(15)) * IndexRatio
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                IndexRatio = (ClimbIndex - 7.5) / 0.5
                ClimbTime = DI150(15) - (DI150(15) - DI150(16)) * IndexRatio
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI150(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                IndexRatio = (ClimbIndex - 8.0) / 0.5
                ClimbTime = DI150(16) - (DI150(16) - DI150(17)) * IndexRatio
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                IndexRatio = (ClimbIndex - 8.5) / 0.5
                ClimbTime = DI150(17) - (DI150(17) - DI150(18)) * IndexRatio
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI150(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                IndexRatio = (ClimbIndex - 9.0) / 0.5
                ClimbTime = DI150(18) - (DI150(18) - DI150(19)) * IndexRatio
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                IndexRatio = (ClimbIndex - 9.5) / 0.5
                ClimbTime = DI150(19) - (DI150(19) - DI150(20)) * IndexRatio
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI150(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                IndexRatio = (ClimbIndex - 10.0) / 0.5
                ClimbTime = DI150(20) - (DI150(20) - DI150(21)) * IndexRatio
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                IndexRatio = (ClimbIndex - 10.5) / 0.5
                ClimbTime = DI150(21) - (DI150(21) - DI150(22)) * IndexRatio
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI150(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                IndexRatio = (ClimbIndex - 11.0) / 0.5
                ClimbTime = DI150(22) - (DI150(22) - DI150(23)) * IndexRatio
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                IndexRatio = (ClimbIndex - 11.5) / 0.5
                ClimbTime = DI150(23) - (DI150(23) - DI150(24)) * IndexRatio
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI150(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                IndexRatio = (ClimbIndex - 12.0) / 0.5
                ClimbTime = DI150(24) - (DI150(24) - DI150(25)) * IndexRatio
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI150(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                IndexRatio = (ClimbIndex - 12.5) / 0.5
                ClimbTime = DI150(25) - (DI150(25) - DI150(26)) * IndexRatio
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI150(26)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Fraction of the way from the DI150 row to the DI200 row. Drag 175 gives 0.5.
            DragRatio = (DragIndex - 150) / 50.0
            ' For drag indices 151 to 199 the ratio runs from 0.02 to 0.98. DI150 is now the lower
            ' row and DI200 the upper one.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI150(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' For climb 0.25 the corners are DI150(0) = 0.0, DI200(0) = 0.0, DI150(1) = 0.43
                ' and DI200(1) = 0.45.
                ClimbTime = Interpolate(0.0, 0.5, ClimbIndex, DI150(0), DI200(0), DI150(1), DI200(1), DragRatio)
            ElseIf ClimbIndex = 0.5 Then
                ' Drag 175 at climb 0.5 gives 0.43 + (0.45 - 0.43) * 0.5 = 0.44.
                ClimbTime = DI150(1) + (DI200(1) - DI150(1)) * DragRatio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ClimbTime = Interpolate(0.5, 0.5, ClimbIndex, DI150(1), DI200(1), DI150(2), DI200(2), DragRatio)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 with drag 175 gives 0.85 + (0.9 - 0.85) * 0.5 = 0.875.
                ClimbTime = DI150(2) + (DI200(2) - DI150(2)) * DragRatio
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ClimbTime = Interpolate(1.0, 0.5, ClimbIndex, DI150(2), DI200(2), DI150(3), DI200(3), DragRatio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI150(3) + (DI200(3) - DI150(3)) * DragRatio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ClimbTime = Interpolate(1.5, 0.5, ClimbIndex, DI150(3), DI200(3), DI150(4), DI200(4), DragRatio)
            ElseIf ClimbIndex = 2.0 Then
                ' Climb 2.0 with drag 190 gives a ratio of 0.8 and 1.7 + (1.8 - 1.7) * 0.8 = 1.78.
                ClimbTime = DI150(4) + (DI200(4) - DI150(4)) * DragRatio
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ClimbTime = Interpolate(2.0, 0.5, ClimbIndex, DI150(4), DI200(4), DI150(5), DI200(5), DragRatio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI150(5) + (DI200(5) - DI150(5)) * DragRatio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ClimbTime = Interpolate(2.5, 0.5, ClimbIndex, DI150(5), DI200(5), DI150(6), DI200(6), DragRatio)
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 with drag 175 gives 2.55 + (2.75 - 2.55) * 0.5 = 2.65.
                ClimbTime = DI150(6) + (DI200(6) - DI150(6)) * DragRatio
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ClimbTime = Interpolate(3.0, 0.5, ClimbIndex, DI150(6), DI200(6), DI150(7), DI200(7), DragRatio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI150(7) + (DI200(7) - DI150(7)) * DragRatio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ClimbTime = Interpolate(3.5, 0.5, ClimbIndex, DI150(7), DI200(7), DI150(8), DI200(8), DragRatio)
            ElseIf ClimbIndex = 4.0 Then
                ' Climb 4.0 with drag 160 gives a ratio of 0.2 and 3.5 + (3.75 - 3.5) * 0.2 =
                ' 3.55.
                ClimbTime = DI150(8) + (DI200(8) - DI150(8)) * DragRatio
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ClimbTime = Interpolate(4.0, 0.5, ClimbIndex, DI150(8), DI200(8), DI150(9), DI200(9), DragRatio)
            ElseIf ClimbIndex = 4.5 Then
                ' Climb 4.5 with drag 175 gives 3.9 + (4.25 - 3.9) * 0.5 = 4.075.
                ClimbTime = DI150(9) + (DI200(9) - DI150(9)) * DragRatio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ClimbTime = Interpolate(4.5, 0.5, ClimbIndex, DI150(9), DI200(9), DI150(10), DI200(10), DragRatio)
            ElseIf ClimbIndex = 5.0 Then
                ' At climb 5.0, DI150 is 4.3 and DI200 is already flat at 4.75. Drag 160 gives a
                ' ratio of 0.2 and 4.39.
                ClimbTime = DI150(10) + (DI200(10) - DI150(10)) * DragRatio
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ' For climb 5.25 the corners are DI150(10) = 4.3, DI200(10) = 4.75, DI150(11) =
                ' 4.75 and DI200(11) = 4.75. This is the last interval of the band whose corners
                ' are not all equal.
                ClimbTime = Interpolate(5.0, 0.5, ClimbIndex, DI150(10), DI200(10), DI150(11), DI200(11), DragRatio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI150(11) + (DI200(11) - DI150(11)) * DragRatio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ClimbTime = Interpolate(5.5, 0.5, ClimbIndex, DI150(11), DI200(11), DI150(12), DI200(12), DragRatio)
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI150(12) + (DI200(12) - DI150(12)) * DragRatio
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ClimbTime = Interpolate(6.0, 0.5, ClimbIndex, DI150(12), DI200(12), DI150(13), DI200(13), DragRatio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI150(13) + (DI200(13) - DI150(13)) * DragRatio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ClimbTime = Interpolate(6.5, 0.5, ClimbIndex, DI150(13), DI200(13), DI150(14), DI200(14), DragRatio)
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI150(14) + (DI200(14) - DI150(14)) * DragRatio
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ClimbTime = Interpolate(7.0, 0.5, ClimbIndex, DI150(14), DI200(14), DI150(15), DI200(15), DragRatio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI150(15) + (DI200(15) - DI150(15)) * DragRatio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ClimbTime = Interpolate(7.5, 0.5, ClimbIndex, DI150(15), DI200(15), DI150(16), DI200(16), DragRatio)
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI150(16) + (DI200(16) - DI150(16)) * DragRatio
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ClimbTime = Interpolate(8.0, 0.5, ClimbIndex, DI150(16), DI200(16), DI150(17), DI200(17), DragRatio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI150(17) + (DI200(17) - DI150(17)) * DragRatio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ClimbTime = Interpolate(8.5, 0.5, ClimbIndex, DI150(17), DI200(17), DI150(18), DI200(18), DragRatio)
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI150(18) + (DI200(18) - DI150(18)) * DragRatio
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ClimbTime = Interpolate(9.0, 0.5, ClimbIndex, DI150(18), DI200(18), DI150(19), DI200(19), DragRatio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI150(19) + (DI200(19) - DI150(19)) * DragRatio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ClimbTime = Interpolate(9.5, 0.5, ClimbIndex, DI150(19), DI200(19), DI150(20), DI200(20), DragRatio)
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI150(20) + (DI200(20) - DI150(20)) * DragRatio
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ClimbTime = Interpolate(10.0, 0.5, ClimbIndex, DI150(20), DI200(20), DI150(21), DI200(21), DragRatio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI150(21) + (DI200(21) - DI150(21)) * DragRatio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ClimbTime = Interpolate(10.5, 0.5, ClimbIndex, DI150(21), DI200(21), DI150(22), DI200(22), DragRatio)
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI150(22) + (DI200(22) - DI150(22)) * DragRatio
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ClimbTime = Interpolate(11.0, 0.5, ClimbIndex, DI150(22), DI200(22), DI150(23), DI200(23), DragRatio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI150(23) + (DI200(23) - DI150(23)) * DragRatio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ClimbTime = Interpolate(11.5, 0.5, ClimbIndex, DI150(23), DI200(23), DI150(24), DI200(24), DragRatio)
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI150(24) + (DI200(24) - DI150(24)) * DragRatio
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ClimbTime = Interpolate(12.0, 0.5, ClimbIndex, DI150(24), DI200(24), DI150(25), DI200(25), DragRatio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI150(25) + (DI200(25) - DI150(25)) * DragRatio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ClimbTime = Interpolate(12.5, 0.5, ClimbIndex, DI150(25), DI200(25), DI150(26), DI200(26), DragRatio)
            ElseIf ClimbIndex = 13.0 Then
                ' Both rows are 4.75 at climb 13.0, so this band returns 4.75 there for any drag
                ' index from 151 to 199.
                ClimbTime = DI150(26) + (DI200(26) - DI150(26)) * DragRatio
            End If
        ElseIf DragIndex = 200 Then
            ' Exactly 200 reads the DI200 row alone.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI200(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                IndexRatio = (ClimbIndex - 0.0) / 0.5
                ' Climb 0.25 gives r = 0.5 and 0.0 + 0.45 * 0.5 = 0.225.
                ClimbTime = DI200(0) - (DI200(0) - DI200(1)) * IndexRatio
            ElseIf ClimbIndex = 0.5 Then
                ClimbTime = DI200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                IndexRatio = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 gives r = 0.5 and 0.45 + 0.45 * 0.5 = 0.675.
                ClimbTime = DI200(1) - (DI200(1) - DI200(2)) * IndexRatio
            ElseIf ClimbIndex = 1.0 Then
                ClimbTime = DI200(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                IndexRatio = (ClimbIndex - 1.0) / 0.5
                ClimbTime = DI200(2) - (DI200(2) - DI200(3)) * IndexRatio
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                IndexRatio = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 gives r = 0.5 and 1.35 + 0.45 * 0.5 = 1.575.
                ClimbTime = DI200(3) - (DI200(3) - DI200(4)) * IndexRatio
            ElseIf ClimbIndex = 2.0 Then
                ClimbTime = DI200(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                IndexRatio = (ClimbIndex - 2.0) / 0.5
                ' Climb 2.25 gives r = 0.5 and 1.8 + 0.48 * 0.5 = 2.04.
                ClimbTime = DI200(4) - (DI200(4) - DI200(5)) * IndexRatio
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                IndexRatio = (ClimbIndex - 2.5) / 0.5
                ' Climb 2.75 gives r = 0.5 and 2.28 + 0.47 * 0.5 = 2.515.
                ClimbTime = DI200(5) - (DI200(5) - DI200(6)) * IndexRatio
            ElseIf ClimbIndex = 3.0 Then
                ClimbTime = DI200(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                IndexRatio = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 gives r = 0.5 and 2.75 + 0.5 * 0.5 = 3.0.
                ClimbTime = DI200(6) - (DI200(6) - DI200(7)) * IndexRatio
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                IndexRatio = (ClimbIndex - 3.5) / 0.5
                ' Climb 3.9 gives r = 0.8 and 3.25 + 0.5 * 0.8 = 3.65.
                ClimbTime = DI200(7) - (DI200(7) - DI200(8)) * IndexRatio
            ElseIf ClimbIndex = 4.0 Then
                ClimbTime = DI200(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                IndexRatio = (ClimbIndex - 4.0) / 0.5
                ' Climb 4.25 gives r = 0.5 and 3.75 + 0.5 * 0.5 = 4.0.
                ClimbTime = DI200(8) - (DI200(8) - DI200(9)) * IndexRatio
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                IndexRatio = (ClimbIndex - 4.5) / 0.5
                ' This is the last rising interval of the DI200 row, from 4.25 to 4.75.
                ClimbTime = DI200(9) - (DI200(9) - DI200(10)) * IndexRatio
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 reads 4.75, and every later branch of this band returns the same
                ' value.
                ClimbTime = DI200(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                IndexRatio = (ClimbIndex - 5.0) / 0.5
                ClimbTime = DI200(10) - (DI200(10) - DI200(11)) * IndexRatio
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                IndexRatio = (ClimbIndex - 5.5) / 0.5
                ClimbTime = DI200(11) - (DI200(11) - DI200(12)) * IndexRatio
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI200(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                IndexRatio = (ClimbIndex - 6.0) / 0.5
                ClimbTime = DI200(12) - (DI200(12) - DI200(13)) * IndexRatio
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                IndexRatio = (ClimbIndex - 6.5) / 0.5
                ClimbTime = DI200(13) - (DI200(13) - DI200(14)) * IndexRatio
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI200(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                IndexRatio = (ClimbIndex - 7.0) / 0.5
                ClimbTime = DI200(14) - (DI200(14) - DI200(15)) * IndexRatio
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                IndexRatio = (ClimbIndex - 7.5) / 0.5
                ClimbTime = DI200(15) - (DI200(15) - DI200(16)) * IndexRatio
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI200(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                IndexRatio = (ClimbIndex - 8.0) / 0.5
                ClimbTime = DI200(16) - (DI200(16) - DI200(17)) * IndexRatio
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                IndexRatio = (ClimbIndex - 8.5) / 0.5
                ClimbTime = DI200(17) - (DI200(17) - DI200(18)) * IndexRatio
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI200(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                IndexRatio = (ClimbIndex - 9.0) / 0.5
                ClimbTime = DI200(18) - (DI200(18) - DI200(19)) * IndexRatio
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                IndexRatio = (ClimbIndex - 9.5) / 0.5
                ClimbTime = DI200(19) - (DI200(19) - DI200(20)) * IndexRatio
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI200(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                IndexRatio = (ClimbIndex - 10.0) / 0.5
                ClimbTime = DI200(20) - (DI200(20) - DI200(21)) * IndexRatio
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                IndexRatio = (ClimbIndex - 10.5) / 0.5
                ClimbTime = DI200(21) - (DI200(21) - DI200(22)) * IndexRatio
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI200(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                IndexRatio = (ClimbIndex - 11.0) / 0.5
                ClimbTime = DI200(22) - (DI200(22) - DI200(23)) * IndexRatio
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                IndexRatio = (ClimbIndex - 11.5) / 0.5
                ClimbTime = DI200(23) - (DI200(23) - DI200(24)) * IndexRatio
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI200(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                IndexRatio = (ClimbIndex - 12.0) / 0.5
                ClimbTime = DI200(24) - (DI200(24) - DI200(25)) * IndexRatio
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI200(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                IndexRatio = (ClimbIndex - 12.5) / 0.5
                ClimbTime = DI200(25) - (DI200(25) - DI200(26)) * IndexRatio
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI200(26)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The rows here are 100 apart, so the divisor is 100.0. Drag 250 gives 0.5. Dividing
            ' by 50.0 instead would give up to 1.98 at drag 299 and push the blend past the DI300
            ' row.
            DragRatio = (DragIndex - 200) / 100.0
            ' For drag indices 201 to 299 the ratio above runs from 0.01 to 0.99 in steps of 0.01.
            ' That is half the step of the 50-wide bands, so one drag unit moves the blend half as
            ' far here.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI200(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' For climb 0.25 the corners are DI200(0) = 0.0, DI300(0) = 0.0, DI200(1) = 0.45
                ' and DI300(1) = 0.55.
                ClimbTime = Interpolate(0.0, 0.5, ClimbIndex, DI200(0), DI300(0), DI200(1), DI300(1), DragRatio)
            ElseIf ClimbIndex = 0.5 Then
                ' Drag 250 at climb 0.5 gives 0.45 + (0.55 - 0.45) * 0.5 = 0.5.
                ClimbTime = DI200(1) + (DI300(1) - DI200(1)) * DragRatio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ClimbTime = Interpolate(0.5, 0.5, ClimbIndex, DI200(1), DI300(1), DI200(2), DI300(2), DragRatio)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 with drag 250 gives 0.9 + (1.1 - 0.9) * 0.5 = 1.0.
                ClimbTime = DI200(2) + (DI300(2) - DI200(2)) * DragRatio
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ClimbTime = Interpolate(1.0, 0.5, ClimbIndex, DI200(2), DI300(2), DI200(3), DI300(3), DragRatio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI200(3) + (DI300(3) - DI200(3)) * DragRatio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ClimbTime = Interpolate(1.5, 0.5, ClimbIndex, DI200(3), DI300(3), DI200(4), DI300(4), DragRatio)
            ElseIf ClimbIndex = 2.0 Then
                ' Climb 2.0 with drag 220 gives a ratio of 0.2 and 1.8 + (2.2 - 1.8) * 0.2 = 1.88.
                ClimbTime = DI200(4) + (DI300(4) - DI200(4)) * DragRatio
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ClimbTime = Interpolate(2.0, 0.5, ClimbIndex, DI200(4), DI300(4), DI200(5), DI300(5), DragRatio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI200(5) + (DI300(5) - DI200(5)) * DragRatio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ClimbTime = Interpolate(2.5, 0.5, ClimbIndex, DI200(5), DI300(5), DI200(6), DI300(6), DragRatio)
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 with drag 250 gives 2.75 + (3.4 - 2.75) * 0.5 = 3.075.
                ClimbTime = DI200(6) + (DI300(6) - DI200(6)) * DragRatio
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ClimbTime = Interpolate(3.0, 0.5, ClimbIndex, DI200(6), DI300(6), DI200(7), DI300(7), DragRatio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI200(7) + (DI300(7) - DI200(7)) * DragRatio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ClimbTime = Interpolate(3.5, 0.5, ClimbIndex, DI200(7), DI300(7), DI200(8), DI300(8), DragRatio)
            ElseIf ClimbIndex = 4.0 Then
                ' Climb 4.0 with drag 280 gives a ratio of 0.8 and 3.75 + (4.5 - 3.75) * 0.8 =
                ' 4.35.
                ClimbTime = DI200(8) + (DI300(8) - DI200(8)) * DragRatio
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ClimbTime = Interpolate(4.0, 0.5, ClimbIndex, DI200(8), DI300(8), DI200(9), DI300(9), DragRatio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI200(9) + (DI300(9) - DI200(9)) * DragRatio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ' For climb 4.75 the corners are DI200(9) = 4.25, DI300(9) = 5.15, DI200(10) =
                ' 4.75 and DI300(10) = 5.75. This is the last interval of the band in which any
                ' corner changes between its ends.
                ClimbTime = Interpolate(4.5, 0.5, ClimbIndex, DI200(9), DI300(9), DI200(10), DI300(10), DragRatio)
            ElseIf ClimbIndex = 5.0 Then
                ' From climb 5.0 up both rows are flat, and 5.75 - 4.75 is exactly 1.0 in Double.
                ' Every exact breakpoint in this band therefore computes 4.75 + DragRatio; drag
                ' 201, for example, gives 4.76.
                ClimbTime = DI200(10) + (DI300(10) - DI200(10)) * DragRatio
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ClimbTime = Interpolate(5.0, 0.5, ClimbIndex, DI200(10), DI300(10), DI200(11), DI300(11), DragRatio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI200(11) + (DI300(11) - DI200(11)) * DragRatio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ClimbTime = Interpolate(5.5, 0.5, ClimbIndex, DI200(11), DI300(11), DI200(12), DI300(12), DragRatio)
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI200(12) + (DI300(12) - DI200(12)) * DragRatio
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ClimbTime = Interpolate(6.0, 0.5, ClimbIndex, DI200(12), DI300(12), DI200(13), DI300(13), DragRatio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI200(13) + (DI300(13) - DI200(13)) * DragRatio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ClimbTime = Interpolate(6.5, 0.5, ClimbIndex, DI200(13), DI300(13), DI200(14), DI300(14), DragRatio)
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI200(14) + (DI300(14) - DI200(14)) * DragRatio
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ClimbTime = Interpolate(7.0, 0.5, ClimbIndex, DI200(14), DI300(14), DI200(15), DI300(15), DragRatio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI200(15) + (DI300(15) - DI200(15)) * DragRatio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ClimbTime = Interpolate(7.5, 0.5, ClimbIndex, DI200(15), DI300(15), DI200(16), DI300(16), DragRatio)
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI200(16) + (DI300(16) - DI200(16)) * DragRatio
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ClimbTime = Interpolate(8.0, 0.5, ClimbIndex, DI200(16), DI300(16), DI200(17), DI300(17), DragRatio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI200(17) + (DI300(17) - DI200(17)) * DragRatio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ClimbTime = Interpolate(8.5, 0.5, ClimbIndex, DI200(17), DI300(17), DI200(18), DI300(18), DragRatio)
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI200(18) + (DI300(18) - DI200(18)) * DragRatio
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ClimbTime = Interpolate(9.0, 0.5, ClimbIndex, DI200(18), DI300(18), DI200(19), DI300(19), DragRatio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI200(19) + (DI300(19) - DI200(19)) * DragRatio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ClimbTime = Interpolate(9.5, 0.5, ClimbIndex, DI200(19), DI300(19), DI200(20), DI300(20), DragRatio)
            ElseIf ClimbIndex = 10.0 Then
                ' Both rows are flat here, DI200 at 4.75 and DI300 at 5.75. Drag 250 gives 5.25.
                ClimbTime = DI200(20) + (DI300(20) - DI200(20)) * DragRatio
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ClimbTime = Interpolate(10.0, 0.5, ClimbIndex, DI200(20), DI300(20), DI200(21), DI300(21), DragRatio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI200(21) + (DI300(21) - DI200(21)) * DragRatio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ClimbTime = Interpolate(10.5, 0.5, ClimbIndex, DI200(21), DI300(21), DI200(22), DI300(22), DragRatio)
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI200(22) + (DI300(22) - DI200(22)) * DragRatio
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ClimbTime = Interpolate(11.0, 0.5, ClimbIndex, DI200(22), DI300(22), DI200(23), DI300(23), DragRatio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI200(23) + (DI300(23) - DI200(23)) * DragRatio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ClimbTime = Interpolate(11.5, 0.5, ClimbIndex, DI200(23), DI300(23), DI200(24), DI300(24), DragRatio)
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI200(24) + (DI300(24) - DI200(24)) * DragRatio
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ClimbTime = Interpolate(12.0, 0.5, ClimbIndex, DI200(24), DI300(24), DI200(25), DI300(25), DragRatio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI200(25) + (DI300(25) - DI200(25)) * DragRatio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ClimbTime = Interpolate(12.5, 0.5, ClimbIndex, DI200(25), DI300(25), DI200(26), DI300(26), DragRatio)
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI200(26) + (DI300(26) - DI200(26)) * DragRatio
            End If
        ElseIf DragIndex = 300 Then
            ' Exactly 300 reads the DI300 row alone.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI300(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                IndexRatio = (ClimbIndex - 0.0) / 0.5
                ' Climb 0.25 gives r = 0.5 and 0.0 + 0.55 * 0.5 = 0.275.
                ClimbTime = DI300(0) - (DI300(0) - DI300(1)) * IndexRatio
            ElseIf ClimbIndex = 0.5 Then
                ClimbTime = DI300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                IndexRatio = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 gives r = 0.5 and 0.55 + 0.55 * 0.5 = 0.825.
                ClimbTime = DI300(1) - (DI300(1) - DI300(2)) * IndexRatio
            ElseIf ClimbIndex = 1.0 Then
                ClimbTime = DI300(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                IndexRatio = (ClimbIndex - 1.0) / 0.5
                ClimbTime = DI300(2) - (DI300(2) - DI300(3)) * IndexRatio
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                IndexRatio = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 gives r = 0.5 and 1.65 + 0.55 * 0.5 = 1.925.
                ClimbTime = DI300(3) - (DI300(3) - DI300(4)) * IndexRatio
            ElseIf ClimbIndex = 2.0 Then
                ClimbTime = DI300(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                IndexRatio = (ClimbIndex - 2.0) / 0.5
                ' Climb 2.25 gives r = 0.5 and 2.2 + 0.6 * 0.5 = 2.5.
                ClimbTime = DI300(4) - (DI300(4) - DI300(5)) * IndexRatio
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                IndexRatio = (ClimbIndex - 2.5) / 0.5
                ' Climb 2.75 gives r = 0.5 and 2.8 + 0.6 * 0.5 = 3.1.
                ClimbTime = DI300(5) - (DI300(5) - DI300(6)) * IndexRatio
            ElseIf ClimbIndex = 3.0 Then
                ClimbTime = DI300(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                IndexRatio = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 gives r = 0.5 and 3.4 + 0.55 * 0.5 = 3.675.
                ClimbTime = DI300(6) - (DI300(6) - DI300(7)) * IndexRatio
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                IndexRatio = (ClimbIndex - 3.5) / 0.5
                ' Climb 3.75 gives r = 0.5 and 3.95 + 0.55 * 0.5 = 4.225.
                ClimbTime = DI300(7) - (DI300(7) - DI300(8)) * IndexRatio
            ElseIf ClimbIndex = 4.0 Then
                ClimbTime = DI300(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                IndexRatio = (ClimbIndex - 4.0) / 0.5
                ' Climb 4.25 gives r = 0.5 and 4.5 + 0.65 * 0.5 = 4.825.
                ClimbTime = DI300(8) - (DI300(8) - DI300(9)) * IndexRatio
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                IndexRatio = (ClimbIndex - 4.5) / 0.5
                ' This is the last rising interval of the DI300 row, from 5.15 to 5.75.
                ClimbTime = DI300(9) - (DI300(9) - DI300(10)) * IndexRatio
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 reads 5.75, the largest entry in the table, and every later branch of
                ' this band returns it as well.
                ClimbTime = DI300(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                IndexRatio = (ClimbIndex - 5.0) / 0.5
                ClimbTime = DI300(10) - (DI300(10) - DI300(11)) * IndexRatio
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                IndexRatio = (ClimbIndex - 5.5) / 0.5
                ClimbTime = DI300(11) - (DI300(11) - DI300(12)) * IndexRatio
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI300(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                IndexRatio = (ClimbIndex - 6.0) / 0.5
                ClimbTime = DI300(12) - (DI300(12) - DI300(13)) * IndexRatio
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                IndexRatio = (ClimbIndex - 6.5) / 0.5
                ClimbTime = DI300(13) - (DI300(13) - DI300(14)) * IndexRatio
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI300(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                IndexRatio = (ClimbIndex - 7.0) / 0.5
                ClimbTime = DI300(14) - (DI300(14) - DI300(15)) * IndexRatio
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                IndexRatio = (ClimbIndex - 7.5) / 0.5
                ClimbTime = DI300(15) - (DI300(15) - DI300(16)) * IndexRatio
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI300(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                IndexRatio = (ClimbIndex - 8.0) / 0.5
                ClimbTime = DI300(16) - (DI300(16) - DI300(17)) * IndexRatio
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                IndexRatio = (ClimbIndex - 8.5) / 0.5
                ClimbTime = DI300(17) - (DI300(17) - DI300(18)) * IndexRatio
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI300(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                IndexRatio = (ClimbIndex - 9.0) / 0.5
                ClimbTime = DI300(18) - (DI300(18) - DI300(19)) * IndexRatio
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                IndexRatio = (ClimbIndex - 9.5) / 0.5
                ClimbTime = DI300(19) - (DI300(19) - DI300(20)) * IndexRatio
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI300(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                IndexRatio = (ClimbIndex - 10.0) / 0.5
                ClimbTime = DI300(20) - (DI300(20) - DI300(21)) * IndexRatio
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                IndexRatio = (ClimbIndex - 10.5) / 0.5
                ClimbTime = DI300(21) - (DI300(21) - DI300(22)) * IndexRatio
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI300(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                IndexRatio = (ClimbIndex - 11.0) / 0.5
                ClimbTime = DI300(22) - (DI300(22) - DI300(23)) * IndexRatio
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                IndexRatio = (ClimbIndex - 11.5) / 0.5
                ClimbTime = DI300(23) - (DI300(23) - DI300(24)) * IndexRatio
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI300(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                IndexRatio = (ClimbIndex - 12.0) / 0.5
                ClimbTime = DI300(24) - (DI300(24) - DI300(25)) * IndexRatio
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI300(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                IndexRatio = (ClimbIndex - 12.5) / 0.5
                ClimbTime = DI300(25) - (DI300(25) - DI300(26)) * IndexRatio
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI300(26)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Fraction of the way from the DI300 row to the DI400 row, again over 100 units. Drag
            ' 350 gives 0.5.
            DragRatio = (DragIndex - 300) / 100.0
            ' For drag indices 301 to 399 the ratio runs from 0.01 to 0.99. DI300 is the lower row
            ' and DI400 the upper one.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI300(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' For climb 0.25 the corners are DI300(0) = 0.0, DI400(0) = 0.0, DI300(1) = 0.55
                ' and DI400(1) = 0.63.
                ClimbTime = Interpolate(0.0, 0.5, ClimbIndex, DI300(0), DI400(0), DI300(1), DI400(1), DragRatio)
            ElseIf ClimbIndex = 0.5 Then
                ' Drag 350 at climb 0.5 gives 0.55 + (0.63 - 0.55) * 0.5 = 0.59.
                ClimbTime = DI300(1) + (DI400(1) - DI300(1)) * DragRatio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ClimbTime = Interpolate(0.5, 0.5, ClimbIndex, DI300(1), DI400(1), DI300(2), DI400(2), DragRatio)
            ElseIf ClimbIndex = 1.0 Then
                ' Climb 1.0 with drag 350 gives 1.1 + (1.25 - 1.1) * 0.5 = 1.175.
                ClimbTime = DI300(2) + (DI400(2) - DI300(2)) * DragRatio
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ClimbTime = Interpolate(1.0, 0.5, ClimbIndex, DI300(2), DI400(2), DI300(3), DI400(3), DragRatio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI300(3) + (DI400(3) - DI300(3)) * DragRatio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ClimbTime = Interpolate(1.5, 0.5, ClimbIndex, DI300(3), DI400(3), DI300(4), DI400(4), DragRatio)
            ElseIf ClimbIndex = 2.0 Then
                ' Climb 2.0 with drag 375 gives a ratio of 0.75 and 2.2 + (2.6 - 2.2) * 0.75 =
                ' 2.5.
                ClimbTime = DI300(4) + (DI400(4) - DI300(4)) * DragRatio
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ClimbTime = Interpolate(2.0, 0.5, ClimbIndex, DI300(4), DI400(4), DI300(5), DI400(5), DragRatio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI300(5) + (DI400(5) - DI300(5)) * DragRatio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ClimbTime = Interpolate(2.5, 0.5, ClimbIndex, DI300(5), DI400(5), DI300(6), DI400(6), DragRatio)
            ElseIf ClimbIndex = 3.0 Then
                ' Climb 3.0 with drag 350 gives 3.4 + (4.0 - 3.4) * 0.5 = 3.7.
                ClimbTime = DI300(6) + (DI400(6) - DI300(6)) * DragRatio
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ClimbTime = Interpolate(3.0, 0.5, ClimbIndex, DI300(6), DI400(6), DI300(7), DI400(7), DragRatio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI300(7) + (DI400(7) - DI300(7)) * DragRatio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ClimbTime = Interpolate(3.5, 0.5, ClimbIndex, DI300(7), DI400(7), DI300(8), DI400(8), DragRatio)
            ElseIf ClimbIndex = 4.0 Then
                ' At climb 4.0, DI300 is 4.5 and DI400 is at its flat 5.4. Drag 340 gives a ratio
                ' of 0.4 and 4.5 + 0.9 * 0.4 = 4.86.
                ClimbTime = DI300(8) + (DI400(8) - DI300(8)) * DragRatio
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ClimbTime = Interpolate(4.0, 0.5, ClimbIndex, DI300(8), DI400(8), DI300(9), DI400(9), DragRatio)
            ElseIf ClimbIndex = 4.5 Then
                ' Climb 4.5 with drag 350 gives 5.15 + (5.4 - 5.15) * 0.5 = 5.275. This is the
                ' last breakpoint at which DI400 is the higher row.
                ClimbTime = DI300(9) + (DI400(9) - DI300(9)) * DragRatio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ' For climb 4.75 the corners are DI300(9) = 5.15, DI400(9) = 5.4, DI300(10) = 5.75
                ' and DI400(10) = 5.4. The two rows change order inside this interval.
                ClimbTime = Interpolate(4.5, 0.5, ClimbIndex, DI300(9), DI400(9), DI300(10), DI400(10), DragRatio)
            ElseIf ClimbIndex = 5.0 Then
                ' Climb 5.0 with drag 380 gives a ratio of 0.8 and 5.75 + (5.4 - 5.75) * 0.8 =
                ' 5.47.
                ClimbTime = DI300(10) + (DI400(10) - DI300(10)) * DragRatio
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ClimbTime = Interpolate(5.0, 0.5, ClimbIndex, DI300(10), DI400(10), DI300(11), DI400(11), DragRatio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI300(11) + (DI400(11) - DI300(11)) * DragRatio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ClimbTime = Interpolate(5.5, 0.5, ClimbIndex, DI300(11), DI400(11), DI300(12), DI400(12), DragRatio)
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI300(12) + (DI400(12) - DI300(12)) * DragRatio
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ClimbTime = Interpolate(6.0, 0.5, ClimbIndex, DI300(12), DI400(12), DI300(13), DI400(13), DragRatio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI300(13) + (DI400(13) - DI300(13)) * DragRatio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ClimbTime = Interpolate(6.5, 0.5, ClimbIndex, DI300(13), DI400(13), DI300(14), DI400(14), DragRatio)
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI300(14) + (DI400(14) - DI300(14)) * DragRatio
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ClimbTime = Interpolate(7.0, 0.5, ClimbIndex, DI300(14), DI400(14), DI300(15), DI400(15), DragRatio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI300(15) + (DI400(15) - DI300(15)) * DragRatio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ClimbTime = Interpolate(7.5, 0.5, ClimbIndex, DI300(15), DI400(15), DI300(16), DI400(16), DragRatio)
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI300(16) + (DI400(16) - DI300(16)) * DragRatio
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ClimbTime = Interpolate(8.0, 0.5, ClimbIndex, DI300(16), DI400(16), DI300(17), DI400(17), DragRatio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI300(17) + (DI400(17) - DI300(17)) * DragRatio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ClimbTime = Interpolate(8.5, 0.5, ClimbIndex, DI300(17), DI400(17), DI300(18), DI400(18), DragRatio)
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI300(18) + (DI400(18) - DI300(18)) * DragRatio
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ClimbTime = Interpolate(9.0, 0.5, ClimbIndex, DI300(18), DI400(18), DI300(19), DI400(19), DragRatio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI300(19) + (DI400(19) - DI300(19)) * DragRatio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ClimbTime = Interpolate(9.5, 0.5, ClimbIndex, DI300(19), DI400(19), DI300(20), DI400(20), DragRatio)
            ElseIf ClimbIndex = 10.0 Then
                ' Both rows are flat here, DI300 at 5.75 and DI400 at 5.4. Drag 350 gives 5.575,
                ' so the result falls as drag rises within this band.
                ClimbTime = DI300(20) + (DI400(20) - DI300(20)) * DragRatio
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ClimbTime = Interpolate(10.0, 0.5, ClimbIndex, DI300(20), DI400(20), DI300(21), DI400(21), DragRatio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI300(21) + (DI400(21) - DI300(21)) * DragRatio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ClimbTime = Interpolate(10.5, 0.5, ClimbIndex, DI300(21), DI400(21), DI300(22), DI400(22), DragRatio)
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI300(22) + (DI400(22) - DI300(22)) * DragRatio
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ClimbTime = Interpolate(11.0, 0.5, ClimbIndex, DI300(22), DI400(22), DI300(23), DI400(23), DragRatio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI300(23) + (DI400(23) - DI300(23)) * DragRatio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ClimbTime = Interpolate(11.5, 0.5, ClimbIndex, DI300(23), DI400(23), DI300(24), DI400(24), DragRatio)
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI300(24) + (DI400(24) - DI300(24)) * DragRatio
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ClimbTime = Interpolate(12.0, 0.5, ClimbIndex, DI300(24), DI400(24), DI300(25), DI400(25), DragRatio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI300(25) + (DI400(25) - DI300(25)) * DragRatio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ClimbTime = Interpolate(12.5, 0.5, ClimbIndex, DI300(25), DI400(25), DI300(26), DI400(26), DragRatio)
            ElseIf ClimbIndex = 13.0 Then
                ClimbTime = DI300(26) + (DI400(26) - DI300(26)) * DragRatio
            End If
        ElseIf DragIndex = 400 Then
            ' Exactly 400 reads the DI400 row alone. No band exists above it.
            If ClimbIndex = 0.0 Then
                ClimbTime = DI400(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                IndexRatio = (ClimbIndex - 0.0) / 0.5
                ' Climb 0.25 gives r = 0.5 and 0.0 + 0.63 * 0.5 = 0.315.
                ClimbTime = DI400(0) - (DI400(0) - DI400(1)) * IndexRatio
            ElseIf ClimbIndex = 0.5 Then
                ClimbTime = DI400(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                IndexRatio = (ClimbIndex - 0.5) / 0.5
                ' Climb 0.75 gives r = 0.5 and 0.63 + 0.62 * 0.5 = 0.94.
                ClimbTime = DI400(1) - (DI400(1) - DI400(2)) * IndexRatio
            ElseIf ClimbIndex = 1.0 Then
                ClimbTime = DI400(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                IndexRatio = (ClimbIndex - 1.0) / 0.5
                ' Climb 1.25 gives r = 0.5 and 1.25 + 0.68 * 0.5 = 1.59.
                ClimbTime = DI400(2) - (DI400(2) - DI400(3)) * IndexRatio
            ElseIf ClimbIndex = 1.5 Then
                ClimbTime = DI400(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                IndexRatio = (ClimbIndex - 1.5) / 0.5
                ' Climb 1.75 gives r = 0.5 and 1.93 + 0.67 * 0.5 = 2.265.
                ClimbTime = DI400(3) - (DI400(3) - DI400(4)) * IndexRatio
            ElseIf ClimbIndex = 2.0 Then
                ClimbTime = DI400(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                IndexRatio = (ClimbIndex - 2.0) / 0.5
                ' Climb 2.25 gives r = 0.5 and 2.6 + 0.7 * 0.5 = 2.95.
                ClimbTime = DI400(4) - (DI400(4) - DI400(5)) * IndexRatio
            ElseIf ClimbIndex = 2.5 Then
                ClimbTime = DI400(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                IndexRatio = (ClimbIndex - 2.5) / 0.5
                ' Climb 2.75 gives r = 0.5 and 3.3 + 0.7 * 0.5 = 3.65.
                ClimbTime = DI400(5) - (DI400(5) - DI400(6)) * IndexRatio
            ElseIf ClimbIndex = 3.0 Then
                ClimbTime = DI400(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                IndexRatio = (ClimbIndex - 3.0) / 0.5
                ' Climb 3.25 gives r = 0.5 and 4.0 + 0.7 * 0.5 = 4.35.
                ClimbTime = DI400(6) - (DI400(6) - DI400(7)) * IndexRatio
            ElseIf ClimbIndex = 3.5 Then
                ClimbTime = DI400(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                IndexRatio = (ClimbIndex - 3.5) / 0.5
                ' This is the last rising interval of the DI400 row, from 4.7 to 5.4. Past climb
                ' index 4.0 this row returns 5.4.
                ClimbTime = DI400(7) - (DI400(7) - DI400(8)) * IndexRatio
            ElseIf ClimbIndex = 4.0 Then
                ' Climb 4.0 reads 5.4, and every later breakpoint and interval in this band
                ' returns the same value.
                ClimbTime = DI400(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                IndexRatio = (ClimbIndex - 4.0) / 0.5
                ClimbTime = DI400(8) - (DI400(8) - DI400(9)) * IndexRatio
            ElseIf ClimbIndex = 4.5 Then
                ClimbTime = DI400(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                IndexRatio = (ClimbIndex - 4.5) / 0.5
                ClimbTime = DI400(9) - (DI400(9) - DI400(10)) * IndexRatio
            ElseIf ClimbIndex = 5.0 Then
                ClimbTime = DI400(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                IndexRatio = (ClimbIndex - 5.0) / 0.5
                ClimbTime = DI400(10) - (DI400(10) - DI400(11)) * IndexRatio
            ElseIf ClimbIndex = 5.5 Then
                ClimbTime = DI400(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                IndexRatio = (ClimbIndex - 5.5) / 0.5
                ClimbTime = DI400(11) - (DI400(11) - DI400(12)) * IndexRatio
            ElseIf ClimbIndex = 6.0 Then
                ClimbTime = DI400(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                IndexRatio = (ClimbIndex - 6.0) / 0.5
                ClimbTime = DI400(12) - (DI400(12) - DI400(13)) * IndexRatio
            ElseIf ClimbIndex = 6.5 Then
                ClimbTime = DI400(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                IndexRatio = (ClimbIndex - 6.5) / 0.5
                ClimbTime = DI400(13) - (DI400(13) - DI400(14)) * IndexRatio
            ElseIf ClimbIndex = 7.0 Then
                ClimbTime = DI400(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                IndexRatio = (ClimbIndex - 7.0) / 0.5
                ClimbTime = DI400(14) - (DI400(14) - DI400(15)) * IndexRatio
            ElseIf ClimbIndex = 7.5 Then
                ClimbTime = DI400(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                IndexRatio = (ClimbIndex - 7.5) / 0.5
                ClimbTime = DI400(15) - (DI400(15) - DI400(16)) * IndexRatio
            ElseIf ClimbIndex = 8.0 Then
                ClimbTime = DI400(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                IndexRatio = (ClimbIndex - 8.0) / 0.5
                ClimbTime = DI400(16) - (DI400(16) - DI400(17)) * IndexRatio
            ElseIf ClimbIndex = 8.5 Then
                ClimbTime = DI400(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                IndexRatio = (ClimbIndex - 8.5) / 0.5
                ClimbTime = DI400(17) - (DI400(17) - DI400(18)) * IndexRatio
            ElseIf ClimbIndex = 9.0 Then
                ClimbTime = DI400(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                IndexRatio = (ClimbIndex - 9.0) / 0.5
                ClimbTime = DI400(18) - (DI400(18) - DI400(19)) * IndexRatio
            ElseIf ClimbIndex = 9.5 Then
                ClimbTime = DI400(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                IndexRatio = (ClimbIndex - 9.5) / 0.5
                ClimbTime = DI400(19) - (DI400(19) - DI400(20)) * IndexRatio
            ElseIf ClimbIndex = 10.0 Then
                ClimbTime = DI400(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                IndexRatio = (ClimbIndex - 10.0) / 0.5
                ClimbTime = DI400(20) - (DI400(20) - DI400(21)) * IndexRatio
            ElseIf ClimbIndex = 10.5 Then
                ClimbTime = DI400(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                IndexRatio = (ClimbIndex - 10.5) / 0.5
                ClimbTime = DI400(21) - (DI400(21) - DI400(22)) * IndexRatio
            ElseIf ClimbIndex = 11.0 Then
                ClimbTime = DI400(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                IndexRatio = (ClimbIndex - 11.0) / 0.5
                ClimbTime = DI400(22) - (DI400(22) - DI400(23)) * IndexRatio
            ElseIf ClimbIndex = 11.5 Then
                ClimbTime = DI400(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                IndexRatio = (ClimbIndex - 11.5) / 0.5
                ClimbTime = DI400(23) - (DI400(23) - DI400(24)) * IndexRatio
            ElseIf ClimbIndex = 12.0 Then
                ClimbTime = DI400(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                IndexRatio = (ClimbIndex - 12.0) / 0.5
                ClimbTime = DI400(24) - (DI400(24) - DI400(25)) * IndexRatio
            ElseIf ClimbIndex = 12.5 Then
                ClimbTime = DI400(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                IndexRatio = (ClimbIndex - 12.5) / 0.5
                ' Climb 12.75 gives r = 0.5 and 5.4 - (5.4 - 5.4) * 0.5 = 5.4. This is the last
                ' interval branch in the method, so no in-range input reaches a later table
                ' formula.
                ClimbTime = DI400(25) - (DI400(25) - DI400(26)) * IndexRatio
            ElseIf ClimbIndex = 13.0 Then
                ' 13.0 is the upper limit for the DI400 row as well. A larger climb index leaves
                ' 0.0.
                ClimbTime = DI400(26)
            End If
        End If

        ' The temperature scaling runs after the table read, so it scales the interpolated value.
        ' A 0.0 result from an out-of-range input stays 0.0, and ISA_Dev of 0 skips both branches.
        If ISA_Dev < 0 Then
            ' The factor 0.0 * ISA_Dev is always zero, so a negative deviation leaves the table
            ' value unchanged.
            ClimbTime += ClimbTime / 100.0 * (0.0 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' Each whole unit of positive deviation adds 0.42 percent. ISA_Dev 10 adds 4.2
            ' percent, so 4.8 becomes 4.8 + 0.2016 = 5.0016. ISA_Dev is an Integer, so only whole
            ' units reach this line.
            ClimbTime += ClimbTime / 100.0 * (0.42 * ISA_Dev)
        End If

        ' The result is in the same unit as the table entries. It is 0.0 when the inputs matched
        ' no band.
        Return ClimbTime
    End Function

End Class
