Partial Public Class clsPW220

    ''' <summary>
    ''' Looks up the full-afterburner climb distance in seven drag columns (0, 50, 100, 150, 200,
    ''' 300 and 400) over ClimbIndex 0 to 12 in steps of 0.5. It blends between neighbouring rows
    ''' and columns, then scales the result by ISA_Dev. Inputs outside those two ranges match no
    ''' branch and return 0. The tables are rebuilt as locals on every call, so nothing is kept
    ''' between calls.
    ''' </summary>
    Function ABClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double
        ' Dim (24) gives 25 entries, index 0 to 24. Entry i belongs to ClimbIndex i / 2, so index
        ' 2 is ClimbIndex 1.0 and index 24 is ClimbIndex 12. The number in each name is the
        ' DragIndex value at which the code reads that array alone. Adding a row means extending
        ' every array and every ClimbIndex branch in all thirteen drag cases together. Editing one
        ' entry moves its exact breakpoint, the two intervals touching it, and the gap cases on
        ' either side of its column.
        Dim ABClimb_0(24) As Double
        ' Read by three drag cases: the 0 to 50 gap as its upper column, DragIndex exactly 50, and
        ' the 50 to 100 gap as its lower column. Every index read lies from 0 to 24, the highest
        ' coming from the ClimbIndex 12 branches, so the bound of 24 is exactly as large as the
        ' lookup needs.
        Dim ABClimb_50(24) As Double
        ' Read by the 50 to 100 gap, DragIndex exactly 100 and the 100 to 150 gap. Its neighbours
        ' on both sides are 50 away, which is why both of those gaps divide by 50.
        Dim ABClimb_100(24) As Double
        ' Read by the 100 to 150 gap, DragIndex exactly 150 and the 150 to 200 gap, always with
        ' the same row index as the column it is blended with.
        Dim ABClimb_150(24) As Double
        ' Read by the 150 to 200 gap, DragIndex exactly 200 and the 200 to 300 gap. It is the last
        ' column with a 50-wide gap below it and the first with a 100-wide gap above it, so the
        ' divisor used for dZ changes across this column.
        Dim ABClimb_200(24) As Double
        ' Read only by the 300 to 400 gap, as its upper column, and by the DragIndex 400 case. No
        ' case reads a column beyond it, so it marks the top of the handled drag range.
        Dim ABClimb_400(24) As Double
        ' Accumulates the result. It is never given a starting value, so it stays 0 unless one of
        ' the branches below assigns it.
        Dim ABClimb_AT4 As Double

        ' Declared after the accumulator but filled and read like the other tables. It is the
        ' column between 200 and 400, and it is why both neighbouring gaps divide by 100 rather
        ' than 50.
        Dim ABClimb_300(24) As Double

        ' Every column begins at 0. ClimbIndex 0 therefore gives 0 before temperature correction,
        ' whatever the drag, and the gap cases can read only their lower column at this row
        ' without blending.
        ABClimb_0(0) = 0
        ' The first step of the 0 column is 1.3. ClimbIndex 0.25 at drag 0 therefore gives 0 + 1.3
        ' * 0.5 = 0.65, and because the second half repeats this half raised by 20, ClimbIndex
        ' 7.25 gives 20.65.
        ABClimb_0(1) = 1.3
        ABClimb_0(2) = 2.5
        ' Steps across the first four entries are uneven: 1.3, 1.2, 1.8 and 1.7. The slope along
        ' ClimbIndex changes at each of these breakpoints, so ClimbIndex 0.75 gives 1.9 while
        ' ClimbIndex 1.25 gives 3.4 on a steeper segment.
        ABClimb_0(3) = 4.3
        ABClimb_0(4) = 6
        ' Entries 4 to 6 rise by only 1.0 each, the smallest steps in the column. Across
        ' ClimbIndex 2 to 3 the drag-0 result grows at 2 per unit of ClimbIndex, against 3 per
        ' unit further up.
        ABClimb_0(5) = 7
        ABClimb_0(6) = 8
        ' From index 6 through index 14 every step is exactly 1.5. Within ClimbIndex 3 to 7 the
        ' drag-0 result therefore lies on one straight line, 8 + 3 * (ClimbIndex - 3); ClimbIndex
        ' 5.2 gives 14.6 either way.
        ABClimb_0(7) = 9.5
        ABClimb_0(8) = 11
        ABClimb_0(9) = 12.5
        ABClimb_0(10) = 14
        ABClimb_0(11) = 15.5
        ABClimb_0(12) = 17
        ' Index 13 is the last entry of the first half. The next entry, 20, is both the top of the
        ' 1.5-step run and the base of the raised repeat.
        ABClimb_0(13) = 18.5
        ' From index 14 on, the 0 column repeats the values of indices 0 to 10 raised by 20: 21.3
        ' is 20 + 1.3 and 34 is 20 + 14. Editing one half does not update the other.
        ABClimb_0(14) = 20
        ABClimb_0(15) = 21.3
        ABClimb_0(16) = 22.5
        ' This 1.8 step up from 22.5 mirrors the step from 2.5 to 4.3 at index 3, as the raised
        ' repeat requires.
        ABClimb_0(17) = 24.3
        ABClimb_0(18) = 26
        ABClimb_0(19) = 27
        ABClimb_0(20) = 28
        ABClimb_0(21) = 29.5
        ABClimb_0(22) = 31
        ABClimb_0(23) = 32.5
        ' 34 is the largest value in the 0 column and the smallest of the seven columns at
        ' ClimbIndex 12, where the others hold 41, 48, 55.3, 58, 60 and 59.
        ABClimb_0(24) = 34

        ' At every index the 50 column is above the 0 column, from 1.6 against 1.3 at index 1 to
        ' 41 against 34 at index 24. Blending between these two columns therefore never lowers the
        ' value as drag grows.
        ABClimb_50(0) = 0
        ABClimb_50(1) = 1.6
        ABClimb_50(2) = 3.3
        ABClimb_50(3) = 4.9
        ABClimb_50(4) = 6.5
        ' Between index 4 and 6 the 50 column steps by 1.5 while the 0 column steps by 1.0. The
        ' spread between the two columns therefore widens from 0.5 at index 4 to 1.5 at index 6.
        ABClimb_50(5) = 8
        ABClimb_50(6) = 9.5
        ABClimb_50(7) = 11.2
        ABClimb_50(8) = 13
        ABClimb_50(9) = 14.5
        ABClimb_50(10) = 16
        ABClimb_50(11) = 17.8
        ABClimb_50(12) = 19.5
        ABClimb_50(13) = 21.1
        ABClimb_50(14) = 22.8
        ABClimb_50(15) = 24.3
        ABClimb_50(16) = 25.8
        ' Entries 16 to 18 rise by 2.1 each, the largest steps anywhere in the 50 column.
        ABClimb_50(17) = 27.9
        ABClimb_50(18) = 30
        ABClimb_50(19) = 31.5
        ABClimb_50(20) = 33
        ' From index 20 every step is 2.0, so at drag 50 the result from ClimbIndex 10 to 12
        ' follows 33 + 4 * (ClimbIndex - 10); ClimbIndex 11.75 gives 40.
        ABClimb_50(21) = 35
        ABClimb_50(22) = 37
        ABClimb_50(23) = 39
        ' 41 here is 7 above the 0 column's 34, the widest spread between those two columns; at
        ' index 0 the spread is 0.
        ABClimb_50(24) = 41

        ' The 100 column ends at 48 at ClimbIndex 12. DragIndex from 50 to 100 at that row
        ' therefore spans 41 to 48.
        ABClimb_100(0) = 0
        ABClimb_100(1) = 2
        ABClimb_100(2) = 4
        ' The 100 column rises by 2, 2, then 1.5 and 1.5, so at drag 100 the result grows faster
        ' below ClimbIndex 1 than between 1 and 2.
        ABClimb_100(3) = 5.5
        ABClimb_100(4) = 7
        ABClimb_100(5) = 9
        ABClimb_100(6) = 11
        ABClimb_100(7) = 13
        ' The steps around this entry are 1.9, 1.6 and 1.5 (13 to 14.9 to 16.5 to 18), breaking
        ' the run of whole steps on either side.
        ABClimb_100(8) = 14.9
        ABClimb_100(9) = 16.5
        ABClimb_100(10) = 18
        ABClimb_100(11) = 20
        ABClimb_100(12) = 22
        ABClimb_100(13) = 23.8
        ABClimb_100(14) = 25.5
        ABClimb_100(15) = 27.3
        ABClimb_100(16) = 29
        ' From index 16 the steps are 2.5, 2.5, 2, 2 and then 2.5 four times. At drag 100 the
        ' result from ClimbIndex 10 to 12 is therefore 38 + 5 * (ClimbIndex - 10).
        ABClimb_100(17) = 31.5
        ABClimb_100(18) = 34
        ABClimb_100(19) = 36
        ABClimb_100(20) = 38
        ABClimb_100(21) = 40.5
        ABClimb_100(22) = 43
        ABClimb_100(23) = 45.5
        ABClimb_100(24) = 48

        ABClimb_150(0) = 0
        ' Each entry of the 150 column is above the 100 column's entry at the same index except at
        ' index 0, where both are 0. Blending across the 100 to 150 gap therefore never lowers the
        ' value as drag grows.
        ABClimb_150(1) = 2.1
        ABClimb_150(2) = 4.3
        ABClimb_150(3) = 6.1
        ABClimb_150(4) = 8
        ABClimb_150(5) = 10
        ABClimb_150(6) = 12
        ABClimb_150(7) = 14.1
        ABClimb_150(8) = 16.2
        ABClimb_150(9) = 18.1
        ABClimb_150(10) = 20
        ABClimb_150(11) = 22.3
        ABClimb_150(12) = 24.5
        ABClimb_150(13) = 26.8
        ABClimb_150(14) = 29
        ABClimb_150(15) = 31.5
        ' From index 16 to 20 the steps are a steady 3.0, so at drag 150 ClimbIndex 8 to 10
        ' follows 34 + 6 * (ClimbIndex - 8); ClimbIndex 9.25 gives 41.5.
        ABClimb_150(16) = 34
        ABClimb_150(17) = 37
        ABClimb_150(18) = 40
        ABClimb_150(19) = 43
        ABClimb_150(20) = 46
        ' The steps around this entry are 3.3, 2.7 and 3.3, so the slope at drag 150 alternates
        ' across ClimbIndex 10 to 11.5 before the final step of 0.
        ABClimb_150(21) = 49.3
        ABClimb_150(22) = 52
        ABClimb_150(23) = 55.3
        ' Entries 23 and 24 of the 150 column are both 55.3, so at drag 150 the distance stops
        ' growing above ClimbIndex 11.5.
        ABClimb_150(24) = 55.3

        ABClimb_200(0) = 0
        ' Each entry of the 200 column is above the 150 column's entry at the same index except at
        ' index 0. The difference peaks at 8.7 at index 21 and narrows to 2.7 by index 23.
        ABClimb_200(1) = 2.3
        ABClimb_200(2) = 4.5
        ABClimb_200(3) = 6.8
        ABClimb_200(4) = 9
        ABClimb_200(5) = 11
        ABClimb_200(6) = 13
        ABClimb_200(7) = 15.3
        ABClimb_200(8) = 17.5
        ABClimb_200(9) = 19.8
        ABClimb_200(10) = 22
        ' From this entry the steps grow from 2.5 to 4 by index 19, so the drag-200 result climbs
        ' more steeply with each unit of ClimbIndex until it levels off.
        ABClimb_200(11) = 24.5
        ABClimb_200(12) = 27
        ABClimb_200(13) = 29.8
        ABClimb_200(14) = 32.5
        ABClimb_200(15) = 35.8
        ABClimb_200(16) = 39
        ABClimb_200(17) = 42.5
        ABClimb_200(18) = 46
        ' The steps of 4 from index 18 to 21 are the steepest in the 200 column. At drag 200,
        ' ClimbIndex 9 to 10.5 follows 46 + 8 * (ClimbIndex - 9) and then stays at 58.
        ABClimb_200(19) = 50
        ABClimb_200(20) = 54
        ABClimb_200(21) = 58
        ' From index 21 (ClimbIndex 10.5) every entry of the 200 column is 58. The interval
        ' arithmetic then returns 58 for any ClimbIndex from 10.5 to 12.
        ABClimb_200(22) = 58
        ABClimb_200(23) = 58
        ABClimb_200(24) = 58

        ABClimb_300(0) = 0
        ' Every 300 column entry above index 0 is larger than the 200 column's entry at that
        ' index. The 200 to 300 gap therefore always raises the value with drag, unlike the upper
        ' part of the 300 to 400 gap.
        ABClimb_300(1) = 2.5
        ABClimb_300(2) = 5
        ABClimb_300(3) = 7.8
        ABClimb_300(4) = 10.5
        ABClimb_300(5) = 13.3
        ABClimb_300(6) = 16
        ABClimb_300(7) = 19
        ABClimb_300(8) = 22
        ' The steps of 2.5 from index 8 to 10 are smaller than the 3.0 steps on either side, so
        ' the drag-300 slope dips to 5 per unit across ClimbIndex 4 to 5.
        ABClimb_300(9) = 24.5
        ABClimb_300(10) = 27
        ABClimb_300(11) = 30
        ABClimb_300(12) = 33
        ABClimb_300(13) = 36.5
        ABClimb_300(14) = 40
        ABClimb_300(15) = 43.8
        ABClimb_300(16) = 47.5
        ' 51.8 sits between steps of 4.3 and 4.2, the steepest in the 300 column, just before the
        ' column levels off at 60.
        ABClimb_300(17) = 51.8
        ABClimb_300(18) = 56
        ABClimb_300(19) = 60
        ' From index 19 (ClimbIndex 9.5) the 300 column stays at 60 to the end.
        ABClimb_300(20) = 60
        ABClimb_300(21) = 60
        ABClimb_300(22) = 60
        ABClimb_300(23) = 60
        ABClimb_300(24) = 60

        ABClimb_400(0) = 0
        ' The 400 column leads the 300 column by 0.3 at index 1. The lead grows to 11.5 at index
        ' 16 (59 against 47.5), then shrinks to 7.2 and 3 before the 300 column overtakes it at
        ' index 19.
        ABClimb_400(1) = 2.8
        ABClimb_400(2) = 5.5
        ABClimb_400(3) = 8.3
        ABClimb_400(4) = 11
        ABClimb_400(5) = 14.3
        ABClimb_400(6) = 17.5
        ABClimb_400(7) = 21
        ABClimb_400(8) = 24.5
        ABClimb_400(9) = 28.3
        ABClimb_400(10) = 32
        ABClimb_400(11) = 36
        ABClimb_400(12) = 40
        ABClimb_400(13) = 44.7
        ABClimb_400(14) = 49.3
        ' The steps of 4.9 (49.3 to 54.2) and 4.8 (54.2 to 59) are the largest between
        ' neighbouring entries in any of the seven columns.
        ABClimb_400(15) = 54.2
        ABClimb_400(16) = 59
        ' From index 16 (ClimbIndex 8) the 400 column stays at 59. That cap is 1 below the 300
        ' column's 60. From ClimbIndex 9.5 up, a drag between 300 and 400 therefore yields
        ' slightly less distance than drag 300 itself.
        ABClimb_400(17) = 59
        ABClimb_400(18) = 59
        ABClimb_400(19) = 59
        ABClimb_400(20) = 59
        ABClimb_400(21) = 59
        ABClimb_400(22) = 59
        ABClimb_400(23) = 59
        ABClimb_400(24) = 59

        ' DragIndex is matched, in rising order, against the seven exact column values and the six
        ' open gaps between them. At an exact column only that array is read, and the lookup runs
        ' along ClimbIndex alone. Inside a gap both neighbouring arrays are read. Each gap is open
        ' at both ends and each column value has its own equality test, so every DragIndex from 0
        ' to 400 matches exactly one case. A value a hair off a column value falls into a gap with
        ' dZ near 0 or 1 and gives nearly the same result as the exact case.
        If DragIndex = 0 Then
            ' Inside every drag case, ClimbIndex runs through 25 exact breakpoints and 24 open
            ' intervals of width 0.5. Every value from 0 to 12 lands in exactly one of them.
            ' Negative values, values above 12 and NaN match none and leave the result at 0.
            If ClimbIndex = 0 Then
                ' ClimbIndex 0 returns entry 0, which is 0. The ISA_Dev step later only adds a
                ' multiple of the value itself, so the result is still 0 for any temperature.
                ABClimb_AT4 = ABClimb_0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' dX is the fraction across the current 0.5-wide interval: 0 at its lower
                ' breakpoint, 1 at its upper one. Each later interval subtracts its own lower
                ' breakpoint before dividing. The divisor must stay 0.5 to match the table
                ' spacing.
                Dim dX As Double = (ClimbIndex - 0) / 0.5
                ' a - (a - b) * dX is the same as a + (b - a) * dX. The tables rise, so a - b is
                ' negative and subtracting it adds distance. As dX approaches 1 the value
                ' approaches the next entry, which is what the following exact-breakpoint case
                ' returns, so the result has no jump at breakpoints.
                ABClimb_AT4 = ABClimb_0(0) - ((ABClimb_0(0) - ABClimb_0(1)) * dX)
            ElseIf ClimbIndex = 0.5 Then
                ' 0.5 and every other breakpoint here are multiples of 0.5, which a Double holds
                ' exactly, so an input of exactly 0.5 reaches this equality test. A computed
                ' ClimbIndex a rounding error away falls into a neighbouring interval with dX near
                ' 0 or 1 instead, and returns almost the same 1.3.
                ABClimb_AT4 = ABClimb_0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' Worked: ClimbIndex 0.75 gives dX = 0.25 / 0.5 = 0.5, and the next line returns
                ' 1.3 - (1.3 - 2.5) * 0.5 = 1.9.
                Dim dX As Double = (ClimbIndex - 0.5) / 0.5
                ' The table index pair is twice the interval bounds, so the interval 0.5 to 1.0
                ' reads entries 1 and 2. Letting the pair fall out of step with the bounds would
                ' shift the whole lookup by half a ClimbIndex step.
                ABClimb_AT4 = ABClimb_0(1) - ((ABClimb_0(1) - ABClimb_0(2)) * dX)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_0(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ' Each dX is declared with Dim inside its own ElseIf block, so its scope ends with
                ' that block and the repeated declarations of the same name never clash.
                Dim dX As Double = (ClimbIndex - 1.0) / 0.5
                ' Worked: ClimbIndex 1.25 gives dX = (1.25 - 1.0) / 0.5 = 0.5, and 2.5 - (2.5 -
                ' 4.3) * 0.5 = 3.4, halfway between the entries for 1.0 and 1.5.
                ABClimb_AT4 = ABClimb_0(2) - ((ABClimb_0(2) - ABClimb_0(3)) * dX)
            ElseIf ClimbIndex = 1.5 Then
                ' Returns 4.3 at ClimbIndex 1.5, the top of the 1.8 step from 2.5, the steepest
                ' step in the 0 column.
                ABClimb_AT4 = ABClimb_0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ' Worked: ClimbIndex 1.75 gives dX = 0.5, so the next line returns 4.3 - (4.3 - 6)
                ' * 0.5 = 5.15.
                Dim dX As Double = (ClimbIndex - 1.5) / 0.5
                ABClimb_AT4 = ABClimb_0(3) - ((ABClimb_0(3) - ABClimb_0(4)) * dX)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_0(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ' Worked: ClimbIndex 2.25 gives dX = 0.5 and a result of 6 - (6 - 7) * 0.5 = 6.5.
                ' This interval and the next share the column's smallest step, 1.0.
                Dim dX As Double = (ClimbIndex - 2.0) / 0.5
                ABClimb_AT4 = ABClimb_0(4) - ((ABClimb_0(4) - ABClimb_0(5)) * dX)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dim dX As Double = (ClimbIndex - 2.5) / 0.5
                ABClimb_AT4 = ABClimb_0(5) - ((ABClimb_0(5) - ABClimb_0(6)) * dX)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_0(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ' Worked: ClimbIndex 3.2 gives dX = 0.4 and 8 - (8 - 9.5) * 0.4 = 8.6, on the
                ' straight 1.5-step stretch of this column.
                Dim dX As Double = (ClimbIndex - 3.0) / 0.5
                ABClimb_AT4 = ABClimb_0(6) - ((ABClimb_0(6) - ABClimb_0(7)) * dX)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dim dX As Double = (ClimbIndex - 3.5) / 0.5
                ABClimb_AT4 = ABClimb_0(7) - ((ABClimb_0(7) - ABClimb_0(8)) * dX)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_0(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ' Worked: ClimbIndex 4.1 gives dX = 0.2, and entries 11 and 12.5 give 11 + 1.5 *
                ' 0.2 = 11.3.
                Dim dX As Double = (ClimbIndex - 4.0) / 0.5
                ABClimb_AT4 = ABClimb_0(8) - ((ABClimb_0(8) - ABClimb_0(9)) * dX)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dim dX As Double = (ClimbIndex - 4.5) / 0.5
                ABClimb_AT4 = ABClimb_0(9) - ((ABClimb_0(9) - ABClimb_0(10)) * dX)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_0(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ' Entries 10 and 11 are 14 and 15.5, so ClimbIndex 5.4 gives dX = 0.8 and 14 + 1.5
                ' * 0.8 = 15.2.
                Dim dX As Double = (ClimbIndex - 5.0) / 0.5
                ABClimb_AT4 = ABClimb_0(10) - ((ABClimb_0(10) - ABClimb_0(11)) * dX)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dim dX As Double = (ClimbIndex - 5.5) / 0.5
                ' Entries 11 and 12 are 15.5 and 17; ClimbIndex 5.9 gives dX = 0.8 and 15.5 + 1.5
                ' * 0.8 = 16.7.
                ABClimb_AT4 = ABClimb_0(11) - ((ABClimb_0(11) - ABClimb_0(12)) * dX)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_0(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dim dX As Double = (ClimbIndex - 6.0) / 0.5
                ABClimb_AT4 = ABClimb_0(12) - ((ABClimb_0(12) - ABClimb_0(13)) * dX)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ' Entries 13 and 14 are 18.5 and 20. ClimbIndex 6.9 gives dX = 0.8 and 18.5 + 1.5
                ' * 0.8 = 19.7, in the last interval of the 1.5-step run.
                Dim dX As Double = (ClimbIndex - 6.5) / 0.5
                ABClimb_AT4 = ABClimb_0(13) - ((ABClimb_0(13) - ABClimb_0(14)) * dX)
            ElseIf ClimbIndex = 7.0 Then
                ' Returns 20 at ClimbIndex 7. From here to 12 the drag-0 result at any ClimbIndex
                ' c equals the result at c - 7 plus 20, because entries 14 to 24 repeat entries 0
                ' to 10 raised by 20; ClimbIndex 10 gives 8 + 20 = 28.
                ABClimb_AT4 = ABClimb_0(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dim dX As Double = (ClimbIndex - 7.0) / 0.5
                ABClimb_AT4 = ABClimb_0(14) - ((ABClimb_0(14) - ABClimb_0(15)) * dX)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ' Entries 15 and 16 are 21.3 and 22.5, the same 1.2 step as entries 1 and 2.
                ' ClimbIndex 7.75 gives 21.3 + 1.2 * 0.5 = 21.9, which is 20 more than the 1.9 at
                ' ClimbIndex 0.75.
                Dim dX As Double = (ClimbIndex - 7.5) / 0.5
                ABClimb_AT4 = ABClimb_0(15) - ((ABClimb_0(15) - ABClimb_0(16)) * dX)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_0(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dim dX As Double = (ClimbIndex - 8.0) / 0.5
                ABClimb_AT4 = ABClimb_0(16) - ((ABClimb_0(16) - ABClimb_0(17)) * dX)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dim dX As Double = (ClimbIndex - 8.5) / 0.5
                ' Entries 17 and 18 are 24.3 and 26, the 1.7 step that mirrors entries 3 and 4.
                ' ClimbIndex 8.75 gives 25.15, 20 more than the 5.15 at ClimbIndex 1.75.
                ABClimb_AT4 = ABClimb_0(17) - ((ABClimb_0(17) - ABClimb_0(18)) * dX)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_0(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dim dX As Double = (ClimbIndex - 9.0) / 0.5
                ABClimb_AT4 = ABClimb_0(18) - ((ABClimb_0(18) - ABClimb_0(19)) * dX)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ' The bound is written 10 rather than 10.0 here. The Integer literal widens to
                ' Double before the comparison and the subtraction, so both spellings give the
                ' same test and the same dX.
                Dim dX As Double = (ClimbIndex - 9.5) / 0.5
                ABClimb_AT4 = ABClimb_0(19) - ((ABClimb_0(19) - ABClimb_0(20)) * dX)
            ElseIf ClimbIndex = 10 Then
                ABClimb_AT4 = ABClimb_0(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim dX As Double = (ClimbIndex - 10) / 0.5
                ABClimb_AT4 = ABClimb_0(20) - ((ABClimb_0(20) - ABClimb_0(21)) * dX)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ' Worked: ClimbIndex 10.8 gives dX = 0.3 / 0.5 = 0.6, and entries 29.5 and 31 give
                ' 29.5 + 1.5 * 0.6 = 30.4.
                Dim dX As Double = (ClimbIndex - 10.5) / 0.5
                ABClimb_AT4 = ABClimb_0(21) - ((ABClimb_0(21) - ABClimb_0(22)) * dX)
            ElseIf ClimbIndex = 11 Then
                ABClimb_AT4 = ABClimb_0(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ' Worked: ClimbIndex 11.2 gives dX = 0.4 and 31 + 1.5 * 0.4 = 31.6.
                Dim dX As Double = (ClimbIndex - 11) / 0.5
                ABClimb_AT4 = ABClimb_0(22) - ((ABClimb_0(22) - ABClimb_0(23)) * dX)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim dX As Double = (ClimbIndex - 11.5) / 0.5
                ' Last interval, reading entries 23 and 24. ClimbIndex 11.75 gives dX = 0.5 and
                ' 32.5 - (32.5 - 34) * 0.5 = 33.25.
                ABClimb_AT4 = ABClimb_0(23) - ((ABClimb_0(23) - ABClimb_0(24)) * dX)
            ElseIf ClimbIndex = 12 Then
                ' ClimbIndex 12 is the top row. Nothing above it is handled, in this or any other
                ' drag case.
                ABClimb_AT4 = ABClimb_0(24)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' dZ is the fraction of the way from the 0 column to the 50 column. It is 0 at the
            ' lower column and approaches 1 near the upper. Worked: DragIndex 20 gives dZ = 20 /
            ' 50 = 0.4.
            Dim dZ As Double = (DragIndex - 0) / 50
            ' The ClimbIndex tests inside this gap are the same 49 as in the exact cases. A
            ' DragIndex inside the gap does not help a ClimbIndex outside 0 to 12: it matches
            ' nothing here and the result stays 0.
            If ClimbIndex = 0 Then
                ' Reads the lower column only. Every column holds 0 at this row, so no blend is
                ' needed, and the same holds in every gap case below.
                ABClimb_AT4 = ABClimb_0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Interpolate is passed, in order: the lower ClimbIndex breakpoint, the 0.5 step,
                ' ClimbIndex itself, the lower-column and upper-column values at the lower
                ' breakpoint, the same pair at the upper breakpoint, and dZ. Every gap case below
                ' keeps this argument order, with the row pair advancing by one index per
                ' interval.
                ABClimb_AT4 = Interpolate(0, 0.5, ClimbIndex, ABClimb_0(0), ABClimb_50(0), ABClimb_0(1), ABClimb_50(1), dZ)
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact ClimbIndex only the drag blend is needed: lower + (upper - lower) *
                ' dZ. Worked: ClimbIndex 0.5 with DragIndex 25 gives 1.3 + (1.6 - 1.3) * 0.5 =
                ' 1.45.
                ABClimb_AT4 = ABClimb_0(1) + ((ABClimb_50(1) - ABClimb_0(1)) * dZ)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' For ClimbIndex between 0.5 and 1.0 the four table values passed are 1.3 and 1.6
                ' at the lower row and 2.5 and 3.3 at the upper row. The spread between the
                ' columns grows from 0.3 to 0.8 across this interval.
                ABClimb_AT4 = Interpolate(0.5, 0.5, ClimbIndex, ABClimb_0(1), ABClimb_50(1), ABClimb_0(2), ABClimb_50(2), dZ)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked: ClimbIndex 1.0 with DragIndex 25 gives 2.5 + (3.3 - 2.5) * 0.5 = 2.9. As
                ' DragIndex approaches 50 this approaches 3.3, the value the exact-50 case returns
                ' at the same row.
                ABClimb_AT4 = ABClimb_0(2) + ((ABClimb_50(2) - ABClimb_0(2)) * dZ)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ' The first argument is written 1 while the test above says 1.0; the Integer
                ' literal converts to the same Double when passed. It must match that lower bound,
                ' and twice it must match the first row index passed, here 2, or the breakpoint
                ' and the rows disagree.
                ABClimb_AT4 = Interpolate(1, 0.5, ClimbIndex, ABClimb_0(2), ABClimb_50(2), ABClimb_0(3), ABClimb_50(3), dZ)
            ElseIf ClimbIndex = 1.5 Then
                ' Worked: ClimbIndex 1.5 with DragIndex 10 gives dZ = 0.2 and 4.3 + (4.9 - 4.3) *
                ' 0.2 = 4.42.
                ABClimb_AT4 = ABClimb_0(3) + ((ABClimb_50(3) - ABClimb_0(3)) * dZ)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ABClimb_AT4 = Interpolate(1.5, 0.5, ClimbIndex, ABClimb_0(3), ABClimb_50(3), ABClimb_0(4), ABClimb_50(4), dZ)
            ElseIf ClimbIndex = 2.0 Then
                ' Worked: ClimbIndex 2 with DragIndex 40 gives dZ = 0.8 and 6 + (6.5 - 6) * 0.8 =
                ' 6.4.
                ABClimb_AT4 = ABClimb_0(4) + ((ABClimb_50(4) - ABClimb_0(4)) * dZ)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ABClimb_AT4 = Interpolate(2, 0.5, ClimbIndex, ABClimb_0(4), ABClimb_50(4), ABClimb_0(5), ABClimb_50(5), dZ)
            ElseIf ClimbIndex = 2.5 Then
                ' At ClimbIndex 2.5 the two columns are 7 and 8, so the blend moves the result by
                ' only 1 across the whole 0 to 50 gap; DragIndex 15 gives dZ = 0.3 and 7.3.
                ABClimb_AT4 = ABClimb_0(5) + ((ABClimb_50(5) - ABClimb_0(5)) * dZ)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ABClimb_AT4 = Interpolate(2.5, 0.5, ClimbIndex, ABClimb_0(5), ABClimb_50(5), ABClimb_0(6), ABClimb_50(6), dZ)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_0(6) + ((ABClimb_50(6) - ABClimb_0(6)) * dZ)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ABClimb_AT4 = Interpolate(3, 0.5, ClimbIndex, ABClimb_0(6), ABClimb_50(6), ABClimb_0(7), ABClimb_50(7), dZ)
            ElseIf ClimbIndex = 3.5 Then
                ' Worked: ClimbIndex 3.5 with DragIndex 30 gives dZ = 0.6 and 9.5 + (11.2 - 9.5) *
                ' 0.6 = 10.52.
                ABClimb_AT4 = ABClimb_0(7) + ((ABClimb_50(7) - ABClimb_0(7)) * dZ)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ABClimb_AT4 = Interpolate(3.5, 0.5, ClimbIndex, ABClimb_0(7), ABClimb_50(7), ABClimb_0(8), ABClimb_50(8), dZ)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_0(8) + ((ABClimb_50(8) - ABClimb_0(8)) * dZ)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ABClimb_AT4 = Interpolate(4, 0.5, ClimbIndex, ABClimb_0(8), ABClimb_50(8), ABClimb_0(9), ABClimb_50(9), dZ)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_0(9) + ((ABClimb_50(9) - ABClimb_0(9)) * dZ)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ABClimb_AT4 = Interpolate(4.5, 0.5, ClimbIndex, ABClimb_0(9), ABClimb_50(9), ABClimb_0(10), ABClimb_50(10), dZ)
            ElseIf ClimbIndex = 5.0 Then
                ' At ClimbIndex 5 the columns are 14 and 16; DragIndex 5 gives dZ = 0.1 and 14 + 2
                ' * 0.1 = 14.2.
                ABClimb_AT4 = ABClimb_0(10) + ((ABClimb_50(10) - ABClimb_0(10)) * dZ)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ABClimb_AT4 = Interpolate(5, 0.5, ClimbIndex, ABClimb_0(10), ABClimb_50(10), ABClimb_0(11), ABClimb_50(11), dZ)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_0(11) + ((ABClimb_50(11) - ABClimb_0(11)) * dZ)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ABClimb_AT4 = Interpolate(5.5, 0.5, ClimbIndex, ABClimb_0(11), ABClimb_50(11), ABClimb_0(12), ABClimb_50(12), dZ)
            ElseIf ClimbIndex = 6.0 Then
                ' Worked: ClimbIndex 6 with DragIndex 20 gives dZ = 0.4 and 17 + (19.5 - 17) * 0.4
                ' = 18.
                ABClimb_AT4 = ABClimb_0(12) + ((ABClimb_50(12) - ABClimb_0(12)) * dZ)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ABClimb_AT4 = Interpolate(6, 0.5, ClimbIndex, ABClimb_0(12), ABClimb_50(12), ABClimb_0(13), ABClimb_50(13), dZ)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_0(13) + ((ABClimb_50(13) - ABClimb_0(13)) * dZ)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ABClimb_AT4 = Interpolate(6.5, 0.5, ClimbIndex, ABClimb_0(13), ABClimb_50(13), ABClimb_0(14), ABClimb_50(14), dZ)
            ElseIf ClimbIndex = 7.0 Then
                ' Worked: ClimbIndex 7 with DragIndex 45 gives dZ = 0.9 and 20 + (22.8 - 20) * 0.9
                ' = 22.52.
                ABClimb_AT4 = ABClimb_0(14) + ((ABClimb_50(14) - ABClimb_0(14)) * dZ)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ABClimb_AT4 = Interpolate(7, 0.5, ClimbIndex, ABClimb_0(14), ABClimb_50(14), ABClimb_0(15), ABClimb_50(15), dZ)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_0(15) + ((ABClimb_50(15) - ABClimb_0(15)) * dZ)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ABClimb_AT4 = Interpolate(7.5, 0.5, ClimbIndex, ABClimb_0(15), ABClimb_50(15), ABClimb_0(16), ABClimb_50(16), dZ)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_0(16) + ((ABClimb_50(16) - ABClimb_0(16)) * dZ)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ABClimb_AT4 = Interpolate(8, 0.5, ClimbIndex, ABClimb_0(16), ABClimb_50(16), ABClimb_0(17), ABClimb_50(17), dZ)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_0(17) + ((ABClimb_50(17) - ABClimb_0(17)) * dZ)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ABClimb_AT4 = Interpolate(8.5, 0.5, ClimbIndex, ABClimb_0(17), ABClimb_50(17), ABClimb_0(18), ABClimb_50(18), dZ)
            ElseIf ClimbIndex = 9.0 Then
                ' At ClimbIndex 9 the columns are 26 and 30, so DragIndex 25 gives 26 + 4 * 0.5 =
                ' 28.
                ABClimb_AT4 = ABClimb_0(18) + ((ABClimb_50(18) - ABClimb_0(18)) * dZ)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ABClimb_AT4 = Interpolate(9, 0.5, ClimbIndex, ABClimb_0(18), ABClimb_50(18), ABClimb_0(19), ABClimb_50(19), dZ)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_0(19) + ((ABClimb_50(19) - ABClimb_0(19)) * dZ)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ' Rows 19 and 20 give 27 and 31.5 at the lower row, 28 and 33 at the upper row.
                ' The upper column rises faster over this interval, 1.5 against 1.0, so the drag
                ' spread widens from 4.5 to 5.
                ABClimb_AT4 = Interpolate(9.5, 0.5, ClimbIndex, ABClimb_0(19), ABClimb_50(19), ABClimb_0(20), ABClimb_50(20), dZ)
            ElseIf ClimbIndex = 10.0 Then
                ABClimb_AT4 = ABClimb_0(20) + ((ABClimb_50(20) - ABClimb_0(20)) * dZ)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ABClimb_AT4 = Interpolate(10, 0.5, ClimbIndex, ABClimb_0(20), ABClimb_50(20), ABClimb_0(21), ABClimb_50(21), dZ)
            ElseIf ClimbIndex = 10.5 Then
                ' At ClimbIndex 10.5 the columns are 29.5 and 35, so the drag blend here spans
                ' 5.5, against 0.3 at ClimbIndex 0.5.
                ABClimb_AT4 = ABClimb_0(21) + ((ABClimb_50(21) - ABClimb_0(21)) * dZ)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ABClimb_AT4 = Interpolate(10.5, 0.5, ClimbIndex, ABClimb_0(21), ABClimb_50(21), ABClimb_0(22), ABClimb_50(22), dZ)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_0(22) + ((ABClimb_50(22) - ABClimb_0(22)) * dZ)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ABClimb_AT4 = Interpolate(11, 0.5, ClimbIndex, ABClimb_0(22), ABClimb_50(22), ABClimb_0(23), ABClimb_50(23), dZ)
            ElseIf ClimbIndex = 11.5 Then
                ' At ClimbIndex 11.5 the columns are 32.5 and 39; DragIndex 40 gives dZ = 0.8 and
                ' 32.5 + 6.5 * 0.8 = 37.7.
                ABClimb_AT4 = ABClimb_0(23) + ((ABClimb_50(23) - ABClimb_0(23)) * dZ)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ' The upper row passed here, 34 and 41, is the last entry of both tables, the same
                ' pair the exact-12 case below blends directly.
                ABClimb_AT4 = Interpolate(11.5, 0.5, ClimbIndex, ABClimb_0(23), ABClimb_50(23), ABClimb_0(24), ABClimb_50(24), dZ)
            ElseIf ClimbIndex = 12.0 Then
                ' Worked: ClimbIndex 12 with DragIndex 25 gives 34 + (41 - 34) * 0.5 = 37.5.
                ABClimb_AT4 = ABClimb_0(24) + ((ABClimb_50(24) - ABClimb_0(24)) * dZ)
            End If
        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads the 50 column alone, with the same interval arithmetic as
            ' the 0 column case. dZ is not used here.
            If ClimbIndex = 0 Then
                ' Returns 0 at ClimbIndex 0, as every column does, so the drag value makes no
                ' difference at this row.
                ABClimb_AT4 = ABClimb_50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim dX As Double = (ClimbIndex - 0) / 0.5
                ' Worked: ClimbIndex 0.25 gives dX = 0.5 and 0 - (0 - 1.6) * 0.5 = 0.8.
                ABClimb_AT4 = ABClimb_50(0) - ((ABClimb_50(0) - ABClimb_50(1)) * dX)
            ElseIf ClimbIndex = 0.5 Then
                ABClimb_AT4 = ABClimb_50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Dim dX As Double = (ClimbIndex - 0.5) / 0.5
                ' Worked: ClimbIndex 0.75 gives dX = 0.5 and 1.6 - (1.6 - 3.3) * 0.5 = 2.45.
                ABClimb_AT4 = ABClimb_50(1) - ((ABClimb_50(1) - ABClimb_50(2)) * dX)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_50(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Dim dX As Double = (ClimbIndex - 1.0) / 0.5
                ABClimb_AT4 = ABClimb_50(2) - ((ABClimb_50(2) - ABClimb_50(3)) * dX)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dim dX As Double = (ClimbIndex - 1.5) / 0.5
                ABClimb_AT4 = ABClimb_50(3) - ((ABClimb_50(3) - ABClimb_50(4)) * dX)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_50(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dim dX As Double = (ClimbIndex - 2.0) / 0.5
                ' Worked: ClimbIndex 2.25 gives dX = 0.5, and entries 6.5 and 8 give 6.5 + 1.5 *
                ' 0.5 = 7.25.
                ABClimb_AT4 = ABClimb_50(4) - ((ABClimb_50(4) - ABClimb_50(5)) * dX)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dim dX As Double = (ClimbIndex - 2.5) / 0.5
                ABClimb_AT4 = ABClimb_50(5) - ((ABClimb_50(5) - ABClimb_50(6)) * dX)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_50(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dim dX As Double = (ClimbIndex - 3.0) / 0.5
                ABClimb_AT4 = ABClimb_50(6) - ((ABClimb_50(6) - ABClimb_50(7)) * dX)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dim dX As Double = (ClimbIndex - 3.5) / 0.5
                ' Entries 7 and 8 are 11.2 and 13; ClimbIndex 3.9 gives dX = 0.8 and 11.2 + 1.8 *
                ' 0.8 = 12.64.
                ABClimb_AT4 = ABClimb_50(7) - ((ABClimb_50(7) - ABClimb_50(8)) * dX)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_50(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dim dX As Double = (ClimbIndex - 4.0) / 0.5
                ABClimb_AT4 = ABClimb_50(8) - ((ABClimb_50(8) - ABClimb_50(9)) * dX)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dim dX As Double = (ClimbIndex - 4.5) / 0.5
                ABClimb_AT4 = ABClimb_50(9) - ((ABClimb_50(9) - ABClimb_50(10)) * dX)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_50(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dim dX As Double = (ClimbIndex - 5.0) / 0.5
                ABClimb_AT4 = ABClimb_50(10) - ((ABClimb_50(10) - ABClimb_50(11)) * dX)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dim dX As Double = (ClimbIndex - 5.5) / 0.5
                ABClimb_AT4 = ABClimb_50(11) - ((ABClimb_50(11) - ABClimb_50(12)) * dX)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_50(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dim dX As Double = (ClimbIndex - 6.0) / 0.5
                ABClimb_AT4 = ABClimb_50(12) - ((ABClimb_50(12) - ABClimb_50(13)) * dX)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dim dX As Double = (ClimbIndex - 6.5) / 0.5
                ABClimb_AT4 = ABClimb_50(13) - ((ABClimb_50(13) - ABClimb_50(14)) * dX)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_50(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dim dX As Double = (ClimbIndex - 7.0) / 0.5
                ABClimb_AT4 = ABClimb_50(14) - ((ABClimb_50(14) - ABClimb_50(15)) * dX)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dim dX As Double = (ClimbIndex - 7.5) / 0.5
                ABClimb_AT4 = ABClimb_50(15) - ((ABClimb_50(15) - ABClimb_50(16)) * dX)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_50(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dim dX As Double = (ClimbIndex - 8.0) / 0.5
                ' Entries 16 and 17 are 25.8 and 27.9, one of the two 2.1 steps; ClimbIndex 8.25
                ' gives 25.8 + 2.1 * 0.5 = 26.85.
                ABClimb_AT4 = ABClimb_50(16) - ((ABClimb_50(16) - ABClimb_50(17)) * dX)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dim dX As Double = (ClimbIndex - 8.5) / 0.5
                ABClimb_AT4 = ABClimb_50(17) - ((ABClimb_50(17) - ABClimb_50(18)) * dX)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_50(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dim dX As Double = (ClimbIndex - 9.0) / 0.5
                ' Worked: ClimbIndex 9.1 gives dX = 0.2 and 30 + 1.5 * 0.2 = 30.3.
                ABClimb_AT4 = ABClimb_50(18) - ((ABClimb_50(18) - ABClimb_50(19)) * dX)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim dX As Double = (ClimbIndex - 9.5) / 0.5
                ABClimb_AT4 = ABClimb_50(19) - ((ABClimb_50(19) - ABClimb_50(20)) * dX)
            ElseIf ClimbIndex = 10 Then
                ABClimb_AT4 = ABClimb_50(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim dX As Double = (ClimbIndex - 10) / 0.5
                ABClimb_AT4 = ABClimb_50(20) - ((ABClimb_50(20) - ABClimb_50(21)) * dX)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim dX As Double = (ClimbIndex - 10.5) / 0.5
                ABClimb_AT4 = ABClimb_50(21) - ((ABClimb_50(21) - ABClimb_50(22)) * dX)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_50(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ' The interval test uses 11 and this subtraction uses 11.0; the Integer literal
                ' widens to the same Double, so dX is 0 exactly at the lower bound and approaches
                ' 1 at 11.5.
                Dim dX As Double = (ClimbIndex - 11.0) / 0.5
                ABClimb_AT4 = ABClimb_50(22) - ((ABClimb_50(22) - ABClimb_50(23)) * dX)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim dX As Double = (ClimbIndex - 11.5) / 0.5
                ' Worked: ClimbIndex 11.75 gives dX = 0.5 and 39 + 2 * 0.5 = 40.
                ABClimb_AT4 = ABClimb_50(23) - ((ABClimb_50(23) - ABClimb_50(24)) * dX)
            ElseIf ClimbIndex = 12 Then
                ' Returns 41 at ClimbIndex 12, the top entry of the 50 column.
                ABClimb_AT4 = ABClimb_50(24)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' The lower column is now 50, so 50 is subtracted before dividing by the 50-unit gap.
            ' Worked: DragIndex 80 gives dZ = 30 / 50 = 0.6. Without the subtraction it would be
            ' 1.6, past the 100 column.
            Dim dZ As Double = (DragIndex - 50) / 50
            If ClimbIndex = 0 Then
                ' Reads the lower column, the 50 column, at ClimbIndex 0; both neighbouring
                ' columns hold 0 there, so the choice does not matter.
                ABClimb_AT4 = ABClimb_50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Same argument order as the 0 to 50 gap, with the 50 column as the lower column
                ' and the 100 column as the upper one.
                ABClimb_AT4 = Interpolate(0, 0.5, ClimbIndex, ABClimb_50(0), ABClimb_100(0), ABClimb_50(1), ABClimb_100(1), dZ)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked: ClimbIndex 0.5 with DragIndex 80 gives 1.6 + (2 - 1.6) * 0.6 = 1.84.
                ABClimb_AT4 = ABClimb_50(1) + ((ABClimb_100(1) - ABClimb_50(1)) * dZ)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' For ClimbIndex 0.5 to 1.0 the values passed are 1.6 and 2 at the lower row and
                ' 3.3 and 4 at the upper row.
                ABClimb_AT4 = Interpolate(0.5, 0.5, ClimbIndex, ABClimb_50(1), ABClimb_100(1), ABClimb_50(2), ABClimb_100(2), dZ)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked: ClimbIndex 1 with DragIndex 60 gives dZ = 0.2 and 3.3 + (4 - 3.3) * 0.2
                ' = 3.44.
                ABClimb_AT4 = ABClimb_50(2) + ((ABClimb_100(2) - ABClimb_50(2)) * dZ)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ABClimb_AT4 = Interpolate(1, 0.5, ClimbIndex, ABClimb_50(2), ABClimb_100(2), ABClimb_50(3), ABClimb_100(3), dZ)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_50(3) + ((ABClimb_100(3) - ABClimb_50(3)) * dZ)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ABClimb_AT4 = Interpolate(1.5, 0.5, ClimbIndex, ABClimb_50(3), ABClimb_100(3), ABClimb_50(4), ABClimb_100(4), dZ)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_50(4) + ((ABClimb_100(4) - ABClimb_50(4)) * dZ)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ABClimb_AT4 = Interpolate(2, 0.5, ClimbIndex, ABClimb_50(4), ABClimb_100(4), ABClimb_50(5), ABClimb_100(5), dZ)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_50(5) + ((ABClimb_100(5) - ABClimb_50(5)) * dZ)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ABClimb_AT4 = Interpolate(2.5, 0.5, ClimbIndex, ABClimb_50(5), ABClimb_100(5), ABClimb_50(6), ABClimb_100(6), dZ)
            ElseIf ClimbIndex = 3.0 Then
                ' At ClimbIndex 3 the columns are 9.5 and 11, so the blend spans 1.5; DragIndex 90
                ' gives dZ = 0.8 and 9.5 + 1.5 * 0.8 = 10.7.
                ABClimb_AT4 = ABClimb_50(6) + ((ABClimb_100(6) - ABClimb_50(6)) * dZ)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ABClimb_AT4 = Interpolate(3, 0.5, ClimbIndex, ABClimb_50(6), ABClimb_100(6), ABClimb_50(7), ABClimb_100(7), dZ)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_50(7) + ((ABClimb_100(7) - ABClimb_50(7)) * dZ)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ABClimb_AT4 = Interpolate(3.5, 0.5, ClimbIndex, ABClimb_50(7), ABClimb_100(7), ABClimb_50(8), ABClimb_100(8), dZ)
            ElseIf ClimbIndex = 4.0 Then
                ' Worked: ClimbIndex 4 with DragIndex 90 gives dZ = 0.8 and 13 + (14.9 - 13) * 0.8
                ' = 14.52.
                ABClimb_AT4 = ABClimb_50(8) + ((ABClimb_100(8) - ABClimb_50(8)) * dZ)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ABClimb_AT4 = Interpolate(4, 0.5, ClimbIndex, ABClimb_50(8), ABClimb_100(8), ABClimb_50(9), ABClimb_100(9), dZ)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_50(9) + ((ABClimb_100(9) - ABClimb_50(9)) * dZ)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ABClimb_AT4 = Interpolate(4.5, 0.5, ClimbIndex, ABClimb_50(9), ABClimb_100(9), ABClimb_50(10), ABClimb_100(10), dZ)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_50(10) + ((ABClimb_100(10) - ABClimb_50(10)) * dZ)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ABClimb_AT4 = Interpolate(5, 0.5, ClimbIndex, ABClimb_50(10), ABClimb_100(10), ABClimb_50(11), ABClimb_100(11), dZ)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_50(11) + ((ABClimb_100(11) - ABClimb_50(11)) * dZ)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ABClimb_AT4 = Interpolate(5.5, 0.5, ClimbIndex, ABClimb_50(11), ABClimb_100(11), ABClimb_50(12), ABClimb_100(12), dZ)
            ElseIf ClimbIndex = 6.0 Then
                ' Worked: ClimbIndex 6 with DragIndex 70 gives dZ = 0.4 and 19.5 + (22 - 19.5) *
                ' 0.4 = 20.5.
                ABClimb_AT4 = ABClimb_50(12) + ((ABClimb_100(12) - ABClimb_50(12)) * dZ)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ABClimb_AT4 = Interpolate(6, 0.5, ClimbIndex, ABClimb_50(12), ABClimb_100(12), ABClimb_50(13), ABClimb_100(13), dZ)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_50(13) + ((ABClimb_100(13) - ABClimb_50(13)) * dZ)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ABClimb_AT4 = Interpolate(6.5, 0.5, ClimbIndex, ABClimb_50(13), ABClimb_100(13), ABClimb_50(14), ABClimb_100(14), dZ)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_50(14) + ((ABClimb_100(14) - ABClimb_50(14)) * dZ)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ABClimb_AT4 = Interpolate(7, 0.5, ClimbIndex, ABClimb_50(14), ABClimb_100(14), ABClimb_50(15), ABClimb_100(15), dZ)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_50(15) + ((ABClimb_100(15) - ABClimb_50(15)) * dZ)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ABClimb_AT4 = Interpolate(7.5, 0.5, ClimbIndex, ABClimb_50(15), ABClimb_100(15), ABClimb_50(16), ABClimb_100(16), dZ)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_50(16) + ((ABClimb_100(16) - ABClimb_50(16)) * dZ)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ABClimb_AT4 = Interpolate(8, 0.5, ClimbIndex, ABClimb_50(16), ABClimb_100(16), ABClimb_50(17), ABClimb_100(17), dZ)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_50(17) + ((ABClimb_100(17) - ABClimb_50(17)) * dZ)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ABClimb_AT4 = Interpolate(8.5, 0.5, ClimbIndex, ABClimb_50(17), ABClimb_100(17), ABClimb_50(18), ABClimb_100(18), dZ)
            ElseIf ClimbIndex = 9.0 Then
                ' At ClimbIndex 9 the columns are 30 and 34; DragIndex 60 gives dZ = 0.2 and 30 +
                ' 4 * 0.2 = 30.8.
                ABClimb_AT4 = ABClimb_50(18) + ((ABClimb_100(18) - ABClimb_50(18)) * dZ)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ABClimb_AT4 = Interpolate(9, 0.5, ClimbIndex, ABClimb_50(18), ABClimb_100(18), ABClimb_50(19), ABClimb_100(19), dZ)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_50(19) + ((ABClimb_100(19) - ABClimb_50(19)) * dZ)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ABClimb_AT4 = Interpolate(9.5, 0.5, ClimbIndex, ABClimb_50(19), ABClimb_100(19), ABClimb_50(20), ABClimb_100(20), dZ)
            ElseIf ClimbIndex = 10.0 Then
                ' Worked: ClimbIndex 10 with DragIndex 55 gives dZ = 0.1 and 33 + (38 - 33) * 0.1
                ' = 33.5.
                ABClimb_AT4 = ABClimb_50(20) + ((ABClimb_100(20) - ABClimb_50(20)) * dZ)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ABClimb_AT4 = Interpolate(10, 0.5, ClimbIndex, ABClimb_50(20), ABClimb_100(20), ABClimb_50(21), ABClimb_100(21), dZ)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_50(21) + ((ABClimb_100(21) - ABClimb_50(21)) * dZ)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ABClimb_AT4 = Interpolate(10.5, 0.5, ClimbIndex, ABClimb_50(21), ABClimb_100(21), ABClimb_50(22), ABClimb_100(22), dZ)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_50(22) + ((ABClimb_100(22) - ABClimb_50(22)) * dZ)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ABClimb_AT4 = Interpolate(11, 0.5, ClimbIndex, ABClimb_50(22), ABClimb_100(22), ABClimb_50(23), ABClimb_100(23), dZ)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_50(23) + ((ABClimb_100(23) - ABClimb_50(23)) * dZ)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ' Last interval of this gap: the lower row passed is 39 and 45.5, the upper row 41
                ' and 48.
                ABClimb_AT4 = Interpolate(11.5, 0.5, ClimbIndex, ABClimb_50(23), ABClimb_100(23), ABClimb_50(24), ABClimb_100(24), dZ)
            ElseIf ClimbIndex = 12.0 Then
                ' Worked: ClimbIndex 12 with DragIndex 75 gives dZ = 0.5 and 41 + (48 - 41) * 0.5
                ' = 44.5.
                ABClimb_AT4 = ABClimb_50(24) + ((ABClimb_100(24) - ABClimb_50(24)) * dZ)
            End If
        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads the 100 column alone.
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim dX As Double = (ClimbIndex - 0) / 0.5
                ' Worked: ClimbIndex 0.4 gives dX = 0.8 and 0 - (0 - 2) * 0.8 = 1.6.
                ABClimb_AT4 = ABClimb_100(0) - ((ABClimb_100(0) - ABClimb_100(1)) * dX)
            ElseIf ClimbIndex = 0.5 Then
                ABClimb_AT4 = ABClimb_100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Dim dX As Double = (ClimbIndex - 0.5) / 0.5
                ' Worked: ClimbIndex 0.75 gives dX = 0.5, and entries 2 and 4 give 2 + 2 * 0.5 =
                ' 3.
                ABClimb_AT4 = ABClimb_100(1) - ((ABClimb_100(1) - ABClimb_100(2)) * dX)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_100(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Dim dX As Double = (ClimbIndex - 1.0) / 0.5
                ABClimb_AT4 = ABClimb_100(2) - ((ABClimb_100(2) - ABClimb_100(3)) * dX)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dim dX As Double = (ClimbIndex - 1.5) / 0.5
                ' Entries 3 and 4 are 5.5 and 7; ClimbIndex 1.6 gives dX = 0.2 and 5.5 + 1.5 * 0.2
                ' = 5.8.
                ABClimb_AT4 = ABClimb_100(3) - ((ABClimb_100(3) - ABClimb_100(4)) * dX)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_100(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dim dX As Double = (ClimbIndex - 2.0) / 0.5
                ABClimb_AT4 = ABClimb_100(4) - ((ABClimb_100(4) - ABClimb_100(5)) * dX)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dim dX As Double = (ClimbIndex - 2.5) / 0.5
                ABClimb_AT4 = ABClimb_100(5) - ((ABClimb_100(5) - ABClimb_100(6)) * dX)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_100(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dim dX As Double = (ClimbIndex - 3.0) / 0.5
                ABClimb_AT4 = ABClimb_100(6) - ((ABClimb_100(6) - ABClimb_100(7)) * dX)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dim dX As Double = (ClimbIndex - 3.5) / 0.5
                ABClimb_AT4 = ABClimb_100(7) - ((ABClimb_100(7) - ABClimb_100(8)) * dX)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_100(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dim dX As Double = (ClimbIndex - 4.0) / 0.5
                ' Entries 8 and 9 are 14.9 and 16.5; ClimbIndex 4.25 gives dX = 0.5 and 14.9 + 1.6
                ' * 0.5 = 15.7.
                ABClimb_AT4 = ABClimb_100(8) - ((ABClimb_100(8) - ABClimb_100(9)) * dX)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dim dX As Double = (ClimbIndex - 4.5) / 0.5
                ABClimb_AT4 = ABClimb_100(9) - ((ABClimb_100(9) - ABClimb_100(10)) * dX)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_100(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dim dX As Double = (ClimbIndex - 5.0) / 0.5
                ABClimb_AT4 = ABClimb_100(10) - ((ABClimb_100(10) - ABClimb_100(11)) * dX)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dim dX As Double = (ClimbIndex - 5.5) / 0.5
                ' Entries 11 and 12 are 20 and 22; ClimbIndex 5.75 gives dX = 0.5 and 21.
                ABClimb_AT4 = ABClimb_100(11) - ((ABClimb_100(11) - ABClimb_100(12)) * dX)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_100(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dim dX As Double = (ClimbIndex - 6.0) / 0.5
                ABClimb_AT4 = ABClimb_100(12) - ((ABClimb_100(12) - ABClimb_100(13)) * dX)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dim dX As Double = (ClimbIndex - 6.5) / 0.5
                ABClimb_AT4 = ABClimb_100(13) - ((ABClimb_100(13) - ABClimb_100(14)) * dX)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_100(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dim dX As Double = (ClimbIndex - 7.0) / 0.5
                ABClimb_AT4 = ABClimb_100(14) - ((ABClimb_100(14) - ABClimb_100(15)) * dX)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dim dX As Double = (ClimbIndex - 7.5) / 0.5
                ABClimb_AT4 = ABClimb_100(15) - ((ABClimb_100(15) - ABClimb_100(16)) * dX)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_100(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dim dX As Double = (ClimbIndex - 8.0) / 0.5
                ' Entries 16 and 17 are 29 and 31.5; ClimbIndex 8.2 gives dX = 0.4 and 29 + 2.5 *
                ' 0.4 = 30.
                ABClimb_AT4 = ABClimb_100(16) - ((ABClimb_100(16) - ABClimb_100(17)) * dX)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dim dX As Double = (ClimbIndex - 8.5) / 0.5
                ABClimb_AT4 = ABClimb_100(17) - ((ABClimb_100(17) - ABClimb_100(18)) * dX)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_100(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dim dX As Double = (ClimbIndex - 9.0) / 0.5
                ABClimb_AT4 = ABClimb_100(18) - ((ABClimb_100(18) - ABClimb_100(19)) * dX)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim dX As Double = (ClimbIndex - 9.5) / 0.5
                ABClimb_AT4 = ABClimb_100(19) - ((ABClimb_100(19) - ABClimb_100(20)) * dX)
            ElseIf ClimbIndex = 10 Then
                ABClimb_AT4 = ABClimb_100(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim dX As Double = (ClimbIndex - 10) / 0.5
                ' Worked: ClimbIndex 10.3 gives dX = 0.6, and entries 38 and 40.5 give 38 + 2.5 *
                ' 0.6 = 39.5.
                ABClimb_AT4 = ABClimb_100(20) - ((ABClimb_100(20) - ABClimb_100(21)) * dX)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim dX As Double = (ClimbIndex - 10.5) / 0.5
                ABClimb_AT4 = ABClimb_100(21) - ((ABClimb_100(21) - ABClimb_100(22)) * dX)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_100(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim dX As Double = (ClimbIndex - 11.0) / 0.5
                ABClimb_AT4 = ABClimb_100(22) - ((ABClimb_100(22) - ABClimb_100(23)) * dX)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim dX As Double = (ClimbIndex - 11.5) / 0.5
                ' Worked: ClimbIndex 11.75 gives dX = 0.5 and 45.5 + 2.5 * 0.5 = 46.75.
                ABClimb_AT4 = ABClimb_100(23) - ((ABClimb_100(23) - ABClimb_100(24)) * dX)
            ElseIf ClimbIndex = 12 Then
                ' Returns 48 at ClimbIndex 12, the top entry of the 100 column.
                ABClimb_AT4 = ABClimb_100(24)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Gap between the 100 and 150 columns, still 50 wide. Worked: DragIndex 110 gives dZ =
            ' 10 / 50 = 0.2.
            Dim dZ As Double = (DragIndex - 100) / 50
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' And evaluates both comparisons, unlike AndAlso. Both are plain Double tests with
                ' no side effects, so the outcome is the same; a NaN ClimbIndex makes both false.
                ABClimb_AT4 = Interpolate(0, 0.5, ClimbIndex, ABClimb_100(0), ABClimb_150(0), ABClimb_100(1), ABClimb_150(1), dZ)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked: ClimbIndex 0.5 with DragIndex 110 gives 2 + (2.1 - 2) * 0.2 = 2.02.
                ABClimb_AT4 = ABClimb_100(1) + ((ABClimb_150(1) - ABClimb_100(1)) * dZ)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ABClimb_AT4 = Interpolate(0.5, 0.5, ClimbIndex, ABClimb_100(1), ABClimb_150(1), ABClimb_100(2), ABClimb_150(2), dZ)
            ElseIf ClimbIndex = 1.0 Then
                ' At ClimbIndex 1 the columns are 4 and 4.3, so the whole 100 to 150 gap moves the
                ' result by only 0.3; DragIndex 140 gives 4 + 0.3 * 0.8 = 4.24.
                ABClimb_AT4 = ABClimb_100(2) + ((ABClimb_150(2) - ABClimb_100(2)) * dZ)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ABClimb_AT4 = Interpolate(1, 0.5, ClimbIndex, ABClimb_100(2), ABClimb_150(2), ABClimb_100(3), ABClimb_150(3), dZ)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_100(3) + ((ABClimb_150(3) - ABClimb_100(3)) * dZ)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ABClimb_AT4 = Interpolate(1.5, 0.5, ClimbIndex, ABClimb_100(3), ABClimb_150(3), ABClimb_100(4), ABClimb_150(4), dZ)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_100(4) + ((ABClimb_150(4) - ABClimb_100(4)) * dZ)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ABClimb_AT4 = Interpolate(2, 0.5, ClimbIndex, ABClimb_100(4), ABClimb_150(4), ABClimb_100(5), ABClimb_150(5), dZ)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_100(5) + ((ABClimb_150(5) - ABClimb_100(5)) * dZ)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ABClimb_AT4 = Interpolate(2.5, 0.5, ClimbIndex, ABClimb_100(5), ABClimb_150(5), ABClimb_100(6), ABClimb_150(6), dZ)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_100(6) + ((ABClimb_150(6) - ABClimb_100(6)) * dZ)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ' The lower row passed is 11 and 12, the upper row 13 and 14.1, so the drag spread
                ' grows from 1 to 1.1 across this interval.
                ABClimb_AT4 = Interpolate(3, 0.5, ClimbIndex, ABClimb_100(6), ABClimb_150(6), ABClimb_100(7), ABClimb_150(7), dZ)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_100(7) + ((ABClimb_150(7) - ABClimb_100(7)) * dZ)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ABClimb_AT4 = Interpolate(3.5, 0.5, ClimbIndex, ABClimb_100(7), ABClimb_150(7), ABClimb_100(8), ABClimb_150(8), dZ)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_100(8) + ((ABClimb_150(8) - ABClimb_100(8)) * dZ)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ABClimb_AT4 = Interpolate(4, 0.5, ClimbIndex, ABClimb_100(8), ABClimb_150(8), ABClimb_100(9), ABClimb_150(9), dZ)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_100(9) + ((ABClimb_150(9) - ABClimb_100(9)) * dZ)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ABClimb_AT4 = Interpolate(4.5, 0.5, ClimbIndex, ABClimb_100(9), ABClimb_150(9), ABClimb_100(10), ABClimb_150(10), dZ)
            ElseIf ClimbIndex = 5.0 Then
                ' Worked: ClimbIndex 5 with DragIndex 140 gives dZ = 0.8 and 18 + (20 - 18) * 0.8
                ' = 19.6.
                ABClimb_AT4 = ABClimb_100(10) + ((ABClimb_150(10) - ABClimb_100(10)) * dZ)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ABClimb_AT4 = Interpolate(5, 0.5, ClimbIndex, ABClimb_100(10), ABClimb_150(10), ABClimb_100(11), ABClimb_150(11), dZ)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_100(11) + ((ABClimb_150(11) - ABClimb_100(11)) * dZ)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ABClimb_AT4 = Interpolate(5.5, 0.5, ClimbIndex, ABClimb_100(11), ABClimb_150(11), ABClimb_100(12), ABClimb_150(12), dZ)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_100(12) + ((ABClimb_150(12) - ABClimb_100(12)) * dZ)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ABClimb_AT4 = Interpolate(6, 0.5, ClimbIndex, ABClimb_100(12), ABClimb_150(12), ABClimb_100(13), ABClimb_150(13), dZ)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_100(13) + ((ABClimb_150(13) - ABClimb_100(13)) * dZ)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ABClimb_AT4 = Interpolate(6.5, 0.5, ClimbIndex, ABClimb_100(13), ABClimb_150(13), ABClimb_100(14), ABClimb_150(14), dZ)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_100(14) + ((ABClimb_150(14) - ABClimb_100(14)) * dZ)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ABClimb_AT4 = Interpolate(7, 0.5, ClimbIndex, ABClimb_100(14), ABClimb_150(14), ABClimb_100(15), ABClimb_150(15), dZ)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_100(15) + ((ABClimb_150(15) - ABClimb_100(15)) * dZ)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ABClimb_AT4 = Interpolate(7.5, 0.5, ClimbIndex, ABClimb_100(15), ABClimb_150(15), ABClimb_100(16), ABClimb_150(16), dZ)
            ElseIf ClimbIndex = 8.0 Then
                ' Worked: ClimbIndex 8 with DragIndex 130 gives dZ = 0.6 and 29 + (34 - 29) * 0.6
                ' = 32.
                ABClimb_AT4 = ABClimb_100(16) + ((ABClimb_150(16) - ABClimb_100(16)) * dZ)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ABClimb_AT4 = Interpolate(8, 0.5, ClimbIndex, ABClimb_100(16), ABClimb_150(16), ABClimb_100(17), ABClimb_150(17), dZ)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_100(17) + ((ABClimb_150(17) - ABClimb_100(17)) * dZ)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ABClimb_AT4 = Interpolate(8.5, 0.5, ClimbIndex, ABClimb_100(17), ABClimb_150(17), ABClimb_100(18), ABClimb_150(18), dZ)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_100(18) + ((ABClimb_150(18) - ABClimb_100(18)) * dZ)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ABClimb_AT4 = Interpolate(9, 0.5, ClimbIndex, ABClimb_100(18), ABClimb_150(18), ABClimb_100(19), ABClimb_150(19), dZ)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_100(19) + ((ABClimb_150(19) - ABClimb_100(19)) * dZ)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ABClimb_AT4 = Interpolate(9.5, 0.5, ClimbIndex, ABClimb_100(19), ABClimb_150(19), ABClimb_100(20), ABClimb_150(20), dZ)
            ElseIf ClimbIndex = 10.0 Then
                ' Worked: ClimbIndex 10 with DragIndex 120 gives dZ = 0.4 and 38 + (46 - 38) * 0.4
                ' = 41.2.
                ABClimb_AT4 = ABClimb_100(20) + ((ABClimb_150(20) - ABClimb_100(20)) * dZ)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ABClimb_AT4 = Interpolate(10, 0.5, ClimbIndex, ABClimb_100(20), ABClimb_150(20), ABClimb_100(21), ABClimb_150(21), dZ)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_100(21) + ((ABClimb_150(21) - ABClimb_100(21)) * dZ)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ABClimb_AT4 = Interpolate(10.5, 0.5, ClimbIndex, ABClimb_100(21), ABClimb_150(21), ABClimb_100(22), ABClimb_150(22), dZ)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_100(22) + ((ABClimb_150(22) - ABClimb_100(22)) * dZ)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ABClimb_AT4 = Interpolate(11, 0.5, ClimbIndex, ABClimb_100(22), ABClimb_150(22), ABClimb_100(23), ABClimb_150(23), dZ)
            ElseIf ClimbIndex = 11.5 Then
                ' At ClimbIndex 11.5 the columns are 45.5 and 55.3, a spread of 9.8, the widest
                ' between these two columns; at ClimbIndex 12 it narrows to 7.3.
                ABClimb_AT4 = ABClimb_100(23) + ((ABClimb_150(23) - ABClimb_100(23)) * dZ)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ' In this last interval the 150 column holds 55.3 at both rows, so along
                ' ClimbIndex only the 100 column side of the blend changes.
                ABClimb_AT4 = Interpolate(11.5, 0.5, ClimbIndex, ABClimb_100(23), ABClimb_150(23), ABClimb_100(24), ABClimb_150(24), dZ)
            ElseIf ClimbIndex = 12.0 Then
                ' Worked: ClimbIndex 12 with DragIndex 125 gives 48 + (55.3 - 48) * 0.5 = 51.65.
                ABClimb_AT4 = ABClimb_100(24) + ((ABClimb_150(24) - ABClimb_100(24)) * dZ)
            End If
        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads the 150 column alone.
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim dX As Double = (ClimbIndex - 0) / 0.5
                ' Worked: ClimbIndex 0.25 gives dX = 0.5, and entries 0 and 2.1 give 2.1 * 0.5 =
                ' 1.05.
                ABClimb_AT4 = ABClimb_150(0) - ((ABClimb_150(0) - ABClimb_150(1)) * dX)
            ElseIf ClimbIndex = 0.5 Then
                ABClimb_AT4 = ABClimb_150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Dim dX As Double = (ClimbIndex - 0.5) / 0.5
                ABClimb_AT4 = ABClimb_150(1) - ((ABClimb_150(1) - ABClimb_150(2)) * dX)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_150(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Dim dX As Double = (ClimbIndex - 1.0) / 0.5
                ABClimb_AT4 = ABClimb_150(2) - ((ABClimb_150(2) - ABClimb_150(3)) * dX)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dim dX As Double = (ClimbIndex - 1.5) / 0.5
                ABClimb_AT4 = ABClimb_150(3) - ((ABClimb_150(3) - ABClimb_150(4)) * dX)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_150(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dim dX As Double = (ClimbIndex - 2.0) / 0.5
                ABClimb_AT4 = ABClimb_150(4) - ((ABClimb_150(4) - ABClimb_150(5)) * dX)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dim dX As Double = (ClimbIndex - 2.5) / 0.5
                ' Entries 5 and 6 are 10 and 12; ClimbIndex 2.75 gives dX = 0.5 and 11.
                ABClimb_AT4 = ABClimb_150(5) - ((ABClimb_150(5) - ABClimb_150(6)) * dX)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_150(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dim dX As Double = (ClimbIndex - 3.0) / 0.5
                ABClimb_AT4 = ABClimb_150(6) - ((ABClimb_150(6) - ABClimb_150(7)) * dX)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dim dX As Double = (ClimbIndex - 3.5) / 0.5
                ABClimb_AT4 = ABClimb_150(7) - ((ABClimb_150(7) - ABClimb_150(8)) * dX)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_150(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dim dX As Double = (ClimbIndex - 4.0) / 0.5
                ABClimb_AT4 = ABClimb_150(8) - ((ABClimb_150(8) - ABClimb_150(9)) * dX)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dim dX As Double = (ClimbIndex - 4.5) / 0.5
                ABClimb_AT4 = ABClimb_150(9) - ((ABClimb_150(9) - ABClimb_150(10)) * dX)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_150(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dim dX As Double = (ClimbIndex - 5.0) / 0.5
                ABClimb_AT4 = ABClimb_150(10) - ((ABClimb_150(10) - ABClimb_150(11)) * dX)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dim dX As Double = (ClimbIndex - 5.5) / 0.5
                ' Entries 11 and 12 are 22.3 and 24.5; ClimbIndex 5.9 gives dX = 0.8 and 22.3 +
                ' 2.2 * 0.8 = 24.06.
                ABClimb_AT4 = ABClimb_150(11) - ((ABClimb_150(11) - ABClimb_150(12)) * dX)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_150(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dim dX As Double = (ClimbIndex - 6.0) / 0.5
                ABClimb_AT4 = ABClimb_150(12) - ((ABClimb_150(12) - ABClimb_150(13)) * dX)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dim dX As Double = (ClimbIndex - 6.5) / 0.5
                ABClimb_AT4 = ABClimb_150(13) - ((ABClimb_150(13) - ABClimb_150(14)) * dX)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_150(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dim dX As Double = (ClimbIndex - 7.0) / 0.5
                ABClimb_AT4 = ABClimb_150(14) - ((ABClimb_150(14) - ABClimb_150(15)) * dX)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dim dX As Double = (ClimbIndex - 7.5) / 0.5
                ABClimb_AT4 = ABClimb_150(15) - ((ABClimb_150(15) - ABClimb_150(16)) * dX)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_150(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dim dX As Double = (ClimbIndex - 8.0) / 0.5
                ' Entries 16 and 17 are 34 and 37; ClimbIndex 8.1 gives dX = 0.2 and 34 + 3 * 0.2
                ' = 34.6.
                ABClimb_AT4 = ABClimb_150(16) - ((ABClimb_150(16) - ABClimb_150(17)) * dX)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dim dX As Double = (ClimbIndex - 8.5) / 0.5
                ABClimb_AT4 = ABClimb_150(17) - ((ABClimb_150(17) - ABClimb_150(18)) * dX)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_150(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dim dX As Double = (ClimbIndex - 9.0) / 0.5
                ABClimb_AT4 = ABClimb_150(18) - ((ABClimb_150(18) - ABClimb_150(19)) * dX)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim dX As Double = (ClimbIndex - 9.5) / 0.5
                ABClimb_AT4 = ABClimb_150(19) - ((ABClimb_150(19) - ABClimb_150(20)) * dX)
            ElseIf ClimbIndex = 10 Then
                ABClimb_AT4 = ABClimb_150(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim dX As Double = (ClimbIndex - 10) / 0.5
                ' Entries 20 and 21 are 46 and 49.3, a 3.3 step followed by a 2.7 step in the next
                ' interval; ClimbIndex 10.25 gives 46 + 3.3 * 0.5 = 47.65.
                ABClimb_AT4 = ABClimb_150(20) - ((ABClimb_150(20) - ABClimb_150(21)) * dX)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim dX As Double = (ClimbIndex - 10.5) / 0.5
                ' Worked: ClimbIndex 10.75 gives dX = 0.5 and 49.3 + 2.7 * 0.5 = 50.65.
                ABClimb_AT4 = ABClimb_150(21) - ((ABClimb_150(21) - ABClimb_150(22)) * dX)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_150(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim dX As Double = (ClimbIndex - 11.0) / 0.5
                ' Worked: ClimbIndex 11.25 gives dX = 0.5 and 52 + 3.3 * 0.5 = 53.65, in the last
                ' rising interval at drag 150.
                ABClimb_AT4 = ABClimb_150(22) - ((ABClimb_150(22) - ABClimb_150(23)) * dX)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim dX As Double = (ClimbIndex - 11.5) / 0.5
                ' Entries 23 and 24 are both 55.3, so their difference is 0. Every ClimbIndex from
                ' 11.5 to 12 returns 55.3 at drag 150.
                ABClimb_AT4 = ABClimb_150(23) - ((ABClimb_150(23) - ABClimb_150(24)) * dX)
            ElseIf ClimbIndex = 12 Then
                ABClimb_AT4 = ABClimb_150(24)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Gap between the 150 and 200 columns, the last one that is 50 wide. Worked: DragIndex
            ' 160 gives dZ = 10 / 50 = 0.2.
            Dim dZ As Double = (DragIndex - 150) / 50
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Same argument order as the earlier gaps, with the 150 column as the lower column
                ' and the 200 column as the upper one.
                ABClimb_AT4 = Interpolate(0, 0.5, ClimbIndex, ABClimb_150(0), ABClimb_200(0), ABClimb_150(1), ABClimb_200(1), dZ)
            ElseIf ClimbIndex = 0.5 Then
                ' At ClimbIndex 0.5 the columns are 2.1 and 2.3; DragIndex 175 gives dZ = 0.5 and
                ' 2.1 + 0.2 * 0.5 = 2.2.
                ABClimb_AT4 = ABClimb_150(1) + ((ABClimb_200(1) - ABClimb_150(1)) * dZ)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ABClimb_AT4 = Interpolate(0.5, 0.5, ClimbIndex, ABClimb_150(1), ABClimb_200(1), ABClimb_150(2), ABClimb_200(2), dZ)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_150(2) + ((ABClimb_200(2) - ABClimb_150(2)) * dZ)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ABClimb_AT4 = Interpolate(1, 0.5, ClimbIndex, ABClimb_150(2), ABClimb_200(2), ABClimb_150(3), ABClimb_200(3), dZ)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_150(3) + ((ABClimb_200(3) - ABClimb_150(3)) * dZ)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ABClimb_AT4 = Interpolate(1.5, 0.5, ClimbIndex, ABClimb_150(3), ABClimb_200(3), ABClimb_150(4), ABClimb_200(4), dZ)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_150(4) + ((ABClimb_200(4) - ABClimb_150(4)) * dZ)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ABClimb_AT4 = Interpolate(2, 0.5, ClimbIndex, ABClimb_150(4), ABClimb_200(4), ABClimb_150(5), ABClimb_200(5), dZ)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_150(5) + ((ABClimb_200(5) - ABClimb_150(5)) * dZ)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ABClimb_AT4 = Interpolate(2.5, 0.5, ClimbIndex, ABClimb_150(5), ABClimb_200(5), ABClimb_150(6), ABClimb_200(6), dZ)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_150(6) + ((ABClimb_200(6) - ABClimb_150(6)) * dZ)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ABClimb_AT4 = Interpolate(3, 0.5, ClimbIndex, ABClimb_150(6), ABClimb_200(6), ABClimb_150(7), ABClimb_200(7), dZ)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_150(7) + ((ABClimb_200(7) - ABClimb_150(7)) * dZ)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ABClimb_AT4 = Interpolate(3.5, 0.5, ClimbIndex, ABClimb_150(7), ABClimb_200(7), ABClimb_150(8), ABClimb_200(8), dZ)
            ElseIf ClimbIndex = 4.0 Then
                ' Worked: ClimbIndex 4 with DragIndex 160 gives dZ = 0.2 and 16.2 + (17.5 - 16.2)
                ' * 0.2 = 16.46.
                ABClimb_AT4 = ABClimb_150(8) + ((ABClimb_200(8) - ABClimb_150(8)) * dZ)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ABClimb_AT4 = Interpolate(4, 0.5, ClimbIndex, ABClimb_150(8), ABClimb_200(8), ABClimb_150(9), ABClimb_200(9), dZ)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_150(9) + ((ABClimb_200(9) - ABClimb_150(9)) * dZ)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ABClimb_AT4 = Interpolate(4.5, 0.5, ClimbIndex, ABClimb_150(9), ABClimb_200(9), ABClimb_150(10), ABClimb_200(10), dZ)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_150(10) + ((ABClimb_200(10) - ABClimb_150(10)) * dZ)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ABClimb_AT4 = Interpolate(5, 0.5, ClimbIndex, ABClimb_150(10), ABClimb_200(10), ABClimb_150(11), ABClimb_200(11), dZ)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_150(11) + ((ABClimb_200(11) - ABClimb_150(11)) * dZ)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ' The lower row passed is 22.3 and 24.5, the upper row 24.5 and 27; the drag
                ' spread grows from 2.2 to 2.5 across this interval.
                ABClimb_AT4 = Interpolate(5.5, 0.5, ClimbIndex, ABClimb_150(11), ABClimb_200(11), ABClimb_150(12), ABClimb_200(12), dZ)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_150(12) + ((ABClimb_200(12) - ABClimb_150(12)) * dZ)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ABClimb_AT4 = Interpolate(6, 0.5, ClimbIndex, ABClimb_150(12), ABClimb_200(12), ABClimb_150(13), ABClimb_200(13), dZ)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_150(13) + ((ABClimb_200(13) - ABClimb_150(13)) * dZ)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ABClimb_AT4 = Interpolate(6.5, 0.5, ClimbIndex, ABClimb_150(13), ABClimb_200(13), ABClimb_150(14), ABClimb_200(14), dZ)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_150(14) + ((ABClimb_200(14) - ABClimb_150(14)) * dZ)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ABClimb_AT4 = Interpolate(7, 0.5, ClimbIndex, ABClimb_150(14), ABClimb_200(14), ABClimb_150(15), ABClimb_200(15), dZ)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_150(15) + ((ABClimb_200(15) - ABClimb_150(15)) * dZ)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ABClimb_AT4 = Interpolate(7.5, 0.5, ClimbIndex, ABClimb_150(15), ABClimb_200(15), ABClimb_150(16), ABClimb_200(16), dZ)
            ElseIf ClimbIndex = 8.0 Then
                ' Worked: ClimbIndex 8 with DragIndex 190 gives dZ = 0.8 and 34 + (39 - 34) * 0.8
                ' = 38.
                ABClimb_AT4 = ABClimb_150(16) + ((ABClimb_200(16) - ABClimb_150(16)) * dZ)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ABClimb_AT4 = Interpolate(8, 0.5, ClimbIndex, ABClimb_150(16), ABClimb_200(16), ABClimb_150(17), ABClimb_200(17), dZ)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_150(17) + ((ABClimb_200(17) - ABClimb_150(17)) * dZ)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ABClimb_AT4 = Interpolate(8.5, 0.5, ClimbIndex, ABClimb_150(17), ABClimb_200(17), ABClimb_150(18), ABClimb_200(18), dZ)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_150(18) + ((ABClimb_200(18) - ABClimb_150(18)) * dZ)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ABClimb_AT4 = Interpolate(9, 0.5, ClimbIndex, ABClimb_150(18), ABClimb_200(18), ABClimb_150(19), ABClimb_200(19), dZ)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_150(19) + ((ABClimb_200(19) - ABClimb_150(19)) * dZ)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ABClimb_AT4 = Interpolate(9.5, 0.5, ClimbIndex, ABClimb_150(19), ABClimb_200(19), ABClimb_150(20), ABClimb_200(20), dZ)
            ElseIf ClimbIndex = 10.0 Then
                ' At ClimbIndex 10 the columns are 46 and 54; DragIndex 175 gives dZ = 0.5 and 50.
                ABClimb_AT4 = ABClimb_150(20) + ((ABClimb_200(20) - ABClimb_150(20)) * dZ)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ABClimb_AT4 = Interpolate(10, 0.5, ClimbIndex, ABClimb_150(20), ABClimb_200(20), ABClimb_150(21), ABClimb_200(21), dZ)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_150(21) + ((ABClimb_200(21) - ABClimb_150(21)) * dZ)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ' From ClimbIndex 10.5 the 200 column is flat at 58 while the 150 column still
                ' rises. The spread between them therefore narrows as ClimbIndex grows: 58 - 49.3
                ' = 8.7 at ClimbIndex 10.5, and 58 - 55.3 = 2.7 at 12.
                ABClimb_AT4 = Interpolate(10.5, 0.5, ClimbIndex, ABClimb_150(21), ABClimb_200(21), ABClimb_150(22), ABClimb_200(22), dZ)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_150(22) + ((ABClimb_200(22) - ABClimb_150(22)) * dZ)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ABClimb_AT4 = Interpolate(11, 0.5, ClimbIndex, ABClimb_150(22), ABClimb_200(22), ABClimb_150(23), ABClimb_200(23), dZ)
            ElseIf ClimbIndex = 11.5 Then
                ' At ClimbIndex 11.5 the columns are 55.3 and 58; DragIndex 160 gives dZ = 0.2 and
                ' 55.3 + 2.7 * 0.2 = 55.84.
                ABClimb_AT4 = ABClimb_150(23) + ((ABClimb_200(23) - ABClimb_150(23)) * dZ)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ' The values passed are 55.3 and 58 at both rows, because each column is flat
                ' between entries 23 and 24, so the lower and upper rows handed to Interpolate are
                ' identical.
                ABClimb_AT4 = Interpolate(11.5, 0.5, ClimbIndex, ABClimb_150(23), ABClimb_200(23), ABClimb_150(24), ABClimb_200(24), dZ)
            ElseIf ClimbIndex = 12.0 Then
                ' Worked: ClimbIndex 12 with DragIndex 175 gives 55.3 + (58 - 55.3) * 0.5 = 56.65.
                ABClimb_AT4 = ABClimb_150(24) + ((ABClimb_200(24) - ABClimb_150(24)) * dZ)
            End If
        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads the 200 column alone.
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim dX As Double = (ClimbIndex - 0) / 0.5
                ' Worked: ClimbIndex 0.25 gives dX = 0.5 and 0 - (0 - 2.3) * 0.5 = 1.15.
                ABClimb_AT4 = ABClimb_200(0) - ((ABClimb_200(0) - ABClimb_200(1)) * dX)
            ElseIf ClimbIndex = 0.5 Then
                ABClimb_AT4 = ABClimb_200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Dim dX As Double = (ClimbIndex - 0.5) / 0.5
                ' Worked: ClimbIndex 0.75 gives dX = 0.5, and entries 2.3 and 4.5 give 2.3 + 2.2 *
                ' 0.5 = 3.4.
                ABClimb_AT4 = ABClimb_200(1) - ((ABClimb_200(1) - ABClimb_200(2)) * dX)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_200(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Dim dX As Double = (ClimbIndex - 1.0) / 0.5
                ABClimb_AT4 = ABClimb_200(2) - ((ABClimb_200(2) - ABClimb_200(3)) * dX)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dim dX As Double = (ClimbIndex - 1.5) / 0.5
                ABClimb_AT4 = ABClimb_200(3) - ((ABClimb_200(3) - ABClimb_200(4)) * dX)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_200(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dim dX As Double = (ClimbIndex - 2.0) / 0.5
                ABClimb_AT4 = ABClimb_200(4) - ((ABClimb_200(4) - ABClimb_200(5)) * dX)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dim dX As Double = (ClimbIndex - 2.5) / 0.5
                ABClimb_AT4 = ABClimb_200(5) - ((ABClimb_200(5) - ABClimb_200(6)) * dX)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_200(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dim dX As Double = (ClimbIndex - 3.0) / 0.5
                ABClimb_AT4 = ABClimb_200(6) - ((ABClimb_200(6) - ABClimb_200(7)) * dX)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dim dX As Double = (ClimbIndex - 3.5) / 0.5
                ABClimb_AT4 = ABClimb_200(7) - ((ABClimb_200(7) - ABClimb_200(8)) * dX)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_200(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dim dX As Double = (ClimbIndex - 4.0) / 0.5
                ' Entries 8 and 9 are 17.5 and 19.8; ClimbIndex 4.4 gives dX = 0.8 and 17.5 + 2.3
                ' * 0.8 = 19.34.
                ABClimb_AT4 = ABClimb_200(8) - ((ABClimb_200(8) - ABClimb_200(9)) * dX)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dim dX As Double = (ClimbIndex - 4.5) / 0.5
                ABClimb_AT4 = ABClimb_200(9) - ((ABClimb_200(9) - ABClimb_200(10)) * dX)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_200(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dim dX As Double = (ClimbIndex - 5.0) / 0.5
                ABClimb_AT4 = ABClimb_200(10) - ((ABClimb_200(10) - ABClimb_200(11)) * dX)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dim dX As Double = (ClimbIndex - 5.5) / 0.5
                ABClimb_AT4 = ABClimb_200(11) - ((ABClimb_200(11) - ABClimb_200(12)) * dX)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_200(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dim dX As Double = (ClimbIndex - 6.0) / 0.5
                ABClimb_AT4 = ABClimb_200(12) - ((ABClimb_200(12) - ABClimb_200(13)) * dX)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dim dX As Double = (ClimbIndex - 6.5) / 0.5
                ABClimb_AT4 = ABClimb_200(13) - ((ABClimb_200(13) - ABClimb_200(14)) * dX)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_200(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dim dX As Double = (ClimbIndex - 7.0) / 0.5
                ' Entries 14 and 15 are 32.5 and 35.8; ClimbIndex 7.3 gives dX = 0.6 and 32.5 +
                ' 3.3 * 0.6 = 34.48.
                ABClimb_AT4 = ABClimb_200(14) - ((ABClimb_200(14) - ABClimb_200(15)) * dX)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dim dX As Double = (ClimbIndex - 7.5) / 0.5
                ABClimb_AT4 = ABClimb_200(15) - ((ABClimb_200(15) - ABClimb_200(16)) * dX)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_200(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dim dX As Double = (ClimbIndex - 8.0) / 0.5
                ABClimb_AT4 = ABClimb_200(16) - ((ABClimb_200(16) - ABClimb_200(17)) * dX)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dim dX As Double = (ClimbIndex - 8.5) / 0.5
                ABClimb_AT4 = ABClimb_200(17) - ((ABClimb_200(17) - ABClimb_200(18)) * dX)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_200(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dim dX As Double = (ClimbIndex - 9.0) / 0.5
                ' Entries 18 and 19 are 46 and 50; ClimbIndex 9.25 gives dX = 0.5 and 48.
                ABClimb_AT4 = ABClimb_200(18) - ((ABClimb_200(18) - ABClimb_200(19)) * dX)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim dX As Double = (ClimbIndex - 9.5) / 0.5
                ABClimb_AT4 = ABClimb_200(19) - ((ABClimb_200(19) - ABClimb_200(20)) * dX)
            ElseIf ClimbIndex = 10 Then
                ABClimb_AT4 = ABClimb_200(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim dX As Double = (ClimbIndex - 10) / 0.5
                ' Entries 20 and 21 are 54 and 58, the last rise at drag 200; ClimbIndex 10.4
                ' gives dX = 0.8 and 54 + 4 * 0.8 = 57.2.
                ABClimb_AT4 = ABClimb_200(20) - ((ABClimb_200(20) - ABClimb_200(21)) * dX)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim dX As Double = (ClimbIndex - 10.5) / 0.5
                ' Entries 21 and 22 are both 58, as are all later ones. Every ClimbIndex from 10.5
                ' to 12 returns 58 at drag 200.
                ABClimb_AT4 = ABClimb_200(21) - ((ABClimb_200(21) - ABClimb_200(22)) * dX)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_200(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim dX As Double = (ClimbIndex - 11.0) / 0.5
                ABClimb_AT4 = ABClimb_200(22) - ((ABClimb_200(22) - ABClimb_200(23)) * dX)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim dX As Double = (ClimbIndex - 11.5) / 0.5
                ABClimb_AT4 = ABClimb_200(23) - ((ABClimb_200(23) - ABClimb_200(24)) * dX)
            ElseIf ClimbIndex = 12 Then
                ABClimb_AT4 = ABClimb_200(24)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' Columns 200, 300 and 400 are 100 apart, so from here on the divisor changes from 50
            ' to 100. Worked: DragIndex 250 gives dZ = 50 / 100 = 0.5. Dividing by 50 would give
            ' 1.0 and return the 300 column value instead of the midpoint.
            Dim dZ As Double = (DragIndex - 200) / 100
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' No argument to Interpolate carries the column spacing. The change from 50 to 100
                ' reaches it only through dZ, and the ClimbIndex step passed stays 0.5.
                ABClimb_AT4 = Interpolate(0, 0.5, ClimbIndex, ABClimb_200(0), ABClimb_300(0), ABClimb_200(1), ABClimb_300(1), dZ)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked: ClimbIndex 0.5 with DragIndex 250 gives 2.3 + (2.5 - 2.3) * 0.5 = 2.4.
                ABClimb_AT4 = ABClimb_200(1) + ((ABClimb_300(1) - ABClimb_200(1)) * dZ)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ABClimb_AT4 = Interpolate(0.5, 0.5, ClimbIndex, ABClimb_200(1), ABClimb_300(1), ABClimb_200(2), ABClimb_300(2), dZ)
            ElseIf ClimbIndex = 1.0 Then
                ' At ClimbIndex 1 the columns are 4.5 and 5; DragIndex 250 gives dZ = 0.5 and
                ' 4.75.
                ABClimb_AT4 = ABClimb_200(2) + ((ABClimb_300(2) - ABClimb_200(2)) * dZ)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ABClimb_AT4 = Interpolate(1, 0.5, ClimbIndex, ABClimb_200(2), ABClimb_300(2), ABClimb_200(3), ABClimb_300(3), dZ)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_200(3) + ((ABClimb_300(3) - ABClimb_200(3)) * dZ)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ABClimb_AT4 = Interpolate(1.5, 0.5, ClimbIndex, ABClimb_200(3), ABClimb_300(3), ABClimb_200(4), ABClimb_300(4), dZ)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_200(4) + ((ABClimb_300(4) - ABClimb_200(4)) * dZ)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ABClimb_AT4 = Interpolate(2, 0.5, ClimbIndex, ABClimb_200(4), ABClimb_300(4), ABClimb_200(5), ABClimb_300(5), dZ)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_200(5) + ((ABClimb_300(5) - ABClimb_200(5)) * dZ)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ' The lower row passed is 11 and 13.3, the upper row 13 and 16, so the drag spread
                ' grows from 2.3 to 3 across this interval.
                ABClimb_AT4 = Interpolate(2.5, 0.5, ClimbIndex, ABClimb_200(5), ABClimb_300(5), ABClimb_200(6), ABClimb_300(6), dZ)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_200(6) + ((ABClimb_300(6) - ABClimb_200(6)) * dZ)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ABClimb_AT4 = Interpolate(3, 0.5, ClimbIndex, ABClimb_200(6), ABClimb_300(6), ABClimb_200(7), ABClimb_300(7), dZ)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_200(7) + ((ABClimb_300(7) - ABClimb_200(7)) * dZ)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ABClimb_AT4 = Interpolate(3.5, 0.5, ClimbIndex, ABClimb_200(7), ABClimb_300(7), ABClimb_200(8), ABClimb_300(8), dZ)
            ElseIf ClimbIndex = 4.0 Then
                ' Worked: ClimbIndex 4 with DragIndex 220 gives dZ = 0.2 and 17.5 + (22 - 17.5) *
                ' 0.2 = 18.4.
                ABClimb_AT4 = ABClimb_200(8) + ((ABClimb_300(8) - ABClimb_200(8)) * dZ)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ABClimb_AT4 = Interpolate(4, 0.5, ClimbIndex, ABClimb_200(8), ABClimb_300(8), ABClimb_200(9), ABClimb_300(9), dZ)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_200(9) + ((ABClimb_300(9) - ABClimb_200(9)) * dZ)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ABClimb_AT4 = Interpolate(4.5, 0.5, ClimbIndex, ABClimb_200(9), ABClimb_300(9), ABClimb_200(10), ABClimb_300(10), dZ)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_200(10) + ((ABClimb_300(10) - ABClimb_200(10)) * dZ)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ABClimb_AT4 = Interpolate(5, 0.5, ClimbIndex, ABClimb_200(10), ABClimb_300(10), ABClimb_200(11), ABClimb_300(11), dZ)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_200(11) + ((ABClimb_300(11) - ABClimb_200(11)) * dZ)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ABClimb_AT4 = Interpolate(5.5, 0.5, ClimbIndex, ABClimb_200(11), ABClimb_300(11), ABClimb_200(12), ABClimb_300(12), dZ)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_200(12) + ((ABClimb_300(12) - ABClimb_200(12)) * dZ)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ABClimb_AT4 = Interpolate(6, 0.5, ClimbIndex, ABClimb_200(12), ABClimb_300(12), ABClimb_200(13), ABClimb_300(13), dZ)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_200(13) + ((ABClimb_300(13) - ABClimb_200(13)) * dZ)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ABClimb_AT4 = Interpolate(6.5, 0.5, ClimbIndex, ABClimb_200(13), ABClimb_300(13), ABClimb_200(14), ABClimb_300(14), dZ)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_200(14) + ((ABClimb_300(14) - ABClimb_200(14)) * dZ)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ABClimb_AT4 = Interpolate(7, 0.5, ClimbIndex, ABClimb_200(14), ABClimb_300(14), ABClimb_200(15), ABClimb_300(15), dZ)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_200(15) + ((ABClimb_300(15) - ABClimb_200(15)) * dZ)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ABClimb_AT4 = Interpolate(7.5, 0.5, ClimbIndex, ABClimb_200(15), ABClimb_300(15), ABClimb_200(16), ABClimb_300(16), dZ)
            ElseIf ClimbIndex = 8.0 Then
                ' At ClimbIndex 8 the columns are 39 and 47.5; DragIndex 240 gives dZ = 0.4 and 39
                ' + 8.5 * 0.4 = 42.4.
                ABClimb_AT4 = ABClimb_200(16) + ((ABClimb_300(16) - ABClimb_200(16)) * dZ)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ABClimb_AT4 = Interpolate(8, 0.5, ClimbIndex, ABClimb_200(16), ABClimb_300(16), ABClimb_200(17), ABClimb_300(17), dZ)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_200(17) + ((ABClimb_300(17) - ABClimb_200(17)) * dZ)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ABClimb_AT4 = Interpolate(8.5, 0.5, ClimbIndex, ABClimb_200(17), ABClimb_300(17), ABClimb_200(18), ABClimb_300(18), dZ)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_200(18) + ((ABClimb_300(18) - ABClimb_200(18)) * dZ)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ABClimb_AT4 = Interpolate(9, 0.5, ClimbIndex, ABClimb_200(18), ABClimb_300(18), ABClimb_200(19), ABClimb_300(19), dZ)
            ElseIf ClimbIndex = 9.5 Then
                ' Worked: ClimbIndex 9.5 with DragIndex 280 gives dZ = 0.8 and 50 + (60 - 50) *
                ' 0.8 = 58. The spread of 10 here, shared with ClimbIndex 9, is the widest between
                ' the 200 and 300 columns.
                ABClimb_AT4 = ABClimb_200(19) + ((ABClimb_300(19) - ABClimb_200(19)) * dZ)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ABClimb_AT4 = Interpolate(9.5, 0.5, ClimbIndex, ABClimb_200(19), ABClimb_300(19), ABClimb_200(20), ABClimb_300(20), dZ)
            ElseIf ClimbIndex = 10.0 Then
                ' Worked: ClimbIndex 10 with DragIndex 250 gives 54 + (60 - 54) * 0.5 = 57.
                ABClimb_AT4 = ABClimb_200(20) + ((ABClimb_300(20) - ABClimb_200(20)) * dZ)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ABClimb_AT4 = Interpolate(10, 0.5, ClimbIndex, ABClimb_200(20), ABClimb_300(20), ABClimb_200(21), ABClimb_300(21), dZ)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_200(21) + ((ABClimb_300(21) - ABClimb_200(21)) * dZ)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ' From ClimbIndex 10.5 both columns are flat, at 58 and 60, so the two rows passed
                ' here and in the following intervals are identical.
                ABClimb_AT4 = Interpolate(10.5, 0.5, ClimbIndex, ABClimb_200(21), ABClimb_300(21), ABClimb_200(22), ABClimb_300(22), dZ)
            ElseIf ClimbIndex = 11.0 Then
                ' Worked: ClimbIndex 11 with DragIndex 230 gives dZ = 0.3 and 58 + 2 * 0.3 = 58.6.
                ABClimb_AT4 = ABClimb_200(22) + ((ABClimb_300(22) - ABClimb_200(22)) * dZ)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ABClimb_AT4 = Interpolate(11, 0.5, ClimbIndex, ABClimb_200(22), ABClimb_300(22), ABClimb_200(23), ABClimb_300(23), dZ)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_200(23) + ((ABClimb_300(23) - ABClimb_200(23)) * dZ)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ABClimb_AT4 = Interpolate(11.5, 0.5, ClimbIndex, ABClimb_200(23), ABClimb_300(23), ABClimb_200(24), ABClimb_300(24), dZ)
            ElseIf ClimbIndex = 12.0 Then
                ' Worked: ClimbIndex 12 with DragIndex 250 gives 58 + (60 - 58) * 0.5 = 59.
                ABClimb_AT4 = ABClimb_200(24) + ((ABClimb_300(24) - ABClimb_200(24)) * dZ)
            End If
        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads the 300 column alone.
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim dX As Double = (ClimbIndex - 0) / 0.5
                ' Worked: ClimbIndex 0.2 gives dX = 0.4 and 0 - (0 - 2.5) * 0.4 = 1.
                ABClimb_AT4 = ABClimb_300(0) - ((ABClimb_300(0) - ABClimb_300(1)) * dX)
            ElseIf ClimbIndex = 0.5 Then
                ABClimb_AT4 = ABClimb_300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Dim dX As Double = (ClimbIndex - 0.5) / 0.5
                ' Worked: ClimbIndex 0.75 gives dX = 0.5, and entries 2.5 and 5 give 2.5 + 2.5 *
                ' 0.5 = 3.75.
                ABClimb_AT4 = ABClimb_300(1) - ((ABClimb_300(1) - ABClimb_300(2)) * dX)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_300(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Dim dX As Double = (ClimbIndex - 1.0) / 0.5
                ABClimb_AT4 = ABClimb_300(2) - ((ABClimb_300(2) - ABClimb_300(3)) * dX)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dim dX As Double = (ClimbIndex - 1.5) / 0.5
                ABClimb_AT4 = ABClimb_300(3) - ((ABClimb_300(3) - ABClimb_300(4)) * dX)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_300(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dim dX As Double = (ClimbIndex - 2.0) / 0.5
                ABClimb_AT4 = ABClimb_300(4) - ((ABClimb_300(4) - ABClimb_300(5)) * dX)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dim dX As Double = (ClimbIndex - 2.5) / 0.5
                ABClimb_AT4 = ABClimb_300(5) - ((ABClimb_300(5) - ABClimb_300(6)) * dX)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_300(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dim dX As Double = (ClimbIndex - 3.0) / 0.5
                ABClimb_AT4 = ABClimb_300(6) - ((ABClimb_300(6) - ABClimb_300(7)) * dX)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dim dX As Double = (ClimbIndex - 3.5) / 0.5
                ABClimb_AT4 = ABClimb_300(7) - ((ABClimb_300(7) - ABClimb_300(8)) * dX)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_300(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dim dX As Double = (ClimbIndex - 4.0) / 0.5
                ' Entries 8 and 9 are 22 and 24.5; ClimbIndex 4.3 gives dX = 0.6 and 22 + 2.5 *
                ' 0.6 = 23.5.
                ABClimb_AT4 = ABClimb_300(8) - ((ABClimb_300(8) - ABClimb_300(9)) * dX)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dim dX As Double = (ClimbIndex - 4.5) / 0.5
                ABClimb_AT4 = ABClimb_300(9) - ((ABClimb_300(9) - ABClimb_300(10)) * dX)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_300(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dim dX As Double = (ClimbIndex - 5.0) / 0.5
                ABClimb_AT4 = ABClimb_300(10) - ((ABClimb_300(10) - ABClimb_300(11)) * dX)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dim dX As Double = (ClimbIndex - 5.5) / 0.5
                ABClimb_AT4 = ABClimb_300(11) - ((ABClimb_300(11) - ABClimb_300(12)) * dX)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_300(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dim dX As Double = (ClimbIndex - 6.0) / 0.5
                ABClimb_AT4 = ABClimb_300(12) - ((ABClimb_300(12) - ABClimb_300(13)) * dX)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dim dX As Double = (ClimbIndex - 6.5) / 0.5
                ' Entries 13 and 14 are 36.5 and 40; ClimbIndex 6.7 gives dX = 0.4 and 36.5 + 3.5
                ' * 0.4 = 37.9.
                ABClimb_AT4 = ABClimb_300(13) - ((ABClimb_300(13) - ABClimb_300(14)) * dX)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_300(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dim dX As Double = (ClimbIndex - 7.0) / 0.5
                ABClimb_AT4 = ABClimb_300(14) - ((ABClimb_300(14) - ABClimb_300(15)) * dX)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dim dX As Double = (ClimbIndex - 7.5) / 0.5
                ABClimb_AT4 = ABClimb_300(15) - ((ABClimb_300(15) - ABClimb_300(16)) * dX)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_300(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dim dX As Double = (ClimbIndex - 8.0) / 0.5
                ' Entries 16 and 17 are 47.5 and 51.8, the steepest step in the 300 column;
                ' ClimbIndex 8.25 gives 47.5 + 4.3 * 0.5 = 49.65.
                ABClimb_AT4 = ABClimb_300(16) - ((ABClimb_300(16) - ABClimb_300(17)) * dX)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dim dX As Double = (ClimbIndex - 8.5) / 0.5
                ABClimb_AT4 = ABClimb_300(17) - ((ABClimb_300(17) - ABClimb_300(18)) * dX)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_300(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dim dX As Double = (ClimbIndex - 9.0) / 0.5
                ' Entries 18 and 19 are 56 and 60, the last rise at drag 300; ClimbIndex 9.1 gives
                ' dX = 0.2 and 56 + 4 * 0.2 = 56.8.
                ABClimb_AT4 = ABClimb_300(18) - ((ABClimb_300(18) - ABClimb_300(19)) * dX)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim dX As Double = (ClimbIndex - 9.5) / 0.5
                ' Entries 19 onward of the 300 column are all 60. This interval and every later
                ' one return 60 at drag 300.
                ABClimb_AT4 = ABClimb_300(19) - ((ABClimb_300(19) - ABClimb_300(20)) * dX)
            ElseIf ClimbIndex = 10 Then
                ABClimb_AT4 = ABClimb_300(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim dX As Double = (ClimbIndex - 10) / 0.5
                ABClimb_AT4 = ABClimb_300(20) - ((ABClimb_300(20) - ABClimb_300(21)) * dX)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim dX As Double = (ClimbIndex - 10.5) / 0.5
                ABClimb_AT4 = ABClimb_300(21) - ((ABClimb_300(21) - ABClimb_300(22)) * dX)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_300(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim dX As Double = (ClimbIndex - 11.0) / 0.5
                ABClimb_AT4 = ABClimb_300(22) - ((ABClimb_300(22) - ABClimb_300(23)) * dX)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim dX As Double = (ClimbIndex - 11.5) / 0.5
                ABClimb_AT4 = ABClimb_300(23) - ((ABClimb_300(23) - ABClimb_300(24)) * dX)
            ElseIf ClimbIndex = 12 Then
                ABClimb_AT4 = ABClimb_300(24)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Gap between the 300 and 400 columns, also 100 wide. Worked: DragIndex 330 gives dZ =
            ' 30 / 100 = 0.3.
            Dim dZ As Double = (DragIndex - 300) / 100
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ABClimb_AT4 = Interpolate(0, 0.5, ClimbIndex, ABClimb_300(0), ABClimb_400(0), ABClimb_300(1), ABClimb_400(1), dZ)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked: ClimbIndex 0.5 with DragIndex 330 gives 2.5 + (2.8 - 2.5) * 0.3 = 2.59.
                ABClimb_AT4 = ABClimb_300(1) + ((ABClimb_400(1) - ABClimb_300(1)) * dZ)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ABClimb_AT4 = Interpolate(0.5, 0.5, ClimbIndex, ABClimb_300(1), ABClimb_400(1), ABClimb_300(2), ABClimb_400(2), dZ)
            ElseIf ClimbIndex = 1.0 Then
                ' At ClimbIndex 1 the columns are 5 and 5.5; DragIndex 360 gives dZ = 0.6 and 5 +
                ' 0.5 * 0.6 = 5.3.
                ABClimb_AT4 = ABClimb_300(2) + ((ABClimb_400(2) - ABClimb_300(2)) * dZ)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ABClimb_AT4 = Interpolate(1, 0.5, ClimbIndex, ABClimb_300(2), ABClimb_400(2), ABClimb_300(3), ABClimb_400(3), dZ)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_300(3) + ((ABClimb_400(3) - ABClimb_300(3)) * dZ)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ABClimb_AT4 = Interpolate(1.5, 0.5, ClimbIndex, ABClimb_300(3), ABClimb_400(3), ABClimb_300(4), ABClimb_400(4), dZ)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_300(4) + ((ABClimb_400(4) - ABClimb_300(4)) * dZ)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ABClimb_AT4 = Interpolate(2, 0.5, ClimbIndex, ABClimb_300(4), ABClimb_400(4), ABClimb_300(5), ABClimb_400(5), dZ)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_300(5) + ((ABClimb_400(5) - ABClimb_300(5)) * dZ)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ' The lower row passed is 13.3 and 14.3, the upper row 16 and 17.5, so the drag
                ' spread grows from 1 to 1.5 across this interval.
                ABClimb_AT4 = Interpolate(2.5, 0.5, ClimbIndex, ABClimb_300(5), ABClimb_400(5), ABClimb_300(6), ABClimb_400(6), dZ)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_300(6) + ((ABClimb_400(6) - ABClimb_300(6)) * dZ)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ABClimb_AT4 = Interpolate(3, 0.5, ClimbIndex, ABClimb_300(6), ABClimb_400(6), ABClimb_300(7), ABClimb_400(7), dZ)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_300(7) + ((ABClimb_400(7) - ABClimb_300(7)) * dZ)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ABClimb_AT4 = Interpolate(3.5, 0.5, ClimbIndex, ABClimb_300(7), ABClimb_400(7), ABClimb_300(8), ABClimb_400(8), dZ)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_300(8) + ((ABClimb_400(8) - ABClimb_300(8)) * dZ)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ABClimb_AT4 = Interpolate(4, 0.5, ClimbIndex, ABClimb_300(8), ABClimb_400(8), ABClimb_300(9), ABClimb_400(9), dZ)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_300(9) + ((ABClimb_400(9) - ABClimb_300(9)) * dZ)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ABClimb_AT4 = Interpolate(4.5, 0.5, ClimbIndex, ABClimb_300(9), ABClimb_400(9), ABClimb_300(10), ABClimb_400(10), dZ)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_300(10) + ((ABClimb_400(10) - ABClimb_300(10)) * dZ)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ABClimb_AT4 = Interpolate(5, 0.5, ClimbIndex, ABClimb_300(10), ABClimb_400(10), ABClimb_300(11), ABClimb_400(11), dZ)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_300(11) + ((ABClimb_400(11) - ABClimb_300(11)) * dZ)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ABClimb_AT4 = Interpolate(5.5, 0.5, ClimbIndex, ABClimb_300(11), ABClimb_400(11), ABClimb_300(12), ABClimb_400(12), dZ)
            ElseIf ClimbIndex = 6.0 Then
                ' Worked: ClimbIndex 6 with DragIndex 310 gives dZ = 0.1 and 33 + (40 - 33) * 0.1
                ' = 33.7.
                ABClimb_AT4 = ABClimb_300(12) + ((ABClimb_400(12) - ABClimb_300(12)) * dZ)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ABClimb_AT4 = Interpolate(6, 0.5, ClimbIndex, ABClimb_300(12), ABClimb_400(12), ABClimb_300(13), ABClimb_400(13), dZ)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_300(13) + ((ABClimb_400(13) - ABClimb_300(13)) * dZ)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ABClimb_AT4 = Interpolate(6.5, 0.5, ClimbIndex, ABClimb_300(13), ABClimb_400(13), ABClimb_300(14), ABClimb_400(14), dZ)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_300(14) + ((ABClimb_400(14) - ABClimb_300(14)) * dZ)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ABClimb_AT4 = Interpolate(7, 0.5, ClimbIndex, ABClimb_300(14), ABClimb_400(14), ABClimb_300(15), ABClimb_400(15), dZ)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_300(15) + ((ABClimb_400(15) - ABClimb_300(15)) * dZ)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ABClimb_AT4 = Interpolate(7.5, 0.5, ClimbIndex, ABClimb_300(15), ABClimb_400(15), ABClimb_300(16), ABClimb_400(16), dZ)
            ElseIf ClimbIndex = 8.0 Then
                ' Worked: ClimbIndex 8 with DragIndex 350 gives 47.5 + (59 - 47.5) * 0.5 = 53.25.
                ABClimb_AT4 = ABClimb_300(16) + ((ABClimb_400(16) - ABClimb_300(16)) * dZ)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ABClimb_AT4 = Interpolate(8, 0.5, ClimbIndex, ABClimb_300(16), ABClimb_400(16), ABClimb_300(17), ABClimb_400(17), dZ)
            ElseIf ClimbIndex = 8.5 Then
                ' At ClimbIndex 8.5 the columns are 51.8 and 59; DragIndex 350 gives dZ = 0.5 and
                ' 51.8 + 7.2 * 0.5 = 55.4.
                ABClimb_AT4 = ABClimb_300(17) + ((ABClimb_400(17) - ABClimb_300(17)) * dZ)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ABClimb_AT4 = Interpolate(8.5, 0.5, ClimbIndex, ABClimb_300(17), ABClimb_400(17), ABClimb_300(18), ABClimb_400(18), dZ)
            ElseIf ClimbIndex = 9.0 Then
                ' At ClimbIndex 9 the spread has shrunk to 3, 56 against 59; DragIndex 390 gives
                ' dZ = 0.9 and 56 + 3 * 0.9 = 58.7.
                ABClimb_AT4 = ABClimb_300(18) + ((ABClimb_400(18) - ABClimb_300(18)) * dZ)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ' The lower row passed is 56 and 59, the upper row 60 and 59, so the 400 column is
                ' above the 300 column at one end of this interval and below it at the other.
                ABClimb_AT4 = Interpolate(9, 0.5, ClimbIndex, ABClimb_300(18), ABClimb_400(18), ABClimb_300(19), ABClimb_400(19), dZ)
            ElseIf ClimbIndex = 9.5 Then
                ' From ClimbIndex 9.5 the 400 column (59) is below the 300 column (60). Upper
                ' minus lower is then -1, and a larger DragIndex gives a slightly smaller value:
                ' DragIndex 350 yields 59.5.
                ABClimb_AT4 = ABClimb_300(19) + ((ABClimb_400(19) - ABClimb_300(19)) * dZ)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ABClimb_AT4 = Interpolate(9.5, 0.5, ClimbIndex, ABClimb_300(19), ABClimb_400(19), ABClimb_300(20), ABClimb_400(20), dZ)
            ElseIf ClimbIndex = 10.0 Then
                ' Both columns are flat here, at 60 and 59, so the result is 60 - dZ; DragIndex
                ' 320 gives 59.8.
                ABClimb_AT4 = ABClimb_300(20) + ((ABClimb_400(20) - ABClimb_300(20)) * dZ)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ABClimb_AT4 = Interpolate(10, 0.5, ClimbIndex, ABClimb_300(20), ABClimb_400(20), ABClimb_300(21), ABClimb_400(21), dZ)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_300(21) + ((ABClimb_400(21) - ABClimb_300(21)) * dZ)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ABClimb_AT4 = Interpolate(10.5, 0.5, ClimbIndex, ABClimb_300(21), ABClimb_400(21), ABClimb_300(22), ABClimb_400(22), dZ)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_300(22) + ((ABClimb_400(22) - ABClimb_300(22)) * dZ)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ABClimb_AT4 = Interpolate(11, 0.5, ClimbIndex, ABClimb_300(22), ABClimb_400(22), ABClimb_300(23), ABClimb_400(23), dZ)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_300(23) + ((ABClimb_400(23) - ABClimb_300(23)) * dZ)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ABClimb_AT4 = Interpolate(11.5, 0.5, ClimbIndex, ABClimb_300(23), ABClimb_400(23), ABClimb_300(24), ABClimb_400(24), dZ)
            ElseIf ClimbIndex = 12.0 Then
                ' Worked: ClimbIndex 12 with DragIndex 350 gives 60 + (59 - 60) * 0.5 = 59.5. This
                ' matches the value at ClimbIndex 9.5, because both columns are flat from there
                ' up.
                ABClimb_AT4 = ABClimb_300(24) + ((ABClimb_400(24) - ABClimb_300(24)) * dZ)
            End If
        ElseIf DragIndex = 400 Then
            ' DragIndex exactly 400 is the last handled drag value. Anything above 400, like
            ' anything below 0, matches no case and leaves the result at 0.
            If ClimbIndex = 0 Then
                ABClimb_AT4 = ABClimb_400(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dim dX As Double = (ClimbIndex - 0) / 0.5
                ' Worked: ClimbIndex 0.25 gives dX = 0.5 and 0 - (0 - 2.8) * 0.5 = 1.4.
                ABClimb_AT4 = ABClimb_400(0) - ((ABClimb_400(0) - ABClimb_400(1)) * dX)
            ElseIf ClimbIndex = 0.5 Then
                ABClimb_AT4 = ABClimb_400(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                Dim dX As Double = (ClimbIndex - 0.5) / 0.5
                ABClimb_AT4 = ABClimb_400(1) - ((ABClimb_400(1) - ABClimb_400(2)) * dX)
            ElseIf ClimbIndex = 1.0 Then
                ABClimb_AT4 = ABClimb_400(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Dim dX As Double = (ClimbIndex - 1.0) / 0.5
                ' Entries 2 and 3 are 5.5 and 8.3; ClimbIndex 1.25 gives dX = 0.5 and 5.5 + 2.8 *
                ' 0.5 = 6.9.
                ABClimb_AT4 = ABClimb_400(2) - ((ABClimb_400(2) - ABClimb_400(3)) * dX)
            ElseIf ClimbIndex = 1.5 Then
                ABClimb_AT4 = ABClimb_400(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dim dX As Double = (ClimbIndex - 1.5) / 0.5
                ABClimb_AT4 = ABClimb_400(3) - ((ABClimb_400(3) - ABClimb_400(4)) * dX)
            ElseIf ClimbIndex = 2.0 Then
                ABClimb_AT4 = ABClimb_400(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dim dX As Double = (ClimbIndex - 2.0) / 0.5
                ABClimb_AT4 = ABClimb_400(4) - ((ABClimb_400(4) - ABClimb_400(5)) * dX)
            ElseIf ClimbIndex = 2.5 Then
                ABClimb_AT4 = ABClimb_400(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dim dX As Double = (ClimbIndex - 2.5) / 0.5
                ABClimb_AT4 = ABClimb_400(5) - ((ABClimb_400(5) - ABClimb_400(6)) * dX)
            ElseIf ClimbIndex = 3.0 Then
                ABClimb_AT4 = ABClimb_400(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dim dX As Double = (ClimbIndex - 3.0) / 0.5
                ABClimb_AT4 = ABClimb_400(6) - ((ABClimb_400(6) - ABClimb_400(7)) * dX)
            ElseIf ClimbIndex = 3.5 Then
                ABClimb_AT4 = ABClimb_400(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dim dX As Double = (ClimbIndex - 3.5) / 0.5
                ABClimb_AT4 = ABClimb_400(7) - ((ABClimb_400(7) - ABClimb_400(8)) * dX)
            ElseIf ClimbIndex = 4.0 Then
                ABClimb_AT4 = ABClimb_400(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dim dX As Double = (ClimbIndex - 4.0) / 0.5
                ' Entries 8 and 9 are 24.5 and 28.3; ClimbIndex 4.25 gives dX = 0.5 and 24.5 + 3.8
                ' * 0.5 = 26.4.
                ABClimb_AT4 = ABClimb_400(8) - ((ABClimb_400(8) - ABClimb_400(9)) * dX)
            ElseIf ClimbIndex = 4.5 Then
                ABClimb_AT4 = ABClimb_400(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dim dX As Double = (ClimbIndex - 4.5) / 0.5
                ABClimb_AT4 = ABClimb_400(9) - ((ABClimb_400(9) - ABClimb_400(10)) * dX)
            ElseIf ClimbIndex = 5.0 Then
                ABClimb_AT4 = ABClimb_400(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dim dX As Double = (ClimbIndex - 5.0) / 0.5
                ABClimb_AT4 = ABClimb_400(10) - ((ABClimb_400(10) - ABClimb_400(11)) * dX)
            ElseIf ClimbIndex = 5.5 Then
                ABClimb_AT4 = ABClimb_400(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dim dX As Double = (ClimbIndex - 5.5) / 0.5
                ABClimb_AT4 = ABClimb_400(11) - ((ABClimb_400(11) - ABClimb_400(12)) * dX)
            ElseIf ClimbIndex = 6.0 Then
                ABClimb_AT4 = ABClimb_400(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dim dX As Double = (ClimbIndex - 6.0) / 0.5
                ' Entries 12 and 13 are 40 and 44.7; ClimbIndex 6.25 gives dX = 0.5 and 40 + 4.7 *
                ' 0.5 = 42.35.
                ABClimb_AT4 = ABClimb_400(12) - ((ABClimb_400(12) - ABClimb_400(13)) * dX)
            ElseIf ClimbIndex = 6.5 Then
                ABClimb_AT4 = ABClimb_400(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dim dX As Double = (ClimbIndex - 6.5) / 0.5
                ABClimb_AT4 = ABClimb_400(13) - ((ABClimb_400(13) - ABClimb_400(14)) * dX)
            ElseIf ClimbIndex = 7.0 Then
                ABClimb_AT4 = ABClimb_400(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dim dX As Double = (ClimbIndex - 7.0) / 0.5
                ' Entries 14 and 15 are 49.3 and 54.2, the 4.9 step; ClimbIndex 7.1 gives dX = 0.2
                ' and 49.3 + 4.9 * 0.2 = 50.28.
                ABClimb_AT4 = ABClimb_400(14) - ((ABClimb_400(14) - ABClimb_400(15)) * dX)
            ElseIf ClimbIndex = 7.5 Then
                ABClimb_AT4 = ABClimb_400(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dim dX As Double = (ClimbIndex - 7.5) / 0.5
                ' Entries 15 and 16 are 54.2 and 59; ClimbIndex 7.75 gives dX = 0.5 and 56.6, and
                ' ClimbIndex 8 reaches the column's top value.
                ABClimb_AT4 = ABClimb_400(15) - ((ABClimb_400(15) - ABClimb_400(16)) * dX)
            ElseIf ClimbIndex = 8.0 Then
                ABClimb_AT4 = ABClimb_400(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dim dX As Double = (ClimbIndex - 8.0) / 0.5
                ' From entry 16 the 400 column is 59 throughout. Every ClimbIndex from 8 to 12
                ' returns 59 at drag 400.
                ABClimb_AT4 = ABClimb_400(16) - ((ABClimb_400(16) - ABClimb_400(17)) * dX)
            ElseIf ClimbIndex = 8.5 Then
                ABClimb_AT4 = ABClimb_400(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dim dX As Double = (ClimbIndex - 8.5) / 0.5
                ABClimb_AT4 = ABClimb_400(17) - ((ABClimb_400(17) - ABClimb_400(18)) * dX)
            ElseIf ClimbIndex = 9.0 Then
                ABClimb_AT4 = ABClimb_400(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dim dX As Double = (ClimbIndex - 9.0) / 0.5
                ABClimb_AT4 = ABClimb_400(18) - ((ABClimb_400(18) - ABClimb_400(19)) * dX)
            ElseIf ClimbIndex = 9.5 Then
                ABClimb_AT4 = ABClimb_400(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Dim dX As Double = (ClimbIndex - 9.5) / 0.5
                ABClimb_AT4 = ABClimb_400(19) - ((ABClimb_400(19) - ABClimb_400(20)) * dX)
            ElseIf ClimbIndex = 10 Then
                ABClimb_AT4 = ABClimb_400(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Dim dX As Double = (ClimbIndex - 10) / 0.5
                ABClimb_AT4 = ABClimb_400(20) - ((ABClimb_400(20) - ABClimb_400(21)) * dX)
            ElseIf ClimbIndex = 10.5 Then
                ABClimb_AT4 = ABClimb_400(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Dim dX As Double = (ClimbIndex - 10.5) / 0.5
                ABClimb_AT4 = ABClimb_400(21) - ((ABClimb_400(21) - ABClimb_400(22)) * dX)
            ElseIf ClimbIndex = 11.0 Then
                ABClimb_AT4 = ABClimb_400(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dim dX As Double = (ClimbIndex - 11.0) / 0.5
                ABClimb_AT4 = ABClimb_400(22) - ((ABClimb_400(22) - ABClimb_400(23)) * dX)
            ElseIf ClimbIndex = 11.5 Then
                ABClimb_AT4 = ABClimb_400(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Dim dX As Double = (ClimbIndex - 11.5) / 0.5
                ABClimb_AT4 = ABClimb_400(23) - ((ABClimb_400(23) - ABClimb_400(24)) * dX)
            ElseIf ClimbIndex = 12 Then
                ' Returns 59 at ClimbIndex 12, one less than the 60 the DragIndex 300 case returns
                ' at the same row.
                ABClimb_AT4 = ABClimb_400(24)
            End If

        End If

        ' Temperature correction scales the looked-up distance by a fixed percentage for each unit
        ' of ISA_Dev. Below standard it is 0.83 percent per unit and above standard 2.5 percent
        ' per unit, so colder than standard shortens the distance, hotter lengthens it, and the
        ' two rates differ. ISA_Dev 0 matches neither branch and leaves the value as looked up.
        ' ISA_Dev is an Integer, so the correction moves in whole-unit steps. It runs after the
        ' lookup, so it also applies to the 0 returned for out-of-range inputs, where it has no
        ' effect.
        If ISA_Dev < 0 Then
            ' This is the same as value * (1 + 0.0083 * ISA_Dev). Worked: 20 at ISA_Dev -10 gives
            ' 20 + 0.2 * -8.3 = 18.34. The factor stays above zero only while ISA_Dev is -120 or
            ' higher. At -121 it is about -0.004, and the returned distance changes sign.
            ABClimb_AT4 = ABClimb_AT4 + (ABClimb_AT4 / 100 * (0.83 * ISA_Dev))
        ElseIf ISA_Dev > 0 Then
            ' This is the same as value * (1 + 0.025 * ISA_Dev). Worked: 20 at ISA_Dev +10 gives
            ' 20 + 0.2 * 25 = 25, and ISA_Dev +40 doubles the looked-up value.
            ABClimb_AT4 = ABClimb_AT4 + (ABClimb_AT4 / 100 * (2.5 * ISA_Dev))
        End If

        ' Returns 0 whenever no branch above assigned the accumulator. That happens for DragIndex
        ' below 0 or above 400, for ClimbIndex below 0 or above 12, and for NaN in either
        ' argument. A local Double starts at 0, and the temperature step leaves 0 unchanged.
        Return ABClimb_AT4
    End Function

End Class
