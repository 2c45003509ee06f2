Partial Public Class clsPW200
    ''' <summary>
    ''' Returns the military-power climb time read from the chart tables for a ClimbIndex and a
    ''' DragIndex, then scales it by ISA_Dev. ClimbIndex runs on a grid of 0 to 15 in steps of 0.5,
    ''' and DragIndex has chart columns at 0, 50, 100, 150, 200, 300 and 400. Values between columns
    ''' are blended. A ClimbIndex or DragIndex outside every branch below, such as a negative value,
    ''' a DragIndex above 400 or NaN, matches nothing. The result is then 0, because MilClimbOutput
    ''' is never assigned and a Double local starts at 0.
    ''' </summary>
    Public Function MilClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double

        ' MinutesArray is the DragIndex 0 column. Index i holds the time for ClimbIndex i / 2, so
        ' 31 entries cover ClimbIndex 0 to 15.
        Dim MinutesArray(30) As Double
        ' Each MilNNArray is the column for the next drag value up, not the value in its name.
        ' Mil0Array serves DragIndex 50, Mil50Array serves 100, Mil100Array serves 150,
        ' Mil150Array serves 200, Mil200Array serves 300 and Mil300Array serves 400.
        Dim Mil0Array(), Mil50Array(), Mil100Array(), Mil150Array(), Mil200Array(), Mil300Array() As Double
        ' All six columns get the same 0 to 30 bounds as MinutesArray, so one index picks the same
        ' ClimbIndex in every column. The blending code below relies on that when it reads two
        ' columns at one index.
        ReDim Mil0Array(30), Mil50Array(30), Mil100Array(30), Mil150Array(30), Mil200Array(30), Mil300Array(30)

        ' Index 0 is ClimbIndex 0. Every column starts at 0, so a zero ClimbIndex gives a zero
        ' time at any DragIndex.
        MinutesArray(0) = 0
        ' Consecutive entries in this column differ by 0.42, except for one step of 0.41 from
        ' index 14 to index 15. The DragIndex 0 curve is therefore close to a straight line that
        ' climbs about 0.84 per whole ClimbIndex unit. Interpolating inside any cell of this
        ' column adds at most 0.42 to the lower entry.
        MinutesArray(1) = 0.42
        MinutesArray(2) = 0.84
        MinutesArray(3) = 1.26
        MinutesArray(4) = 1.68
        MinutesArray(5) = 2.1
        MinutesArray(6) = 2.52
        MinutesArray(7) = 2.94
        MinutesArray(8) = 3.36
        MinutesArray(9) = 3.78
        ' ClimbIndex 5. Up to index 14, each entry equals 0.42 times its index, here 0.42 * 10 =
        ' 4.2. That gives a quick check whenever an entry is edited or retyped.
        MinutesArray(10) = 4.2
        MinutesArray(11) = 4.62
        MinutesArray(12) = 5.04
        MinutesArray(13) = 5.46
        MinutesArray(14) = 5.88
        ' ClimbIndex 7.5. This is the single step of 0.41. From here on, each entry sits 0.01
        ' below 0.42 times its index. For example, index 20 holds 8.39 where 0.42 * 20 = 8.4.
        MinutesArray(15) = 6.29
        MinutesArray(16) = 6.71
        MinutesArray(17) = 7.13
        MinutesArray(18) = 7.55
        MinutesArray(19) = 7.97
        ' ClimbIndex 10. The DragIndex 50 column holds 18.2 at the same index, more than twice
        ' this value, so the blend between the two moves fast. DragIndex 25 (Slope 0.5) gives 8.39
        ' + (18.2 - 8.39) * 0.5 = 13.295.
        MinutesArray(20) = 8.39
        MinutesArray(21) = 8.81
        MinutesArray(22) = 9.23
        MinutesArray(23) = 9.65
        MinutesArray(24) = 10.07
        MinutesArray(25) = 10.49
        ' Index 26 is ClimbIndex 13, the highest index the blended DragIndex 0 to 50 block reads
        ' from this column. Indexes 27 to 30 are reached only from the DragIndex = 0 block,
        ' because only that block runs its ladder up to ClimbIndex 15.
        MinutesArray(26) = 10.91
        MinutesArray(27) = 11.33
        MinutesArray(28) = 11.75
        ' Indexes 28 to 30 repeat 11.75, so the DragIndex 0 curve is flat from ClimbIndex 14 to
        ' 15. Any interpolation inside that span returns 11.75.
        MinutesArray(29) = 11.75
        MinutesArray(30) = 11.75

        ' DragIndex 50 column. It is read alone at DragIndex = 50, as the upper edge for DragIndex
        ' 0 to 50 and as the lower edge for 50 to 100.
        Mil0Array(0) = 0
        ' Odd indexes in this column hold the midpoint of their two neighbours, rounded to two
        ' decimals. Here (0 + 0.97) / 2 = 0.485, stored as 0.48, and at index 3 (0.97 + 2.09) / 2
        ' = 1.53. Up to index 20, the odd entries add no shape beyond a straight line between
        ' whole ClimbIndex values.
        Mil0Array(1) = 0.48
        Mil0Array(2) = 0.97
        Mil0Array(3) = 1.53
        Mil0Array(4) = 2.09
        Mil0Array(5) = 2.62
        Mil0Array(6) = 3.16
        Mil0Array(7) = 3.73
        Mil0Array(8) = 4.3
        ' ClimbIndex 4.5: (4.3 + 5.6) / 2 = 4.95. The rise per whole ClimbIndex unit grows along
        ' this column. It is 0.97 between ClimbIndex 0 and 1, 1.3 between 4 and 5, and 3.42
        ' between 9 and 10.
        Mil0Array(9) = 4.95
        Mil0Array(10) = 5.6
        Mil0Array(11) = 6.31
        Mil0Array(12) = 7.02
        Mil0Array(13) = 7.98
        Mil0Array(14) = 8.94
        ' ClimbIndex 7.5: (8.94 + 11.36) / 2 = 10.15. Half steps here are 1.21 each, against about
        ' 0.42 in the DragIndex 0 column at the same place. That gap is why the drag blend between
        ' the two columns changes the result strongly above ClimbIndex 7.
        Mil0Array(15) = 10.15
        Mil0Array(16) = 11.36
        ' From index 16 to index 21, each half step adds exactly 1.71 (11.36, 13.07, 14.78, 16.49,
        ' 18.2, 19.91). The column is therefore a straight line from ClimbIndex 8 to 10.5 before
        ' it turns flat. ClimbIndex 9.25 at DragIndex 50 gives 14.78 + 1.71 * 0.5 = 15.635.
        Mil0Array(17) = 13.07
        Mil0Array(18) = 14.78
        Mil0Array(19) = 16.49
        Mil0Array(20) = 18.2
        ' From index 21 (ClimbIndex 10.5) the value repeats 19.91 through index 26, so the curve
        ' is flat over that span.
        Mil0Array(21) = 19.91
        Mil0Array(22) = 19.91
        Mil0Array(23) = 19.91
        Mil0Array(24) = 19.91
        Mil0Array(25) = 19.91
        Mil0Array(26) = 19.91

        ' DragIndex 100 column. It is read alone at DragIndex = 100, as the upper edge for 50 to
        ' 100 and as the lower edge for 100 to 150.
        Mil50Array(0) = 0
        ' Through index 16, the odd entries are again midpoints: (0 + 1.1) / 2 = 0.55 and (12 +
        ' 16) / 2 = 14. Half steps widen from 0.55 at the start to 2 between indexes 14 and 16.
        Mil50Array(1) = 0.55
        Mil50Array(2) = 1.1
        Mil50Array(3) = 1.8
        Mil50Array(4) = 2.5
        Mil50Array(5) = 3.15
        Mil50Array(6) = 3.8
        Mil50Array(7) = 4.53
        Mil50Array(8) = 5.25
        Mil50Array(9) = 6.13
        Mil50Array(10) = 7
        ' ClimbIndex 5.5, the midpoint of 7 and 9. At this ClimbIndex the DragIndex 50 column
        ' holds 6.31. The 50 to 100 blend at DragIndex 75 therefore gives 6.31 + (8 - 6.31) * 0.5
        ' = 7.155 on this grid point.
        Mil50Array(11) = 8
        Mil50Array(12) = 9
        Mil50Array(13) = 10.5
        Mil50Array(14) = 12
        Mil50Array(15) = 14
        ' ClimbIndex 8. The next half step jumps 3 to the flat value 19, the widest step in this
        ' column. At DragIndex 100, ClimbIndex 8.25 gives 16 + 3 * 0.5 = 17.5.
        Mil50Array(16) = 16
        ' From index 17 (ClimbIndex 8.5) the value holds at 19 through index 26.
        Mil50Array(17) = 19
        ' This flat 19 is below the 19.91 that the DragIndex 50 column holds from index 21 onward.
        ' For ClimbIndex 10.5 to 13, the DragIndex 100 time is therefore the lower of the two, and
        ' the blend between them falls as DragIndex rises.
        Mil50Array(18) = 19
        Mil50Array(19) = 19
        Mil50Array(20) = 19
        Mil50Array(21) = 19
        Mil50Array(22) = 19
        Mil50Array(23) = 19
        Mil50Array(24) = 19
        Mil50Array(25) = 19
        Mil50Array(26) = 19

        ' DragIndex 150 column. It is read alone at DragIndex = 150, as the upper edge for 100 to
        ' 150 and as the lower edge for 150 to 200.
        Mil100Array(0) = 0
        ' Odd entries up to index 13 are midpoints rounded to two decimals. For example, (1.3 +
        ' 2.75) / 2 = 2.025 is stored as 2.03, and (13.75 + 18.2) / 2 = 15.975 is stored as 15.98.
        Mil100Array(1) = 0.65
        Mil100Array(2) = 1.3
        Mil100Array(3) = 2.03
        Mil100Array(4) = 2.75
        Mil100Array(5) = 3.58
        Mil100Array(6) = 4.4
        Mil100Array(7) = 5.46
        Mil100Array(8) = 6.53
        Mil100Array(9) = 7.91
        Mil100Array(10) = 9.3
        ' From index 10 to index 14, the half steps alternate 2.23 and 2.22 (9.3, 11.53, 13.75,
        ' 15.98, 18.2). This makes a straight line of about 4.45 per whole ClimbIndex unit from
        ' ClimbIndex 5 to 7, after which the column goes flat.
        Mil100Array(11) = 11.53
        Mil100Array(12) = 13.75
        ' ClimbIndex 6.5. At this ClimbIndex the DragIndex 100 column holds 10.5. The 100 to 150
        ' blend at DragIndex 125 therefore gives 10.5 + (15.98 - 10.5) * 0.5 = 13.24 on this grid
        ' point.
        Mil100Array(13) = 15.98
        ' From index 14 (ClimbIndex 7) the value holds at 18.2 through index 26.
        Mil100Array(14) = 18.2
        ' This column's flat value 18.2 lies below both the 19 of the DragIndex 100 column and the
        ' 18.5 of the DragIndex 200 column. From ClimbIndex 8.5 upward, the time therefore dips at
        ' DragIndex 150 and rises again on either side.
        Mil100Array(15) = 18.2
        Mil100Array(16) = 18.2
        Mil100Array(17) = 18.2
        Mil100Array(18) = 18.2
        Mil100Array(19) = 18.2
        Mil100Array(20) = 18.2
        Mil100Array(21) = 18.2
        Mil100Array(22) = 18.2
        Mil100Array(23) = 18.2
        Mil100Array(24) = 18.2
        Mil100Array(25) = 18.2
        Mil100Array(26) = 18.2

        ' DragIndex 200 column. It is read alone at DragIndex = 200, as the upper edge for 150 to
        ' 200 and as the lower edge for 200 to 300.
        Mil150Array(0) = 0
        ' Odd entries through index 9 are midpoints: (0 + 1.5) / 2 = 0.75, (5 + 7.8) / 2 = 6.4 and
        ' (7.8 + 11.6) / 2 = 9.7. The pattern ends at index 11.
        Mil150Array(1) = 0.75
        Mil150Array(2) = 1.5
        Mil150Array(3) = 2.25
        Mil150Array(4) = 3
        Mil150Array(5) = 4
        Mil150Array(6) = 5
        Mil150Array(7) = 6.4
        Mil150Array(8) = 7.8
        Mil150Array(9) = 9.7
        Mil150Array(10) = 11.6
        ' ClimbIndex 5.5. This entry is not the midpoint of 11.6 and 18.5, which would be 15.05.
        ' The column instead rises 2.9 and then 4 over its last two half steps. ClimbIndex 5.75 at
        ' DragIndex 200 gives 14.5 + 4 * 0.5 = 16.5.
        Mil150Array(11) = 14.5
        ' From index 12 (ClimbIndex 6) the value holds at 18.5 through index 26.
        Mil150Array(12) = 18.5
        ' This flat 18.5 sits only 0.3 above the flat 18.2 of the DragIndex 150 column, so the 150
        ' to 200 blend moves by at most 0.3 from ClimbIndex 7 upward. At ClimbIndex 10, DragIndex
        ' 160 (Slope 0.2) gives 18.2 + 0.3 * 0.2 = 18.26.
        Mil150Array(13) = 18.5
        Mil150Array(14) = 18.5
        Mil150Array(15) = 18.5
        Mil150Array(16) = 18.5
        Mil150Array(17) = 18.5
        Mil150Array(18) = 18.5
        Mil150Array(19) = 18.5
        Mil150Array(20) = 18.5
        Mil150Array(21) = 18.5
        Mil150Array(22) = 18.5
        Mil150Array(23) = 18.5
        Mil150Array(24) = 18.5
        Mil150Array(25) = 18.5
        Mil150Array(26) = 18.5

        ' DragIndex 300 column. It is read alone at DragIndex = 300, as the upper edge for 200 to
        ' 300 and as the lower edge for 300 to 400.
        Mil200Array(0) = 0
        ' Odd entries through index 7 are midpoints: (0 + 1.7) / 2 = 0.85, (3.1 + 5.5) / 2 = 4.3
        ' and (5.5 + 9.6) / 2 = 7.55.
        Mil200Array(1) = 0.85
        Mil200Array(2) = 1.7
        Mil200Array(3) = 2.4
        Mil200Array(4) = 3.1
        Mil200Array(5) = 4.3
        Mil200Array(6) = 5.5
        Mil200Array(7) = 7.55
        Mil200Array(8) = 9.6
        ' ClimbIndex 4.5. The next entry is 20, a rise of 6.5 in one half step. ClimbIndex 4.75 at
        ' DragIndex 300 gives 13.5 + 6.5 * 0.5 = 16.75.
        Mil200Array(9) = 13.5
        ' From index 10 (ClimbIndex 5), the value holds at 20 through index 26. That is the
        ' highest flat value among the seven columns, which hold 11.75, 19.91, 19, 18.2, 18.5, 20
        ' and 17.
        Mil200Array(10) = 20
        ' Index 11 is ClimbIndex 5.5. At DragIndex 300, ClimbIndex 5.25 lies between two entries
        ' of 20, so Diff has no effect and the result is 20.
        Mil200Array(11) = 20
        Mil200Array(12) = 20
        Mil200Array(13) = 20
        Mil200Array(14) = 20
        Mil200Array(15) = 20
        Mil200Array(16) = 20
        Mil200Array(17) = 20
        Mil200Array(18) = 20
        Mil200Array(19) = 20
        Mil200Array(20) = 20
        Mil200Array(21) = 20
        Mil200Array(22) = 20
        Mil200Array(23) = 20
        Mil200Array(24) = 20
        Mil200Array(25) = 20
        Mil200Array(26) = 20

        ' DragIndex 400 column, the highest one. It is read alone at DragIndex = 400 and as the
        ' upper edge for 300 to 400.
        Mil300Array(0) = 0
        ' Odd entries through index 5 are midpoints: (0 + 1.9) / 2 = 0.95, (1.9 + 3.8) / 2 = 2.85
        ' and (3.8 + 7) / 2 = 5.4.
        Mil300Array(1) = 0.95
        Mil300Array(2) = 1.9
        Mil300Array(3) = 2.85
        Mil300Array(4) = 3.8
        Mil300Array(5) = 5.4
        Mil300Array(6) = 7
        ' ClimbIndex 3.5. The next entry is 17, a rise of 7 in one half step, the widest single
        ' step in any of the seven columns. ClimbIndex 3.75 at DragIndex 400 gives 10 + 7 * 0.5 =
        ' 13.5.
        Mil300Array(7) = 10
        ' From index 8 (ClimbIndex 4) the value holds at 17 through index 26.
        Mil300Array(8) = 17
        ' This flat 17 lies below the 20 of the DragIndex 300 column. From ClimbIndex 5 upward,
        ' the 300 to 400 blend therefore lowers the time as DragIndex rises. DragIndex 350 at
        ' ClimbIndex 6 gives 20 + (17 - 20) * 0.5 = 18.5.
        Mil300Array(9) = 17
        Mil300Array(10) = 17
        Mil300Array(11) = 17
        Mil300Array(12) = 17
        Mil300Array(13) = 17
        Mil300Array(14) = 17
        Mil300Array(15) = 17
        Mil300Array(16) = 17
        Mil300Array(17) = 17
        Mil300Array(18) = 17
        Mil300Array(19) = 17
        Mil300Array(20) = 17
        Mil300Array(21) = 17
        Mil300Array(22) = 17
        Mil300Array(23) = 17
        Mil300Array(24) = 17
        Mil300Array(25) = 17
        Mil300Array(26) = 17

        ' Diff is used only in the exact-column branches and Slope only in the blended ones.
        ' MilClimbOutput stays 0 when no branch matches.
        Dim MilClimbOutput, Diff, Slope As Double
        ' DragIndex is tested as an exact column value or as an open interval between two
        ' neighbouring columns, so every value from 0 to 400 falls into exactly one branch. The
        ' column values are whole numbers and compare exactly as Doubles. A DragIndex of 49.9999
        ' goes to the blended branch with a Slope just under 1 and gives almost the DragIndex 50
        ' result.
        If DragIndex = 0 Then
            ' This ladder has 61 branches: one equality test for each of the 31 grid points and
            ' one open interval for each of the 30 cells between them, tested in rising order. No
            ' two tests overlap, so the order matters only for speed. ClimbIndex 14.9 fails 59
            ' tests before it reaches its branch.
            If ClimbIndex = 0 Then
                ' ClimbIndex uses the same pattern: an exact half step reads the table directly,
                ' and an open interval between two half steps interpolates. Any value from 0 to 15
                ' hits one branch. Half steps are exactly representable, so a caller passing 3.5
                ' gets the exact branch.
                MilClimbOutput = MinutesArray(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Diff is the fraction of its 0.5 cell that ClimbIndex lies above the lower grid point.
                Diff = (ClimbIndex - 0) / 0.5
                ' A - (A - B) * Diff is the same as A + (B - A) * Diff: it moves from the lower
                ' point toward the upper one. For ClimbIndex 0.3: 0 - (0 - 0.42) * 0.6 = 0.252.
                MilClimbOutput = MinutesArray(0) - ((MinutesArray(0) - MinutesArray(1)) * Diff)
            ElseIf ClimbIndex = 0.5 Then
                ' On a grid point the table value is returned unchanged, with no interpolation.
                MilClimbOutput = MinutesArray(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Because the interval is open, Diff lies strictly between 0 and 1 here. The
                ' result therefore lies strictly between the two table entries whenever they
                ' differ, and never equals either grid value.
                Diff = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.8: Diff = 0.6, so 0.42 - (0.42 - 0.84) * 0.6 = 0.672.
                MilClimbOutput = MinutesArray(1) - ((MinutesArray(1) - MinutesArray(2)) * Diff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads index 2, which holds 0.84. In every exact branch of this
                ' block, the index read is twice the ClimbIndex.
                MilClimbOutput = MinutesArray(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' For ClimbIndex 1.25, Diff = 0.5, and the next statement gives the cell midpoint:
                ' 0.84 + (1.26 - 0.84) * 0.5 = 1.05.
                Diff = (ClimbIndex - 1) / 0.5
                MilClimbOutput = MinutesArray(2) - ((MinutesArray(2) - MinutesArray(3)) * Diff)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = MinutesArray(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Diff = (ClimbIndex - 1.5) / 0.5
                MilClimbOutput = MinutesArray(3) - ((MinutesArray(3) - MinutesArray(4)) * Diff)
            ElseIf ClimbIndex = 2 Then
                MilClimbOutput = MinutesArray(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Diff = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.3: Diff = 0.6, so 1.68 + (2.1 - 1.68) * 0.6 = 1.932. The VB And
                ' operator in the test above evaluates both comparisons. Neither comparison has
                ' side effects, so that does not change which branch is taken.
                MilClimbOutput = MinutesArray(4) - ((MinutesArray(4) - MinutesArray(5)) * Diff)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = MinutesArray(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Diff = (ClimbIndex - 2.5) / 0.5
                MilClimbOutput = MinutesArray(5) - ((MinutesArray(5) - MinutesArray(6)) * Diff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 reads index 6, 2.52, which is 0.42 * 6 from the straight-line
                ' pattern of this column.
                MilClimbOutput = MinutesArray(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Diff = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.4: Diff = 0.8, so 2.52 + (2.94 - 2.52) * 0.8 = 2.856.
                MilClimbOutput = MinutesArray(6) - ((MinutesArray(6) - MinutesArray(7)) * Diff)
            ElseIf ClimbIndex = 3.5 Then
                ' A ClimbIndex a hair off 3.5, as floating-point arithmetic can produce, misses
                ' this branch. It lands instead in a neighbouring cell with Diff almost 1 or
                ' almost 0, so the result still comes out next to 2.94.
                MilClimbOutput = MinutesArray(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Diff = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.9: Diff = 0.8, so 2.94 + (3.36 - 2.94) * 0.8 = 3.276.
                MilClimbOutput = MinutesArray(7) - ((MinutesArray(7) - MinutesArray(8)) * Diff)
            ElseIf ClimbIndex = 4 Then
                MilClimbOutput = MinutesArray(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Diff = (ClimbIndex - 4) / 0.5
                MilClimbOutput = MinutesArray(8) - ((MinutesArray(8) - MinutesArray(9)) * Diff)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 reads index 9, 3.78. At the same point the DragIndex 50 column
                ' gives 4.95, about 31 percent more, and the DragIndex 400 column gives 17.
                MilClimbOutput = MinutesArray(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Diff = (ClimbIndex - 4.5) / 0.5
                MilClimbOutput = MinutesArray(9) - ((MinutesArray(9) - MinutesArray(10)) * Diff)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 reads index 10, 4.2. Each branch hard-codes both its bounds and its
                ' index pair. Changing the grid step would therefore mean changing the tested
                ' bounds and every index together.
                MilClimbOutput = MinutesArray(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Diff = (ClimbIndex - 5) / 0.5
                MilClimbOutput = MinutesArray(10) - ((MinutesArray(10) - MinutesArray(11)) * Diff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = MinutesArray(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Diff = (ClimbIndex - 5.5) / 0.5
                MilClimbOutput = MinutesArray(11) - ((MinutesArray(11) - MinutesArray(12)) * Diff)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = MinutesArray(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Diff = (ClimbIndex - 6) / 0.5
                ' For ClimbIndex 6.1: Diff = 0.2, so 5.04 + (5.46 - 5.04) * 0.2 = 5.124.
                MilClimbOutput = MinutesArray(12) - ((MinutesArray(12) - MinutesArray(13)) * Diff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = MinutesArray(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Diff = (ClimbIndex - 6.5) / 0.5
                MilClimbOutput = MinutesArray(13) - ((MinutesArray(13) - MinutesArray(14)) * Diff)
            ElseIf ClimbIndex = 7 Then
                ' ClimbIndex 7 reads index 14, 5.88. Across the seven columns, this grid point
                ' ranges from 5.88 here to 20 at DragIndex 300.
                MilClimbOutput = MinutesArray(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Diff = (ClimbIndex - 7) / 0.5
                ' For ClimbIndex 7.2: Diff = 0.4, so 5.88 + (6.29 - 5.88) * 0.4 = 6.044.
                MilClimbOutput = MinutesArray(14) - ((MinutesArray(14) - MinutesArray(15)) * Diff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = MinutesArray(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Diff = (ClimbIndex - 7.5) / 0.5
                ' For ClimbIndex 7.75: Diff = 0.5, so 6.29 + (6.71 - 6.29) * 0.5 = 6.5, halfway
                ' between the two entries.
                MilClimbOutput = MinutesArray(15) - ((MinutesArray(15) - MinutesArray(16)) * Diff)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = MinutesArray(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Diff = (ClimbIndex - 8) / 0.5
                MilClimbOutput = MinutesArray(16) - ((MinutesArray(16) - MinutesArray(17)) * Diff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = MinutesArray(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Diff = (ClimbIndex - 8.5) / 0.5
                ' For ClimbIndex 8.7: Diff = 0.4, so 7.13 + (7.55 - 7.13) * 0.4 = 7.298.
                MilClimbOutput = MinutesArray(17) - ((MinutesArray(17) - MinutesArray(18)) * Diff)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = MinutesArray(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Diff = (ClimbIndex - 9) / 0.5
                MilClimbOutput = MinutesArray(18) - ((MinutesArray(18) - MinutesArray(19)) * Diff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = MinutesArray(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Diff = (ClimbIndex - 9.5) / 0.5
                ' For ClimbIndex 9.9: Diff = 0.8, so 7.97 + (8.39 - 7.97) * 0.8 = 8.306.
                MilClimbOutput = MinutesArray(19) - ((MinutesArray(19) - MinutesArray(20)) * Diff)
            ElseIf ClimbIndex = 10 Then
                ' ClimbIndex 10 reads index 20, 8.39. This is also the value the 0 to 50 blend
                ' starts from at this grid point when Slope is near 0.
                MilClimbOutput = MinutesArray(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Diff = (ClimbIndex - 10) / 0.5
                MilClimbOutput = MinutesArray(20) - ((MinutesArray(20) - MinutesArray(21)) * Diff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = MinutesArray(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Diff = (ClimbIndex - 10.5) / 0.5
                ' For ClimbIndex 10.6: Diff = 0.2, so 8.81 + (9.23 - 8.81) * 0.2 = 8.894.
                MilClimbOutput = MinutesArray(21) - ((MinutesArray(21) - MinutesArray(22)) * Diff)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = MinutesArray(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Diff = (ClimbIndex - 11) / 0.5
                MilClimbOutput = MinutesArray(22) - ((MinutesArray(22) - MinutesArray(23)) * Diff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = MinutesArray(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Diff = (ClimbIndex - 11.5) / 0.5
                ' For ClimbIndex 11.75: Diff = 0.5, so 9.65 + (10.07 - 9.65) * 0.5 = 9.86.
                MilClimbOutput = MinutesArray(23) - ((MinutesArray(23) - MinutesArray(24)) * Diff)
            ElseIf ClimbIndex = 12 Then
                ' ClimbIndex 12 reads index 24, 10.07. Every other column is already at its flat
                ' value at this grid point, so only this column still changes with ClimbIndex
                ' here.
                MilClimbOutput = MinutesArray(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Diff = (ClimbIndex - 12) / 0.5
                MilClimbOutput = MinutesArray(24) - ((MinutesArray(24) - MinutesArray(25)) * Diff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = MinutesArray(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Diff = (ClimbIndex - 12.5) / 0.5
                ' For ClimbIndex 12.9: Diff = 0.8, so 10.49 + (10.91 - 10.49) * 0.8 = 10.826.
                ' Above ClimbIndex 13, only the exact-column blocks still have branches.
                MilClimbOutput = MinutesArray(25) - ((MinutesArray(25) - MinutesArray(26)) * Diff)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = MinutesArray(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Diff = (ClimbIndex - 13) / 0.5
                MilClimbOutput = MinutesArray(26) - ((MinutesArray(26) - MinutesArray(27)) * Diff)
            ElseIf ClimbIndex = 13.5 Then
                MilClimbOutput = MinutesArray(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Diff = (ClimbIndex - 13.5) / 0.5
                ' For ClimbIndex 13.8: Diff = 0.6, so 11.33 + (11.75 - 11.33) * 0.6 = 11.582. This
                ' is the last cell in which the DragIndex 0 curve still rises.
                MilClimbOutput = MinutesArray(27) - ((MinutesArray(27) - MinutesArray(28)) * Diff)
            ElseIf ClimbIndex = 14 Then
                MilClimbOutput = MinutesArray(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Diff = (ClimbIndex - 14) / 0.5
                MilClimbOutput = MinutesArray(28) - ((MinutesArray(28) - MinutesArray(29)) * Diff)
            ElseIf ClimbIndex = 14.5 Then
                MilClimbOutput = MinutesArray(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Diff = (ClimbIndex - 14.5) / 0.5
                ' Both ends of this cell are 11.75, so every ClimbIndex between 14.5 and 15
                ' returns 11.75.
                MilClimbOutput = MinutesArray(29) - ((MinutesArray(29) - MinutesArray(30)) * Diff)
            ElseIf ClimbIndex = 15 Then
                ' ClimbIndex 15 is the top of the grid. Above it no branch matches and the result
                ' stays 0.
                MilClimbOutput = MinutesArray(30)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' Slope is the fraction of the way from the DragIndex 0 column to the DragIndex 50
            ' column. For DragIndex 20, Slope = 20 / 50 = 0.4. It lies strictly between 0 and 1
            ' here because both column values have their own branches.
            Slope = (DragIndex - 0) / 50
            ' This block's ladder has 53 branches, from ClimbIndex = 0 to ClimbIndex = 13, against
            ' 61 in the exact-column blocks. Slope is fixed for the whole ladder, so every branch
            ' here weights the two columns the same way; only the grid point or cell changes.
            If ClimbIndex = 0 Then
                ' Both columns are 0 at ClimbIndex 0, so there is nothing to blend. The same holds
                ' at ClimbIndex 0 in every blended block below.
                MilClimbOutput = MinutesArray(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The arguments describe one grid cell. They are the lower ClimbIndex grid point,
                ' the 0.5 step, ClimbIndex, the lower and upper column values at the lower grid
                ' point, the same two at the upper grid point, and Slope. Every call below keeps
                ' this order, with the lower column first, as the direct formulas on grid points
                ' do.
                MilClimbOutput = Interpolate(0, 0.5, ClimbIndex, MinutesArray(0), Mil0Array(0), MinutesArray(1), Mil0Array(1), Slope)
            ElseIf ClimbIndex = 0.5 Then
                ' On a ClimbIndex grid point only the drag blend is needed. For DragIndex 20
                ' (Slope 0.4): 0.42 + (0.48 - 0.42) * 0.4 = 0.444.
                MilClimbOutput = MinutesArray(1) + ((Mil0Array(1) - MinutesArray(1)) * Slope)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For a ClimbIndex between 0.5 and 1, the corner values passed are 0.42 and 0.48
                ' at ClimbIndex 0.5, and 0.84 and 0.97 at ClimbIndex 1. The first argument must
                ' match the lower bound tested in the ElseIf above. Otherwise the position inside
                ' the cell would be measured from the wrong grid point.
                MilClimbOutput = Interpolate(0.5, 0.5, ClimbIndex, MinutesArray(1), Mil0Array(1), MinutesArray(2), Mil0Array(2), Slope)
            ElseIf ClimbIndex = 1 Then
                ' For DragIndex 25 (Slope 0.5): 0.84 + (0.97 - 0.84) * 0.5 = 0.905.
                MilClimbOutput = MinutesArray(2) + ((Mil0Array(2) - MinutesArray(2)) * Slope)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                MilClimbOutput = Interpolate(1, 0.5, ClimbIndex, MinutesArray(2), Mil0Array(2), MinutesArray(3), Mil0Array(3), Slope)
            ElseIf ClimbIndex = 1.5 Then
                ' For DragIndex 30 (Slope 0.6): 1.26 + (1.53 - 1.26) * 0.6 = 1.422.
                MilClimbOutput = MinutesArray(3) + ((Mil0Array(3) - MinutesArray(3)) * Slope)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                MilClimbOutput = Interpolate(1.5, 0.5, ClimbIndex, MinutesArray(3), Mil0Array(3), MinutesArray(4), Mil0Array(4), Slope)
            ElseIf ClimbIndex = 2 Then
                ' For DragIndex 45 (Slope 0.9): 1.68 + (2.09 - 1.68) * 0.9 = 2.049, close to the
                ' 2.09 that DragIndex 50 itself returns at ClimbIndex 2.
                MilClimbOutput = MinutesArray(4) + ((Mil0Array(4) - MinutesArray(4)) * Slope)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' The corner values here are 1.68 and 2.09 at ClimbIndex 2, and 2.1 and 2.62 at
                ' ClimbIndex 2.5. At both grid points the lower-drag column is passed before the
                ' higher-drag one.
                MilClimbOutput = Interpolate(2, 0.5, ClimbIndex, MinutesArray(4), Mil0Array(4), MinutesArray(5), Mil0Array(5), Slope)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = MinutesArray(5) + ((Mil0Array(5) - MinutesArray(5)) * Slope)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                MilClimbOutput = Interpolate(2.5, 0.5, ClimbIndex, MinutesArray(5), Mil0Array(5), MinutesArray(6), Mil0Array(6), Slope)
            ElseIf ClimbIndex = 3 Then
                ' For DragIndex 5 (Slope 0.1): 2.52 + (3.16 - 2.52) * 0.1 = 2.584, close to the
                ' 2.52 of DragIndex 0.
                MilClimbOutput = MinutesArray(6) + ((Mil0Array(6) - MinutesArray(6)) * Slope)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                MilClimbOutput = Interpolate(3, 0.5, ClimbIndex, MinutesArray(6), Mil0Array(6), MinutesArray(7), Mil0Array(7), Slope)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = MinutesArray(7) + ((Mil0Array(7) - MinutesArray(7)) * Slope)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                MilClimbOutput = Interpolate(3.5, 0.5, ClimbIndex, MinutesArray(7), Mil0Array(7), MinutesArray(8), Mil0Array(8), Slope)
            ElseIf ClimbIndex = 4 Then
                ' For DragIndex 10 (Slope 0.2): 3.36 + (4.3 - 3.36) * 0.2 = 3.548.
                MilClimbOutput = MinutesArray(8) + ((Mil0Array(8) - MinutesArray(8)) * Slope)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                MilClimbOutput = Interpolate(4, 0.5, ClimbIndex, MinutesArray(8), Mil0Array(8), MinutesArray(9), Mil0Array(9), Slope)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = MinutesArray(9) + ((Mil0Array(9) - MinutesArray(9)) * Slope)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                MilClimbOutput = Interpolate(4.5, 0.5, ClimbIndex, MinutesArray(9), Mil0Array(9), MinutesArray(10), Mil0Array(10), Slope)
            ElseIf ClimbIndex = 5 Then
                ' For DragIndex 25 (Slope 0.5): 4.2 + (5.6 - 4.2) * 0.5 = 4.9.
                MilClimbOutput = MinutesArray(10) + ((Mil0Array(10) - MinutesArray(10)) * Slope)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                MilClimbOutput = Interpolate(5, 0.5, ClimbIndex, MinutesArray(10), Mil0Array(10), MinutesArray(11), Mil0Array(11), Slope)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = MinutesArray(11) + ((Mil0Array(11) - MinutesArray(11)) * Slope)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                MilClimbOutput = Interpolate(5.5, 0.5, ClimbIndex, MinutesArray(11), Mil0Array(11), MinutesArray(12), Mil0Array(12), Slope)
            ElseIf ClimbIndex = 6 Then
                ' For DragIndex 35 (Slope 0.7): 5.04 + (7.02 - 5.04) * 0.7 = 6.426.
                MilClimbOutput = MinutesArray(12) + ((Mil0Array(12) - MinutesArray(12)) * Slope)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                MilClimbOutput = Interpolate(6, 0.5, ClimbIndex, MinutesArray(12), Mil0Array(12), MinutesArray(13), Mil0Array(13), Slope)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = MinutesArray(13) + ((Mil0Array(13) - MinutesArray(13)) * Slope)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                MilClimbOutput = Interpolate(6.5, 0.5, ClimbIndex, MinutesArray(13), Mil0Array(13), MinutesArray(14), Mil0Array(14), Slope)
            ElseIf ClimbIndex = 7 Then
                ' For DragIndex 20 (Slope 0.4): 5.88 + (8.94 - 5.88) * 0.4 = 7.104.
                MilClimbOutput = MinutesArray(14) + ((Mil0Array(14) - MinutesArray(14)) * Slope)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                MilClimbOutput = Interpolate(7, 0.5, ClimbIndex, MinutesArray(14), Mil0Array(14), MinutesArray(15), Mil0Array(15), Slope)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = MinutesArray(15) + ((Mil0Array(15) - MinutesArray(15)) * Slope)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                MilClimbOutput = Interpolate(7.5, 0.5, ClimbIndex, MinutesArray(15), Mil0Array(15), MinutesArray(16), Mil0Array(16), Slope)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = MinutesArray(16) + ((Mil0Array(16) - MinutesArray(16)) * Slope)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                MilClimbOutput = Interpolate(8, 0.5, ClimbIndex, MinutesArray(16), Mil0Array(16), MinutesArray(17), Mil0Array(17), Slope)
            ElseIf ClimbIndex = 8.5 Then
                ' For DragIndex 10 (Slope 0.2): 7.13 + (13.07 - 7.13) * 0.2 = 8.318. The gap
                ' between the columns is 5.94 here, so each unit of DragIndex adds about 0.12 at
                ' this grid point.
                MilClimbOutput = MinutesArray(17) + ((Mil0Array(17) - MinutesArray(17)) * Slope)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                MilClimbOutput = Interpolate(8.5, 0.5, ClimbIndex, MinutesArray(17), Mil0Array(17), MinutesArray(18), Mil0Array(18), Slope)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = MinutesArray(18) + ((Mil0Array(18) - MinutesArray(18)) * Slope)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                MilClimbOutput = Interpolate(9, 0.5, ClimbIndex, MinutesArray(18), Mil0Array(18), MinutesArray(19), Mil0Array(19), Slope)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = MinutesArray(19) + ((Mil0Array(19) - MinutesArray(19)) * Slope)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                MilClimbOutput = Interpolate(9.5, 0.5, ClimbIndex, MinutesArray(19), Mil0Array(19), MinutesArray(20), Mil0Array(20), Slope)
            ElseIf ClimbIndex = 10 Then
                ' For DragIndex 40 (Slope 0.8): 8.39 + (18.2 - 8.39) * 0.8 = 16.238.
                MilClimbOutput = MinutesArray(20) + ((Mil0Array(20) - MinutesArray(20)) * Slope)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ' The corner values here are 8.39 and 18.2 at ClimbIndex 10, and 8.81 and 19.91 at
                ' ClimbIndex 10.5. The gap between the two columns, 9.81 to 11.1, is far wider
                ' than the 0.42 step along the DragIndex 0 column.
                MilClimbOutput = Interpolate(10, 0.5, ClimbIndex, MinutesArray(20), Mil0Array(20), MinutesArray(21), Mil0Array(21), Slope)
            ElseIf ClimbIndex = 10.5 Then
                ' For DragIndex 25 (Slope 0.5): 8.81 + (19.91 - 8.81) * 0.5 = 14.36.
                MilClimbOutput = MinutesArray(21) + ((Mil0Array(21) - MinutesArray(21)) * Slope)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                MilClimbOutput = Interpolate(10.5, 0.5, ClimbIndex, MinutesArray(21), Mil0Array(21), MinutesArray(22), Mil0Array(22), Slope)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = MinutesArray(22) + ((Mil0Array(22) - MinutesArray(22)) * Slope)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                MilClimbOutput = Interpolate(11, 0.5, ClimbIndex, MinutesArray(22), Mil0Array(22), MinutesArray(23), Mil0Array(23), Slope)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = MinutesArray(23) + ((Mil0Array(23) - MinutesArray(23)) * Slope)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                MilClimbOutput = Interpolate(11.5, 0.5, ClimbIndex, MinutesArray(23), Mil0Array(23), MinutesArray(24), Mil0Array(24), Slope)
            ElseIf ClimbIndex = 12 Then
                ' For DragIndex 40 (Slope 0.8): 10.07 + (19.91 - 10.07) * 0.8 = 17.942.
                MilClimbOutput = MinutesArray(24) + ((Mil0Array(24) - MinutesArray(24)) * Slope)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                MilClimbOutput = Interpolate(12, 0.5, ClimbIndex, MinutesArray(24), Mil0Array(24), MinutesArray(25), Mil0Array(25), Slope)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = MinutesArray(25) + ((Mil0Array(25) - MinutesArray(25)) * Slope)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                MilClimbOutput = Interpolate(12.5, 0.5, ClimbIndex, MinutesArray(25), Mil0Array(25), MinutesArray(26), Mil0Array(26), Slope)
            ElseIf ClimbIndex = 13 Then
                ' Blended branches stop at ClimbIndex 13, while exact-column branches reach 15.
                ' With DragIndex strictly between two columns and ClimbIndex above 13, no branch
                ' matches and the result is 0. This is the same in every blended block below.
                MilClimbOutput = MinutesArray(26) + ((Mil0Array(26) - MinutesArray(26)) * Slope)
            End If
        ElseIf DragIndex = 50 Then
            ' Exactly on the DragIndex 50 column, Mil0Array is read alone. The single-column
            ' interpolation has the same form as the DragIndex 0 block.
            If ClimbIndex = 0 Then
                ' DragIndex 50 is where two blended blocks meet. On grid points, the 0 to 50 block
                ' with Slope near 1 and the 50 to 100 block with Slope near 0 both weight
                ' Mil0Array almost fully. For ClimbIndex 0 to 13, the result therefore changes
                ' little as DragIndex crosses 50.
                MilClimbOutput = Mil0Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Diff = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.4: 0 - (0 - 0.48) * 0.8 = 0.384.
                MilClimbOutput = Mil0Array(0) - ((Mil0Array(0) - Mil0Array(1)) * Diff)
            ElseIf ClimbIndex = 0.5 Then
                MilClimbOutput = Mil0Array(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Diff = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75: Diff = 0.5, so 0.48 + (0.97 - 0.48) * 0.5 = 0.725.
                MilClimbOutput = Mil0Array(1) - ((Mil0Array(1) - Mil0Array(2)) * Diff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads index 2, 0.97, against 0.84 at DragIndex 0 and 1.1 at
                ' DragIndex 100.
                MilClimbOutput = Mil0Array(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Diff = (ClimbIndex - 1) / 0.5
                ' For ClimbIndex 1.3: Diff = 0.6, so 0.97 + (1.53 - 0.97) * 0.6 = 1.306.
                MilClimbOutput = Mil0Array(2) - ((Mil0Array(2) - Mil0Array(3)) * Diff)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil0Array(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Diff = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.8: Diff = 0.6, so 1.53 + (2.09 - 1.53) * 0.6 = 1.866.
                MilClimbOutput = Mil0Array(3) - ((Mil0Array(3) - Mil0Array(4)) * Diff)
            ElseIf ClimbIndex = 2 Then
                MilClimbOutput = Mil0Array(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Diff = (ClimbIndex - 2) / 0.5
                MilClimbOutput = Mil0Array(4) - ((Mil0Array(4) - Mil0Array(5)) * Diff)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil0Array(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Diff = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.6: Diff = 0.2, so 2.62 + (3.16 - 2.62) * 0.2 = 2.728.
                MilClimbOutput = Mil0Array(5) - ((Mil0Array(5) - Mil0Array(6)) * Diff)
            ElseIf ClimbIndex = 3 Then
                MilClimbOutput = Mil0Array(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Diff = (ClimbIndex - 3) / 0.5
                MilClimbOutput = Mil0Array(6) - ((Mil0Array(6) - Mil0Array(7)) * Diff)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil0Array(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Diff = (ClimbIndex - 3.5) / 0.5
                MilClimbOutput = Mil0Array(7) - ((Mil0Array(7) - Mil0Array(8)) * Diff)
            ElseIf ClimbIndex = 4 Then
                MilClimbOutput = Mil0Array(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Diff = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.4: Diff = 0.8, so 4.3 + (4.95 - 4.3) * 0.8 = 4.82.
                MilClimbOutput = Mil0Array(8) - ((Mil0Array(8) - Mil0Array(9)) * Diff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil0Array(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Diff = (ClimbIndex - 4.5) / 0.5
                MilClimbOutput = Mil0Array(9) - ((Mil0Array(9) - Mil0Array(10)) * Diff)
            ElseIf ClimbIndex = 5 Then
                MilClimbOutput = Mil0Array(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Diff = (ClimbIndex - 5) / 0.5
                ' For ClimbIndex 5.2: Diff = 0.4, so 5.6 + (6.31 - 5.6) * 0.4 = 5.884.
                MilClimbOutput = Mil0Array(10) - ((Mil0Array(10) - Mil0Array(11)) * Diff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil0Array(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Diff = (ClimbIndex - 5.5) / 0.5
                MilClimbOutput = Mil0Array(11) - ((Mil0Array(11) - Mil0Array(12)) * Diff)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = Mil0Array(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Diff = (ClimbIndex - 6) / 0.5
                ' For ClimbIndex 6.25: Diff = 0.5, so 7.02 + (7.98 - 7.02) * 0.5 = 7.5.
                MilClimbOutput = Mil0Array(12) - ((Mil0Array(12) - Mil0Array(13)) * Diff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil0Array(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Diff = (ClimbIndex - 6.5) / 0.5
                MilClimbOutput = Mil0Array(13) - ((Mil0Array(13) - Mil0Array(14)) * Diff)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil0Array(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Diff = (ClimbIndex - 7) / 0.5
                ' For ClimbIndex 7.25: Diff = 0.5, so 8.94 + (10.15 - 8.94) * 0.5 = 9.545.
                MilClimbOutput = Mil0Array(14) - ((Mil0Array(14) - Mil0Array(15)) * Diff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil0Array(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Diff = (ClimbIndex - 7.5) / 0.5
                MilClimbOutput = Mil0Array(15) - ((Mil0Array(15) - Mil0Array(16)) * Diff)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil0Array(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Diff = (ClimbIndex - 8) / 0.5
                ' For ClimbIndex 8.1: Diff = 0.2, so 11.36 + (13.07 - 11.36) * 0.2 = 11.702. Every
                ' cell from ClimbIndex 8 to 10.5 has the same 1.71 step, so only Diff changes the
                ' increment.
                MilClimbOutput = Mil0Array(16) - ((Mil0Array(16) - Mil0Array(17)) * Diff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil0Array(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Diff = (ClimbIndex - 8.5) / 0.5
                MilClimbOutput = Mil0Array(17) - ((Mil0Array(17) - Mil0Array(18)) * Diff)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil0Array(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Diff = (ClimbIndex - 9) / 0.5
                MilClimbOutput = Mil0Array(18) - ((Mil0Array(18) - Mil0Array(19)) * Diff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil0Array(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Diff = (ClimbIndex - 9.5) / 0.5
                ' For ClimbIndex 9.6: Diff = 0.2, so 16.49 + 1.71 * 0.2 = 16.832.
                MilClimbOutput = Mil0Array(19) - ((Mil0Array(19) - Mil0Array(20)) * Diff)
            ElseIf ClimbIndex = 10 Then
                ' ClimbIndex 10 reads index 20, 18.2. The straight run of 1.71 steps has one step
                ' left here before the flat 19.91.
                MilClimbOutput = Mil0Array(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Diff = (ClimbIndex - 10) / 0.5
                ' For ClimbIndex 10.3: Diff = 0.6, so 18.2 + (19.91 - 18.2) * 0.6 = 19.226. This
                ' is the last cell before the run of 19.91.
                MilClimbOutput = Mil0Array(20) - ((Mil0Array(20) - Mil0Array(21)) * Diff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil0Array(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Diff = (ClimbIndex - 10.5) / 0.5
                MilClimbOutput = Mil0Array(21) - ((Mil0Array(21) - Mil0Array(22)) * Diff)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil0Array(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Diff = (ClimbIndex - 11) / 0.5
                MilClimbOutput = Mil0Array(22) - ((Mil0Array(22) - Mil0Array(23)) * Diff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil0Array(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Diff = (ClimbIndex - 11.5) / 0.5
                MilClimbOutput = Mil0Array(23) - ((Mil0Array(23) - Mil0Array(24)) * Diff)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil0Array(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Diff = (ClimbIndex - 12) / 0.5
                MilClimbOutput = Mil0Array(24) - ((Mil0Array(24) - Mil0Array(25)) * Diff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil0Array(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Diff = (ClimbIndex - 12.5) / 0.5
                MilClimbOutput = Mil0Array(25) - ((Mil0Array(25) - Mil0Array(26)) * Diff)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil0Array(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Diff = (ClimbIndex - 13) / 0.5
                MilClimbOutput = Mil0Array(26) - ((Mil0Array(26) - Mil0Array(27)) * Diff)
            ElseIf ClimbIndex = 13.5 Then
                MilClimbOutput = Mil0Array(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Diff = (ClimbIndex - 13.5) / 0.5
                MilClimbOutput = Mil0Array(27) - ((Mil0Array(27) - Mil0Array(28)) * Diff)
            ElseIf ClimbIndex = 14 Then
                MilClimbOutput = Mil0Array(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Diff = (ClimbIndex - 14) / 0.5
                MilClimbOutput = Mil0Array(28) - ((Mil0Array(28) - Mil0Array(29)) * Diff)
            ElseIf ClimbIndex = 14.5 Then
                MilClimbOutput = Mil0Array(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Diff = (ClimbIndex - 14.5) / 0.5
                MilClimbOutput = Mil0Array(29) - ((Mil0Array(29) - Mil0Array(30)) * Diff)
            ElseIf ClimbIndex = 15 Then
                MilClimbOutput = Mil0Array(30)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Fraction of the way from the DragIndex 50 column (Mil0Array) to the DragIndex 100
            ' column (Mil50Array). DragIndex 60 gives 0.2 and DragIndex 90 gives 0.8.
            Slope = (DragIndex - 50) / 50
            ' All six blended blocks share this 53-branch ladder and differ only in the two arrays
            ' read and the Slope divisor. All seven exact-column blocks share the 61-branch
            ' ladder. Any change to the grid has to be repeated in all thirteen ladders.
            If ClimbIndex = 0 Then
                MilClimbOutput = Mil0Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The corner values here are 0 and 0 at ClimbIndex 0, and 0.48 and 0.55 at
                ' ClimbIndex 0.5. At each grid point the DragIndex 50 value is passed before the
                ' DragIndex 100 value.
                MilClimbOutput = Interpolate(0, 0.5, ClimbIndex, Mil0Array(0), Mil50Array(0), Mil0Array(1), Mil50Array(1), Slope)
            ElseIf ClimbIndex = 0.5 Then
                ' For DragIndex 75 (Slope 0.5): 0.48 + (0.55 - 0.48) * 0.5 = 0.515.
                MilClimbOutput = Mil0Array(1) + ((Mil50Array(1) - Mil0Array(1)) * Slope)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                MilClimbOutput = Interpolate(0.5, 0.5, ClimbIndex, Mil0Array(1), Mil50Array(1), Mil0Array(2), Mil50Array(2), Slope)
            ElseIf ClimbIndex = 1 Then
                ' For DragIndex 60 (Slope 0.2): 0.97 + (1.1 - 0.97) * 0.2 = 0.996.
                MilClimbOutput = Mil0Array(2) + ((Mil50Array(2) - Mil0Array(2)) * Slope)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                MilClimbOutput = Interpolate(1, 0.5, ClimbIndex, Mil0Array(2), Mil50Array(2), Mil0Array(3), Mil50Array(3), Slope)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil0Array(3) + ((Mil50Array(3) - Mil0Array(3)) * Slope)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                MilClimbOutput = Interpolate(1.5, 0.5, ClimbIndex, Mil0Array(3), Mil50Array(3), Mil0Array(4), Mil50Array(4), Slope)
            ElseIf ClimbIndex = 2 Then
                ' For DragIndex 90 (Slope 0.8): 2.09 + (2.5 - 2.09) * 0.8 = 2.418.
                MilClimbOutput = Mil0Array(4) + ((Mil50Array(4) - Mil0Array(4)) * Slope)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                MilClimbOutput = Interpolate(2, 0.5, ClimbIndex, Mil0Array(4), Mil50Array(4), Mil0Array(5), Mil50Array(5), Slope)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil0Array(5) + ((Mil50Array(5) - Mil0Array(5)) * Slope)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                MilClimbOutput = Interpolate(2.5, 0.5, ClimbIndex, Mil0Array(5), Mil50Array(5), Mil0Array(6), Mil50Array(6), Slope)
            ElseIf ClimbIndex = 3 Then
                ' For DragIndex 75 (Slope 0.5): 3.16 + (3.8 - 3.16) * 0.5 = 3.48.
                MilClimbOutput = Mil0Array(6) + ((Mil50Array(6) - Mil0Array(6)) * Slope)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                MilClimbOutput = Interpolate(3, 0.5, ClimbIndex, Mil0Array(6), Mil50Array(6), Mil0Array(7), Mil50Array(7), Slope)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil0Array(7) + ((Mil50Array(7) - Mil0Array(7)) * Slope)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                MilClimbOutput = Interpolate(3.5, 0.5, ClimbIndex, Mil0Array(7), Mil50Array(7), Mil0Array(8), Mil50Array(8), Slope)
            ElseIf ClimbIndex = 4 Then
                ' For DragIndex 60 (Slope 0.2): 4.3 + (5.25 - 4.3) * 0.2 = 4.49.
                MilClimbOutput = Mil0Array(8) + ((Mil50Array(8) - Mil0Array(8)) * Slope)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                MilClimbOutput = Interpolate(4, 0.5, ClimbIndex, Mil0Array(8), Mil50Array(8), Mil0Array(9), Mil50Array(9), Slope)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil0Array(9) + ((Mil50Array(9) - Mil0Array(9)) * Slope)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                MilClimbOutput = Interpolate(4.5, 0.5, ClimbIndex, Mil0Array(9), Mil50Array(9), Mil0Array(10), Mil50Array(10), Slope)
            ElseIf ClimbIndex = 5 Then
                ' For DragIndex 70 (Slope 0.4): 5.6 + (7 - 5.6) * 0.4 = 6.16.
                MilClimbOutput = Mil0Array(10) + ((Mil50Array(10) - Mil0Array(10)) * Slope)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                MilClimbOutput = Interpolate(5, 0.5, ClimbIndex, Mil0Array(10), Mil50Array(10), Mil0Array(11), Mil50Array(11), Slope)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil0Array(11) + ((Mil50Array(11) - Mil0Array(11)) * Slope)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                MilClimbOutput = Interpolate(5.5, 0.5, ClimbIndex, Mil0Array(11), Mil50Array(11), Mil0Array(12), Mil50Array(12), Slope)
            ElseIf ClimbIndex = 6 Then
                ' For DragIndex 85 (Slope 0.7): 7.02 + (9 - 7.02) * 0.7 = 8.406.
                MilClimbOutput = Mil0Array(12) + ((Mil50Array(12) - Mil0Array(12)) * Slope)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                MilClimbOutput = Interpolate(6, 0.5, ClimbIndex, Mil0Array(12), Mil50Array(12), Mil0Array(13), Mil50Array(13), Slope)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil0Array(13) + ((Mil50Array(13) - Mil0Array(13)) * Slope)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                MilClimbOutput = Interpolate(6.5, 0.5, ClimbIndex, Mil0Array(13), Mil50Array(13), Mil0Array(14), Mil50Array(14), Slope)
            ElseIf ClimbIndex = 7 Then
                ' For DragIndex 55 (Slope 0.1): 8.94 + (12 - 8.94) * 0.1 = 9.246.
                MilClimbOutput = Mil0Array(14) + ((Mil50Array(14) - Mil0Array(14)) * Slope)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                MilClimbOutput = Interpolate(7, 0.5, ClimbIndex, Mil0Array(14), Mil50Array(14), Mil0Array(15), Mil50Array(15), Slope)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil0Array(15) + ((Mil50Array(15) - Mil0Array(15)) * Slope)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                MilClimbOutput = Interpolate(7.5, 0.5, ClimbIndex, Mil0Array(15), Mil50Array(15), Mil0Array(16), Mil50Array(16), Slope)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil0Array(16) + ((Mil50Array(16) - Mil0Array(16)) * Slope)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                MilClimbOutput = Interpolate(8, 0.5, ClimbIndex, Mil0Array(16), Mil50Array(16), Mil0Array(17), Mil50Array(17), Slope)
            ElseIf ClimbIndex = 8.5 Then
                ' For DragIndex 75 (Slope 0.5): 13.07 + (19 - 13.07) * 0.5 = 16.035. At this grid
                ' point the DragIndex 100 column has already gone flat, while the DragIndex 50
                ' column still climbs.
                MilClimbOutput = Mil0Array(17) + ((Mil50Array(17) - Mil0Array(17)) * Slope)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                MilClimbOutput = Interpolate(8.5, 0.5, ClimbIndex, Mil0Array(17), Mil50Array(17), Mil0Array(18), Mil50Array(18), Slope)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil0Array(18) + ((Mil50Array(18) - Mil0Array(18)) * Slope)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                MilClimbOutput = Interpolate(9, 0.5, ClimbIndex, Mil0Array(18), Mil50Array(18), Mil0Array(19), Mil50Array(19), Slope)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil0Array(19) + ((Mil50Array(19) - Mil0Array(19)) * Slope)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                MilClimbOutput = Interpolate(9.5, 0.5, ClimbIndex, Mil0Array(19), Mil50Array(19), Mil0Array(20), Mil50Array(20), Slope)
            ElseIf ClimbIndex = 10 Then
                ' For DragIndex 80 (Slope 0.6): 18.2 + (19 - 18.2) * 0.6 = 18.68.
                MilClimbOutput = Mil0Array(20) + ((Mil50Array(20) - Mil0Array(20)) * Slope)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                MilClimbOutput = Interpolate(10, 0.5, ClimbIndex, Mil0Array(20), Mil50Array(20), Mil0Array(21), Mil50Array(21), Slope)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil0Array(21) + ((Mil50Array(21) - Mil0Array(21)) * Slope)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                MilClimbOutput = Interpolate(10.5, 0.5, ClimbIndex, Mil0Array(21), Mil50Array(21), Mil0Array(22), Mil50Array(22), Slope)
            ElseIf ClimbIndex = 11 Then
                ' Here the DragIndex 100 value, 19, is below the DragIndex 50 value, 19.91, so a
                ' larger Slope lowers the result. DragIndex 75 gives 19.91 + (19 - 19.91) * 0.5 =
                ' 19.455. The same holds at every grid point from ClimbIndex 10.5 to 13.
                MilClimbOutput = Mil0Array(22) + ((Mil50Array(22) - Mil0Array(22)) * Slope)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                MilClimbOutput = Interpolate(11, 0.5, ClimbIndex, Mil0Array(22), Mil50Array(22), Mil0Array(23), Mil50Array(23), Slope)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil0Array(23) + ((Mil50Array(23) - Mil0Array(23)) * Slope)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                MilClimbOutput = Interpolate(11.5, 0.5, ClimbIndex, Mil0Array(23), Mil50Array(23), Mil0Array(24), Mil50Array(24), Slope)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil0Array(24) + ((Mil50Array(24) - Mil0Array(24)) * Slope)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                MilClimbOutput = Interpolate(12, 0.5, ClimbIndex, Mil0Array(24), Mil50Array(24), Mil0Array(25), Mil50Array(25), Slope)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil0Array(25) + ((Mil50Array(25) - Mil0Array(25)) * Slope)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                MilClimbOutput = Interpolate(12.5, 0.5, ClimbIndex, Mil0Array(25), Mil50Array(25), Mil0Array(26), Mil50Array(26), Slope)
            ElseIf ClimbIndex = 13 Then
                ' For DragIndex 60 (Slope 0.2): 19.91 + (19 - 19.91) * 0.2 = 19.728.
                MilClimbOutput = Mil0Array(26) + ((Mil50Array(26) - Mil0Array(26)) * Slope)
            End If
        ElseIf DragIndex = 100 Then
            ' This block repeats the 61-branch ladder of the DragIndex 0 block, with Mil50Array in
            ' place of MinutesArray. Each grid point ClimbIndex c still reads index 2c.
            If ClimbIndex = 0 Then
                ' Exactly on the DragIndex 100 column, Mil50Array is read alone.
                MilClimbOutput = Mil50Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Diff = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.2: Diff = 0.4, so 0 + (0.55 - 0) * 0.4 = 0.22.
                MilClimbOutput = Mil50Array(0) - ((Mil50Array(0) - Mil50Array(1)) * Diff)
            ElseIf ClimbIndex = 0.5 Then
                MilClimbOutput = Mil50Array(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Diff = (ClimbIndex - 0.5) / 0.5
                MilClimbOutput = Mil50Array(1) - ((Mil50Array(1) - Mil50Array(2)) * Diff)
            ElseIf ClimbIndex = 1 Then
                MilClimbOutput = Mil50Array(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Diff = (ClimbIndex - 1) / 0.5
                ' For ClimbIndex 1.25: Diff = 0.5, so 1.1 + (1.8 - 1.1) * 0.5 = 1.45.
                MilClimbOutput = Mil50Array(2) - ((Mil50Array(2) - Mil50Array(3)) * Diff)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil50Array(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Diff = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.9: Diff = 0.8, so 1.8 + (2.5 - 1.8) * 0.8 = 2.36.
                MilClimbOutput = Mil50Array(3) - ((Mil50Array(3) - Mil50Array(4)) * Diff)
            ElseIf ClimbIndex = 2 Then
                MilClimbOutput = Mil50Array(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Diff = (ClimbIndex - 2) / 0.5
                MilClimbOutput = Mil50Array(4) - ((Mil50Array(4) - Mil50Array(5)) * Diff)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil50Array(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Diff = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.9: Diff = 0.8, so 3.15 + (3.8 - 3.15) * 0.8 = 3.67.
                MilClimbOutput = Mil50Array(5) - ((Mil50Array(5) - Mil50Array(6)) * Diff)
            ElseIf ClimbIndex = 3 Then
                MilClimbOutput = Mil50Array(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Diff = (ClimbIndex - 3) / 0.5
                MilClimbOutput = Mil50Array(6) - ((Mil50Array(6) - Mil50Array(7)) * Diff)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil50Array(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Diff = (ClimbIndex - 3.5) / 0.5
                MilClimbOutput = Mil50Array(7) - ((Mil50Array(7) - Mil50Array(8)) * Diff)
            ElseIf ClimbIndex = 4 Then
                MilClimbOutput = Mil50Array(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Diff = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.1: Diff = 0.2, so 5.25 + (6.13 - 5.25) * 0.2 = 5.426.
                MilClimbOutput = Mil50Array(8) - ((Mil50Array(8) - Mil50Array(9)) * Diff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil50Array(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Diff = (ClimbIndex - 4.5) / 0.5
                MilClimbOutput = Mil50Array(9) - ((Mil50Array(9) - Mil50Array(10)) * Diff)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 reads index 10, 7. That is 1.4 more than the 5.6 at DragIndex 50
                ' and 2.3 less than the 9.3 at DragIndex 150.
                MilClimbOutput = Mil50Array(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Diff = (ClimbIndex - 5) / 0.5
                MilClimbOutput = Mil50Array(10) - ((Mil50Array(10) - Mil50Array(11)) * Diff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil50Array(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Diff = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.75: Diff = 0.5, so 8 + (9 - 8) * 0.5 = 8.5.
                MilClimbOutput = Mil50Array(11) - ((Mil50Array(11) - Mil50Array(12)) * Diff)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = Mil50Array(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Diff = (ClimbIndex - 6) / 0.5
                MilClimbOutput = Mil50Array(12) - ((Mil50Array(12) - Mil50Array(13)) * Diff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil50Array(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Diff = (ClimbIndex - 6.5) / 0.5
                ' For ClimbIndex 6.7: Diff = 0.4, so 10.5 + (12 - 10.5) * 0.4 = 11.1.
                MilClimbOutput = Mil50Array(13) - ((Mil50Array(13) - Mil50Array(14)) * Diff)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil50Array(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Diff = (ClimbIndex - 7) / 0.5
                MilClimbOutput = Mil50Array(14) - ((Mil50Array(14) - Mil50Array(15)) * Diff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil50Array(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Diff = (ClimbIndex - 7.5) / 0.5
                ' For ClimbIndex 7.6: Diff = 0.2, so 14 + (16 - 14) * 0.2 = 14.4.
                MilClimbOutput = Mil50Array(15) - ((Mil50Array(15) - Mil50Array(16)) * Diff)
            ElseIf ClimbIndex = 8 Then
                ' ClimbIndex 8 reads index 16, 16, the last value before this column jumps to its
                ' flat 19.
                MilClimbOutput = Mil50Array(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Diff = (ClimbIndex - 8) / 0.5
                ' For ClimbIndex 8.2: Diff = 0.4, so 16 + (19 - 16) * 0.4 = 17.2. This falls
                ' inside the widest step of this column.
                MilClimbOutput = Mil50Array(16) - ((Mil50Array(16) - Mil50Array(17)) * Diff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil50Array(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Diff = (ClimbIndex - 8.5) / 0.5
                ' Both ends of this cell are 19, so ClimbIndex 8.5 to 9 returns 19 at DragIndex
                ' 100.
                MilClimbOutput = Mil50Array(17) - ((Mil50Array(17) - Mil50Array(18)) * Diff)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil50Array(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Diff = (ClimbIndex - 9) / 0.5
                MilClimbOutput = Mil50Array(18) - ((Mil50Array(18) - Mil50Array(19)) * Diff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil50Array(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Diff = (ClimbIndex - 9.5) / 0.5
                MilClimbOutput = Mil50Array(19) - ((Mil50Array(19) - Mil50Array(20)) * Diff)
            ElseIf ClimbIndex = 10 Then
                MilClimbOutput = Mil50Array(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Diff = (ClimbIndex - 10) / 0.5
                MilClimbOutput = Mil50Array(20) - ((Mil50Array(20) - Mil50Array(21)) * Diff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil50Array(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Diff = (ClimbIndex - 10.5) / 0.5
                MilClimbOutput = Mil50Array(21) - ((Mil50Array(21) - Mil50Array(22)) * Diff)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil50Array(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Diff = (ClimbIndex - 11) / 0.5
                MilClimbOutput = Mil50Array(22) - ((Mil50Array(22) - Mil50Array(23)) * Diff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil50Array(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Diff = (ClimbIndex - 11.5) / 0.5
                MilClimbOutput = Mil50Array(23) - ((Mil50Array(23) - Mil50Array(24)) * Diff)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil50Array(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Diff = (ClimbIndex - 12) / 0.5
                MilClimbOutput = Mil50Array(24) - ((Mil50Array(24) - Mil50Array(25)) * Diff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil50Array(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Diff = (ClimbIndex - 12.5) / 0.5
                MilClimbOutput = Mil50Array(25) - ((Mil50Array(25) - Mil50Array(26)) * Diff)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil50Array(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Diff = (ClimbIndex - 13) / 0.5
                MilClimbOutput = Mil50Array(26) - ((Mil50Array(26) - Mil50Array(27)) * Diff)
            ElseIf ClimbIndex = 13.5 Then
                MilClimbOutput = Mil50Array(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Diff = (ClimbIndex - 13.5) / 0.5
                MilClimbOutput = Mil50Array(27) - ((Mil50Array(27) - Mil50Array(28)) * Diff)
            ElseIf ClimbIndex = 14 Then
                MilClimbOutput = Mil50Array(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Diff = (ClimbIndex - 14) / 0.5
                MilClimbOutput = Mil50Array(28) - ((Mil50Array(28) - Mil50Array(29)) * Diff)
            ElseIf ClimbIndex = 14.5 Then
                MilClimbOutput = Mil50Array(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Diff = (ClimbIndex - 14.5) / 0.5
                MilClimbOutput = Mil50Array(29) - ((Mil50Array(29) - Mil50Array(30)) * Diff)
            ElseIf ClimbIndex = 15 Then
                MilClimbOutput = Mil50Array(30)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Fraction of the way from the DragIndex 100 column (Mil50Array) to the DragIndex 150
            ' column (Mil100Array). DragIndex 130 gives 0.6.
            Slope = (DragIndex - 100) / 50
            If ClimbIndex = 0 Then
                MilClimbOutput = Mil50Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The corner values here are 0 and 0 at ClimbIndex 0, and 0.55 and 0.65 at
                ' ClimbIndex 0.5. Mil50Array is passed first, as the lower-drag column.
                MilClimbOutput = Interpolate(0, 0.5, ClimbIndex, Mil50Array(0), Mil100Array(0), Mil50Array(1), Mil100Array(1), Slope)
            ElseIf ClimbIndex = 0.5 Then
                ' For DragIndex 130 (Slope 0.6): 0.55 + (0.65 - 0.55) * 0.6 = 0.61.
                MilClimbOutput = Mil50Array(1) + ((Mil100Array(1) - Mil50Array(1)) * Slope)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                MilClimbOutput = Interpolate(0.5, 0.5, ClimbIndex, Mil50Array(1), Mil100Array(1), Mil50Array(2), Mil100Array(2), Slope)
            ElseIf ClimbIndex = 1 Then
                ' For DragIndex 110 (Slope 0.2): 1.1 + (1.3 - 1.1) * 0.2 = 1.14.
                MilClimbOutput = Mil50Array(2) + ((Mil100Array(2) - Mil50Array(2)) * Slope)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                MilClimbOutput = Interpolate(1, 0.5, ClimbIndex, Mil50Array(2), Mil100Array(2), Mil50Array(3), Mil100Array(3), Slope)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil50Array(3) + ((Mil100Array(3) - Mil50Array(3)) * Slope)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                MilClimbOutput = Interpolate(1.5, 0.5, ClimbIndex, Mil50Array(3), Mil100Array(3), Mil50Array(4), Mil100Array(4), Slope)
            ElseIf ClimbIndex = 2 Then
                ' For DragIndex 140 (Slope 0.8): 2.5 + (2.75 - 2.5) * 0.8 = 2.7.
                MilClimbOutput = Mil50Array(4) + ((Mil100Array(4) - Mil50Array(4)) * Slope)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                MilClimbOutput = Interpolate(2, 0.5, ClimbIndex, Mil50Array(4), Mil100Array(4), Mil50Array(5), Mil100Array(5), Slope)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil50Array(5) + ((Mil100Array(5) - Mil50Array(5)) * Slope)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                MilClimbOutput = Interpolate(2.5, 0.5, ClimbIndex, Mil50Array(5), Mil100Array(5), Mil50Array(6), Mil100Array(6), Slope)
            ElseIf ClimbIndex = 3 Then
                ' For DragIndex 125 (Slope 0.5): 3.8 + (4.4 - 3.8) * 0.5 = 4.1.
                MilClimbOutput = Mil50Array(6) + ((Mil100Array(6) - Mil50Array(6)) * Slope)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                MilClimbOutput = Interpolate(3, 0.5, ClimbIndex, Mil50Array(6), Mil100Array(6), Mil50Array(7), Mil100Array(7), Slope)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil50Array(7) + ((Mil100Array(7) - Mil50Array(7)) * Slope)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                MilClimbOutput = Interpolate(3.5, 0.5, ClimbIndex, Mil50Array(7), Mil100Array(7), Mil50Array(8), Mil100Array(8), Slope)
            ElseIf ClimbIndex = 4 Then
                ' For DragIndex 120 (Slope 0.4): 5.25 + (6.53 - 5.25) * 0.4 = 5.762.
                MilClimbOutput = Mil50Array(8) + ((Mil100Array(8) - Mil50Array(8)) * Slope)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                MilClimbOutput = Interpolate(4, 0.5, ClimbIndex, Mil50Array(8), Mil100Array(8), Mil50Array(9), Mil100Array(9), Slope)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil50Array(9) + ((Mil100Array(9) - Mil50Array(9)) * Slope)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                MilClimbOutput = Interpolate(4.5, 0.5, ClimbIndex, Mil50Array(9), Mil100Array(9), Mil50Array(10), Mil100Array(10), Slope)
            ElseIf ClimbIndex = 5 Then
                ' For DragIndex 130 (Slope 0.6): 7 + (9.3 - 7) * 0.6 = 8.38.
                MilClimbOutput = Mil50Array(10) + ((Mil100Array(10) - Mil50Array(10)) * Slope)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                MilClimbOutput = Interpolate(5, 0.5, ClimbIndex, Mil50Array(10), Mil100Array(10), Mil50Array(11), Mil100Array(11), Slope)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil50Array(11) + ((Mil100Array(11) - Mil50Array(11)) * Slope)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                MilClimbOutput = Interpolate(5.5, 0.5, ClimbIndex, Mil50Array(11), Mil100Array(11), Mil50Array(12), Mil100Array(12), Slope)
            ElseIf ClimbIndex = 6 Then
                ' For DragIndex 145 (Slope 0.9): 9 + (13.75 - 9) * 0.9 = 13.275.
                MilClimbOutput = Mil50Array(12) + ((Mil100Array(12) - Mil50Array(12)) * Slope)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                MilClimbOutput = Interpolate(6, 0.5, ClimbIndex, Mil50Array(12), Mil100Array(12), Mil50Array(13), Mil100Array(13), Slope)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil50Array(13) + ((Mil100Array(13) - Mil50Array(13)) * Slope)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                MilClimbOutput = Interpolate(6.5, 0.5, ClimbIndex, Mil50Array(13), Mil100Array(13), Mil50Array(14), Mil100Array(14), Slope)
            ElseIf ClimbIndex = 7 Then
                ' For DragIndex 110 (Slope 0.2): 12 + (18.2 - 12) * 0.2 = 13.24.
                MilClimbOutput = Mil50Array(14) + ((Mil100Array(14) - Mil50Array(14)) * Slope)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                MilClimbOutput = Interpolate(7, 0.5, ClimbIndex, Mil50Array(14), Mil100Array(14), Mil50Array(15), Mil100Array(15), Slope)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil50Array(15) + ((Mil100Array(15) - Mil50Array(15)) * Slope)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ' The corner values here are 14 and 18.2 at ClimbIndex 7.5, and 16 and 18.2 at
                ' ClimbIndex 8. The higher-drag column is already flat across this cell.
                MilClimbOutput = Interpolate(7.5, 0.5, ClimbIndex, Mil50Array(15), Mil100Array(15), Mil50Array(16), Mil100Array(16), Slope)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil50Array(16) + ((Mil100Array(16) - Mil50Array(16)) * Slope)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                MilClimbOutput = Interpolate(8, 0.5, ClimbIndex, Mil50Array(16), Mil100Array(16), Mil50Array(17), Mil100Array(17), Slope)
            ElseIf ClimbIndex = 8.5 Then
                ' From here both columns are flat, at 19 and 18.2, so the higher-drag column holds
                ' the lower value. DragIndex 120 (Slope 0.4) gives 19 + (18.2 - 19) * 0.4 = 18.68.
                MilClimbOutput = Mil50Array(17) + ((Mil100Array(17) - Mil50Array(17)) * Slope)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                MilClimbOutput = Interpolate(8.5, 0.5, ClimbIndex, Mil50Array(17), Mil100Array(17), Mil50Array(18), Mil100Array(18), Slope)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil50Array(18) + ((Mil100Array(18) - Mil50Array(18)) * Slope)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                MilClimbOutput = Interpolate(9, 0.5, ClimbIndex, Mil50Array(18), Mil100Array(18), Mil50Array(19), Mil100Array(19), Slope)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil50Array(19) + ((Mil100Array(19) - Mil50Array(19)) * Slope)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                MilClimbOutput = Interpolate(9.5, 0.5, ClimbIndex, Mil50Array(19), Mil100Array(19), Mil50Array(20), Mil100Array(20), Slope)
            ElseIf ClimbIndex = 10 Then
                ' For DragIndex 125 (Slope 0.5): 19 + (18.2 - 19) * 0.5 = 18.6.
                MilClimbOutput = Mil50Array(20) + ((Mil100Array(20) - Mil50Array(20)) * Slope)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                MilClimbOutput = Interpolate(10, 0.5, ClimbIndex, Mil50Array(20), Mil100Array(20), Mil50Array(21), Mil100Array(21), Slope)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil50Array(21) + ((Mil100Array(21) - Mil50Array(21)) * Slope)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                MilClimbOutput = Interpolate(10.5, 0.5, ClimbIndex, Mil50Array(21), Mil100Array(21), Mil50Array(22), Mil100Array(22), Slope)
            ElseIf ClimbIndex = 11 Then
                ' Every grid-point branch from ClimbIndex 8.5 to 13 returns 19 - 0.8 * Slope,
                ' because both columns hold the same values across that span. DragIndex 140 gives
                ' 19 - 0.64 = 18.36.
                MilClimbOutput = Mil50Array(22) + ((Mil100Array(22) - Mil50Array(22)) * Slope)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                MilClimbOutput = Interpolate(11, 0.5, ClimbIndex, Mil50Array(22), Mil100Array(22), Mil50Array(23), Mil100Array(23), Slope)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil50Array(23) + ((Mil100Array(23) - Mil50Array(23)) * Slope)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                MilClimbOutput = Interpolate(11.5, 0.5, ClimbIndex, Mil50Array(23), Mil100Array(23), Mil50Array(24), Mil100Array(24), Slope)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil50Array(24) + ((Mil100Array(24) - Mil50Array(24)) * Slope)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                MilClimbOutput = Interpolate(12, 0.5, ClimbIndex, Mil50Array(24), Mil100Array(24), Mil50Array(25), Mil100Array(25), Slope)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil50Array(25) + ((Mil100Array(25) - Mil50Array(25)) * Slope)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                MilClimbOutput = Interpolate(12.5, 0.5, ClimbIndex, Mil50Array(25), Mil100Array(25), Mil50Array(26), Mil100Array(26), Slope)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil50Array(26) + ((Mil100Array(26) - Mil50Array(26)) * Slope)
            End If
        ElseIf DragIndex = 150 Then
            If ClimbIndex = 0 Then
                ' Exactly on the DragIndex 150 column, Mil100Array is read alone.
                MilClimbOutput = Mil100Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Diff = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.1: Diff = 0.2, so 0 + (0.65 - 0) * 0.2 = 0.13.
                MilClimbOutput = Mil100Array(0) - ((Mil100Array(0) - Mil100Array(1)) * Diff)
            ElseIf ClimbIndex = 0.5 Then
                MilClimbOutput = Mil100Array(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Diff = (ClimbIndex - 0.5) / 0.5
                MilClimbOutput = Mil100Array(1) - ((Mil100Array(1) - Mil100Array(2)) * Diff)
            ElseIf ClimbIndex = 1 Then
                MilClimbOutput = Mil100Array(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Diff = (ClimbIndex - 1) / 0.5
                ' For ClimbIndex 1.4: Diff = 0.8, so 1.3 + (2.03 - 1.3) * 0.8 = 1.884.
                MilClimbOutput = Mil100Array(2) - ((Mil100Array(2) - Mil100Array(3)) * Diff)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil100Array(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Diff = (ClimbIndex - 1.5) / 0.5
                MilClimbOutput = Mil100Array(3) - ((Mil100Array(3) - Mil100Array(4)) * Diff)
            ElseIf ClimbIndex = 2 Then
                MilClimbOutput = Mil100Array(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Diff = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.2: Diff = 0.4, so 2.75 + (3.58 - 2.75) * 0.4 = 3.082.
                MilClimbOutput = Mil100Array(4) - ((Mil100Array(4) - Mil100Array(5)) * Diff)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil100Array(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Diff = (ClimbIndex - 2.5) / 0.5
                MilClimbOutput = Mil100Array(5) - ((Mil100Array(5) - Mil100Array(6)) * Diff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 reads index 6, 4.4, against 3.8 at DragIndex 100 and 5 at DragIndex
                ' 200. The chart grows by about 0.6 per 50 of drag at this grid point.
                MilClimbOutput = Mil100Array(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Diff = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25: Diff = 0.5, so 4.4 + (5.46 - 4.4) * 0.5 = 4.93.
                MilClimbOutput = Mil100Array(6) - ((Mil100Array(6) - Mil100Array(7)) * Diff)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil100Array(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Diff = (ClimbIndex - 3.5) / 0.5
                MilClimbOutput = Mil100Array(7) - ((Mil100Array(7) - Mil100Array(8)) * Diff)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 reads index 8, 6.53, against 5.25 at DragIndex 100 and 7.8 at
                ' DragIndex 200.
                MilClimbOutput = Mil100Array(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Diff = (ClimbIndex - 4) / 0.5
                MilClimbOutput = Mil100Array(8) - ((Mil100Array(8) - Mil100Array(9)) * Diff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil100Array(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Diff = (ClimbIndex - 4.5) / 0.5
                ' For ClimbIndex 4.6: Diff = 0.2, so 7.91 + (9.3 - 7.91) * 0.2 = 8.188.
                MilClimbOutput = Mil100Array(9) - ((Mil100Array(9) - Mil100Array(10)) * Diff)
            ElseIf ClimbIndex = 5 Then
                MilClimbOutput = Mil100Array(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Diff = (ClimbIndex - 5) / 0.5
                MilClimbOutput = Mil100Array(10) - ((Mil100Array(10) - Mil100Array(11)) * Diff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil100Array(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Diff = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.9: Diff = 0.8, so 11.53 + (13.75 - 11.53) * 0.8 = 13.306.
                MilClimbOutput = Mil100Array(11) - ((Mil100Array(11) - Mil100Array(12)) * Diff)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = Mil100Array(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Diff = (ClimbIndex - 6) / 0.5
                MilClimbOutput = Mil100Array(12) - ((Mil100Array(12) - Mil100Array(13)) * Diff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil100Array(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Diff = (ClimbIndex - 6.5) / 0.5
                ' For ClimbIndex 6.8: Diff = 0.6, so 15.98 + (18.2 - 15.98) * 0.6 = 17.312.
                MilClimbOutput = Mil100Array(13) - ((Mil100Array(13) - Mil100Array(14)) * Diff)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil100Array(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Diff = (ClimbIndex - 7) / 0.5
                MilClimbOutput = Mil100Array(14) - ((Mil100Array(14) - Mil100Array(15)) * Diff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil100Array(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Diff = (ClimbIndex - 7.5) / 0.5
                MilClimbOutput = Mil100Array(15) - ((Mil100Array(15) - Mil100Array(16)) * Diff)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil100Array(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Diff = (ClimbIndex - 8) / 0.5
                MilClimbOutput = Mil100Array(16) - ((Mil100Array(16) - Mil100Array(17)) * Diff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil100Array(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Diff = (ClimbIndex - 8.5) / 0.5
                MilClimbOutput = Mil100Array(17) - ((Mil100Array(17) - Mil100Array(18)) * Diff)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil100Array(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Diff = (ClimbIndex - 9) / 0.5
                MilClimbOutput = Mil100Array(18) - ((Mil100Array(18) - Mil100Array(19)) * Diff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil100Array(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Diff = (ClimbIndex - 9.5) / 0.5
                MilClimbOutput = Mil100Array(19) - ((Mil100Array(19) - Mil100Array(20)) * Diff)
            ElseIf ClimbIndex = 10 Then
                MilClimbOutput = Mil100Array(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Diff = (ClimbIndex - 10) / 0.5
                MilClimbOutput = Mil100Array(20) - ((Mil100Array(20) - Mil100Array(21)) * Diff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil100Array(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Diff = (ClimbIndex - 10.5) / 0.5
                MilClimbOutput = Mil100Array(21) - ((Mil100Array(21) - Mil100Array(22)) * Diff)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil100Array(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Diff = (ClimbIndex - 11) / 0.5
                MilClimbOutput = Mil100Array(22) - ((Mil100Array(22) - Mil100Array(23)) * Diff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil100Array(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Diff = (ClimbIndex - 11.5) / 0.5
                MilClimbOutput = Mil100Array(23) - ((Mil100Array(23) - Mil100Array(24)) * Diff)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil100Array(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Diff = (ClimbIndex - 12) / 0.5
                MilClimbOutput = Mil100Array(24) - ((Mil100Array(24) - Mil100Array(25)) * Diff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil100Array(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Diff = (ClimbIndex - 12.5) / 0.5
                MilClimbOutput = Mil100Array(25) - ((Mil100Array(25) - Mil100Array(26)) * Diff)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil100Array(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Diff = (ClimbIndex - 13) / 0.5
                MilClimbOutput = Mil100Array(26) - ((Mil100Array(26) - Mil100Array(27)) * Diff)
            ElseIf ClimbIndex = 13.5 Then
                MilClimbOutput = Mil100Array(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Diff = (ClimbIndex - 13.5) / 0.5
                MilClimbOutput = Mil100Array(27) - ((Mil100Array(27) - Mil100Array(28)) * Diff)
            ElseIf ClimbIndex = 14 Then
                MilClimbOutput = Mil100Array(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Diff = (ClimbIndex - 14) / 0.5
                MilClimbOutput = Mil100Array(28) - ((Mil100Array(28) - Mil100Array(29)) * Diff)
            ElseIf ClimbIndex = 14.5 Then
                MilClimbOutput = Mil100Array(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Diff = (ClimbIndex - 14.5) / 0.5
                MilClimbOutput = Mil100Array(29) - ((Mil100Array(29) - Mil100Array(30)) * Diff)
            ElseIf ClimbIndex = 15 Then
                MilClimbOutput = Mil100Array(30)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Fraction of the way from the DragIndex 150 column (Mil100Array) to the DragIndex 200
            ' column (Mil150Array). DragIndex 175 gives 0.5.
            Slope = (DragIndex - 150) / 50
            If ClimbIndex = 0 Then
                MilClimbOutput = Mil100Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                MilClimbOutput = Interpolate(0, 0.5, ClimbIndex, Mil100Array(0), Mil150Array(0), Mil100Array(1), Mil150Array(1), Slope)
            ElseIf ClimbIndex = 0.5 Then
                ' For DragIndex 160 (Slope 0.2): 0.65 + (0.75 - 0.65) * 0.2 = 0.67.
                MilClimbOutput = Mil100Array(1) + ((Mil150Array(1) - Mil100Array(1)) * Slope)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                MilClimbOutput = Interpolate(0.5, 0.5, ClimbIndex, Mil100Array(1), Mil150Array(1), Mil100Array(2), Mil150Array(2), Slope)
            ElseIf ClimbIndex = 1 Then
                MilClimbOutput = Mil100Array(2) + ((Mil150Array(2) - Mil100Array(2)) * Slope)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                MilClimbOutput = Interpolate(1, 0.5, ClimbIndex, Mil100Array(2), Mil150Array(2), Mil100Array(3), Mil150Array(3), Slope)
            ElseIf ClimbIndex = 1.5 Then
                ' For DragIndex 190 (Slope 0.8): 2.03 + (2.25 - 2.03) * 0.8 = 2.206.
                MilClimbOutput = Mil100Array(3) + ((Mil150Array(3) - Mil100Array(3)) * Slope)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                MilClimbOutput = Interpolate(1.5, 0.5, ClimbIndex, Mil100Array(3), Mil150Array(3), Mil100Array(4), Mil150Array(4), Slope)
            ElseIf ClimbIndex = 2 Then
                ' For DragIndex 175 (Slope 0.5): 2.75 + (3 - 2.75) * 0.5 = 2.875.
                MilClimbOutput = Mil100Array(4) + ((Mil150Array(4) - Mil100Array(4)) * Slope)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                MilClimbOutput = Interpolate(2, 0.5, ClimbIndex, Mil100Array(4), Mil150Array(4), Mil100Array(5), Mil150Array(5), Slope)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil100Array(5) + ((Mil150Array(5) - Mil100Array(5)) * Slope)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                MilClimbOutput = Interpolate(2.5, 0.5, ClimbIndex, Mil100Array(5), Mil150Array(5), Mil100Array(6), Mil150Array(6), Slope)
            ElseIf ClimbIndex = 3 Then
                ' For DragIndex 175 (Slope 0.5): 4.4 + (5 - 4.4) * 0.5 = 4.7.
                MilClimbOutput = Mil100Array(6) + ((Mil150Array(6) - Mil100Array(6)) * Slope)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                MilClimbOutput = Interpolate(3, 0.5, ClimbIndex, Mil100Array(6), Mil150Array(6), Mil100Array(7), Mil150Array(7), Slope)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil100Array(7) + ((Mil150Array(7) - Mil100Array(7)) * Slope)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                MilClimbOutput = Interpolate(3.5, 0.5, ClimbIndex, Mil100Array(7), Mil150Array(7), Mil100Array(8), Mil150Array(8), Slope)
            ElseIf ClimbIndex = 4 Then
                ' For DragIndex 180 (Slope 0.6): 6.53 + (7.8 - 6.53) * 0.6 = 7.292.
                MilClimbOutput = Mil100Array(8) + ((Mil150Array(8) - Mil100Array(8)) * Slope)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                MilClimbOutput = Interpolate(4, 0.5, ClimbIndex, Mil100Array(8), Mil150Array(8), Mil100Array(9), Mil150Array(9), Slope)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil100Array(9) + ((Mil150Array(9) - Mil100Array(9)) * Slope)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                MilClimbOutput = Interpolate(4.5, 0.5, ClimbIndex, Mil100Array(9), Mil150Array(9), Mil100Array(10), Mil150Array(10), Slope)
            ElseIf ClimbIndex = 5 Then
                ' For DragIndex 160 (Slope 0.2): 9.3 + (11.6 - 9.3) * 0.2 = 9.76.
                MilClimbOutput = Mil100Array(10) + ((Mil150Array(10) - Mil100Array(10)) * Slope)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                MilClimbOutput = Interpolate(5, 0.5, ClimbIndex, Mil100Array(10), Mil150Array(10), Mil100Array(11), Mil150Array(11), Slope)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil100Array(11) + ((Mil150Array(11) - Mil100Array(11)) * Slope)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                MilClimbOutput = Interpolate(5.5, 0.5, ClimbIndex, Mil100Array(11), Mil150Array(11), Mil100Array(12), Mil150Array(12), Slope)
            ElseIf ClimbIndex = 6 Then
                ' For DragIndex 170 (Slope 0.4): 13.75 + (18.5 - 13.75) * 0.4 = 15.65. The
                ' DragIndex 200 column is flat from this grid point, while the DragIndex 150
                ' column reaches its flat value only at ClimbIndex 7.
                MilClimbOutput = Mil100Array(12) + ((Mil150Array(12) - Mil100Array(12)) * Slope)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                MilClimbOutput = Interpolate(6, 0.5, ClimbIndex, Mil100Array(12), Mil150Array(12), Mil100Array(13), Mil150Array(13), Slope)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil100Array(13) + ((Mil150Array(13) - Mil100Array(13)) * Slope)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                MilClimbOutput = Interpolate(6.5, 0.5, ClimbIndex, Mil100Array(13), Mil150Array(13), Mil100Array(14), Mil150Array(14), Slope)
            ElseIf ClimbIndex = 7 Then
                ' Both columns are flat from this grid point on, so the result is 18.2 + 0.3 *
                ' Slope. DragIndex 175 gives 18.35.
                MilClimbOutput = Mil100Array(14) + ((Mil150Array(14) - Mil100Array(14)) * Slope)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                MilClimbOutput = Interpolate(7, 0.5, ClimbIndex, Mil100Array(14), Mil150Array(14), Mil100Array(15), Mil150Array(15), Slope)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil100Array(15) + ((Mil150Array(15) - Mil100Array(15)) * Slope)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ' The corner values here are 18.2 and 18.5 at both ClimbIndex 7.5 and ClimbIndex
                ' 8, since both columns are flat across this cell.
                MilClimbOutput = Interpolate(7.5, 0.5, ClimbIndex, Mil100Array(15), Mil150Array(15), Mil100Array(16), Mil150Array(16), Slope)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil100Array(16) + ((Mil150Array(16) - Mil100Array(16)) * Slope)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                MilClimbOutput = Interpolate(8, 0.5, ClimbIndex, Mil100Array(16), Mil150Array(16), Mil100Array(17), Mil150Array(17), Slope)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil100Array(17) + ((Mil150Array(17) - Mil100Array(17)) * Slope)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                MilClimbOutput = Interpolate(8.5, 0.5, ClimbIndex, Mil100Array(17), Mil150Array(17), Mil100Array(18), Mil150Array(18), Slope)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil100Array(18) + ((Mil150Array(18) - Mil100Array(18)) * Slope)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                MilClimbOutput = Interpolate(9, 0.5, ClimbIndex, Mil100Array(18), Mil150Array(18), Mil100Array(19), Mil150Array(19), Slope)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil100Array(19) + ((Mil150Array(19) - Mil100Array(19)) * Slope)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                MilClimbOutput = Interpolate(9.5, 0.5, ClimbIndex, Mil100Array(19), Mil150Array(19), Mil100Array(20), Mil150Array(20), Slope)
            ElseIf ClimbIndex = 10 Then
                ' For DragIndex 190 (Slope 0.8): 18.2 + (18.5 - 18.2) * 0.8 = 18.44.
                MilClimbOutput = Mil100Array(20) + ((Mil150Array(20) - Mil100Array(20)) * Slope)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                MilClimbOutput = Interpolate(10, 0.5, ClimbIndex, Mil100Array(20), Mil150Array(20), Mil100Array(21), Mil150Array(21), Slope)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil100Array(21) + ((Mil150Array(21) - Mil100Array(21)) * Slope)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                MilClimbOutput = Interpolate(10.5, 0.5, ClimbIndex, Mil100Array(21), Mil150Array(21), Mil100Array(22), Mil150Array(22), Slope)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil100Array(22) + ((Mil150Array(22) - Mil100Array(22)) * Slope)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                MilClimbOutput = Interpolate(11, 0.5, ClimbIndex, Mil100Array(22), Mil150Array(22), Mil100Array(23), Mil150Array(23), Slope)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil100Array(23) + ((Mil150Array(23) - Mil100Array(23)) * Slope)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                MilClimbOutput = Interpolate(11.5, 0.5, ClimbIndex, Mil100Array(23), Mil150Array(23), Mil100Array(24), Mil150Array(24), Slope)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil100Array(24) + ((Mil150Array(24) - Mil100Array(24)) * Slope)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                MilClimbOutput = Interpolate(12, 0.5, ClimbIndex, Mil100Array(24), Mil150Array(24), Mil100Array(25), Mil150Array(25), Slope)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil100Array(25) + ((Mil150Array(25) - Mil100Array(25)) * Slope)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                MilClimbOutput = Interpolate(12.5, 0.5, ClimbIndex, Mil100Array(25), Mil150Array(25), Mil100Array(26), Mil150Array(26), Slope)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil100Array(26) + ((Mil150Array(26) - Mil100Array(26)) * Slope)
            End If
        ElseIf DragIndex = 200 Then
            If ClimbIndex = 0 Then
                ' Exactly on the DragIndex 200 column, Mil150Array is read alone.
                MilClimbOutput = Mil150Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Diff = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.3: Diff = 0.6, so 0 + (0.75 - 0) * 0.6 = 0.45.
                MilClimbOutput = Mil150Array(0) - ((Mil150Array(0) - Mil150Array(1)) * Diff)
            ElseIf ClimbIndex = 0.5 Then
                MilClimbOutput = Mil150Array(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Diff = (ClimbIndex - 0.5) / 0.5
                MilClimbOutput = Mil150Array(1) - ((Mil150Array(1) - Mil150Array(2)) * Diff)
            ElseIf ClimbIndex = 1 Then
                MilClimbOutput = Mil150Array(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Diff = (ClimbIndex - 1) / 0.5
                ' For ClimbIndex 1.1: Diff = 0.2, so 1.5 + (2.25 - 1.5) * 0.2 = 1.65.
                MilClimbOutput = Mil150Array(2) - ((Mil150Array(2) - Mil150Array(3)) * Diff)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil150Array(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Diff = (ClimbIndex - 1.5) / 0.5
                MilClimbOutput = Mil150Array(3) - ((Mil150Array(3) - Mil150Array(4)) * Diff)
            ElseIf ClimbIndex = 2 Then
                MilClimbOutput = Mil150Array(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Diff = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.4: Diff = 0.8, so 3 + (4 - 3) * 0.8 = 3.8.
                MilClimbOutput = Mil150Array(4) - ((Mil150Array(4) - Mil150Array(5)) * Diff)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil150Array(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Diff = (ClimbIndex - 2.5) / 0.5
                MilClimbOutput = Mil150Array(5) - ((Mil150Array(5) - Mil150Array(6)) * Diff)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 reads index 6, 5. That is 0.6 above the DragIndex 150 value of 4.4
                ' and 0.5 below the DragIndex 300 value of 5.5.
                MilClimbOutput = Mil150Array(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Diff = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.3: Diff = 0.6, so 5 + (6.4 - 5) * 0.6 = 5.84.
                MilClimbOutput = Mil150Array(6) - ((Mil150Array(6) - Mil150Array(7)) * Diff)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil150Array(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Diff = (ClimbIndex - 3.5) / 0.5
                MilClimbOutput = Mil150Array(7) - ((Mil150Array(7) - Mil150Array(8)) * Diff)
            ElseIf ClimbIndex = 4 Then
                MilClimbOutput = Mil150Array(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Diff = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.25: Diff = 0.5, so 7.8 + (9.7 - 7.8) * 0.5 = 8.75.
                MilClimbOutput = Mil150Array(8) - ((Mil150Array(8) - Mil150Array(9)) * Diff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil150Array(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Diff = (ClimbIndex - 4.5) / 0.5
                MilClimbOutput = Mil150Array(9) - ((Mil150Array(9) - Mil150Array(10)) * Diff)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 reads index 10, 11.6. At the same point the DragIndex 300 column
                ' already reads its flat 20.
                MilClimbOutput = Mil150Array(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Diff = (ClimbIndex - 5) / 0.5
                ' For ClimbIndex 5.1: Diff = 0.2, so 11.6 + (14.5 - 11.6) * 0.2 = 12.18.
                MilClimbOutput = Mil150Array(10) - ((Mil150Array(10) - Mil150Array(11)) * Diff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil150Array(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Diff = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.6: Diff = 0.2, so 14.5 + (18.5 - 14.5) * 0.2 = 15.3.
                MilClimbOutput = Mil150Array(11) - ((Mil150Array(11) - Mil150Array(12)) * Diff)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = Mil150Array(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Diff = (ClimbIndex - 6) / 0.5
                MilClimbOutput = Mil150Array(12) - ((Mil150Array(12) - Mil150Array(13)) * Diff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil150Array(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Diff = (ClimbIndex - 6.5) / 0.5
                MilClimbOutput = Mil150Array(13) - ((Mil150Array(13) - Mil150Array(14)) * Diff)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil150Array(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Diff = (ClimbIndex - 7) / 0.5
                MilClimbOutput = Mil150Array(14) - ((Mil150Array(14) - Mil150Array(15)) * Diff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil150Array(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Diff = (ClimbIndex - 7.5) / 0.5
                MilClimbOutput = Mil150Array(15) - ((Mil150Array(15) - Mil150Array(16)) * Diff)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil150Array(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Diff = (ClimbIndex - 8) / 0.5
                MilClimbOutput = Mil150Array(16) - ((Mil150Array(16) - Mil150Array(17)) * Diff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil150Array(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Diff = (ClimbIndex - 8.5) / 0.5
                MilClimbOutput = Mil150Array(17) - ((Mil150Array(17) - Mil150Array(18)) * Diff)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil150Array(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Diff = (ClimbIndex - 9) / 0.5
                MilClimbOutput = Mil150Array(18) - ((Mil150Array(18) - Mil150Array(19)) * Diff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil150Array(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Diff = (ClimbIndex - 9.5) / 0.5
                MilClimbOutput = Mil150Array(19) - ((Mil150Array(19) - Mil150Array(20)) * Diff)
            ElseIf ClimbIndex = 10 Then
                MilClimbOutput = Mil150Array(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Diff = (ClimbIndex - 10) / 0.5
                MilClimbOutput = Mil150Array(20) - ((Mil150Array(20) - Mil150Array(21)) * Diff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil150Array(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Diff = (ClimbIndex - 10.5) / 0.5
                MilClimbOutput = Mil150Array(21) - ((Mil150Array(21) - Mil150Array(22)) * Diff)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil150Array(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Diff = (ClimbIndex - 11) / 0.5
                MilClimbOutput = Mil150Array(22) - ((Mil150Array(22) - Mil150Array(23)) * Diff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil150Array(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Diff = (ClimbIndex - 11.5) / 0.5
                MilClimbOutput = Mil150Array(23) - ((Mil150Array(23) - Mil150Array(24)) * Diff)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil150Array(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Diff = (ClimbIndex - 12) / 0.5
                MilClimbOutput = Mil150Array(24) - ((Mil150Array(24) - Mil150Array(25)) * Diff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil150Array(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Diff = (ClimbIndex - 12.5) / 0.5
                MilClimbOutput = Mil150Array(25) - ((Mil150Array(25) - Mil150Array(26)) * Diff)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil150Array(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Diff = (ClimbIndex - 13) / 0.5
                MilClimbOutput = Mil150Array(26) - ((Mil150Array(26) - Mil150Array(27)) * Diff)
            ElseIf ClimbIndex = 13.5 Then
                MilClimbOutput = Mil150Array(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Diff = (ClimbIndex - 13.5) / 0.5
                MilClimbOutput = Mil150Array(27) - ((Mil150Array(27) - Mil150Array(28)) * Diff)
            ElseIf ClimbIndex = 14 Then
                MilClimbOutput = Mil150Array(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Diff = (ClimbIndex - 14) / 0.5
                MilClimbOutput = Mil150Array(28) - ((Mil150Array(28) - Mil150Array(29)) * Diff)
            ElseIf ClimbIndex = 14.5 Then
                MilClimbOutput = Mil150Array(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Diff = (ClimbIndex - 14.5) / 0.5
                MilClimbOutput = Mil150Array(29) - ((Mil150Array(29) - Mil150Array(30)) * Diff)
            ElseIf ClimbIndex = 15 Then
                MilClimbOutput = Mil150Array(30)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' From here the columns are 100 apart, so the divisor is 100 and Slope still runs from
            ' 0 to 1. DragIndex 250 gives 0.5. A divisor of 50 would let Slope reach 2.
            Slope = (DragIndex - 200) / 100
            If ClimbIndex = 0 Then
                MilClimbOutput = Mil150Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The corner values here are 0 and 0 at ClimbIndex 0, and 0.75 and 0.85 at
                ' ClimbIndex 0.5. The Slope passed here spans a 100-wide drag range, but it is
                ' still a 0 to 1 fraction like the Slope of the 50-wide blocks.
                MilClimbOutput = Interpolate(0, 0.5, ClimbIndex, Mil150Array(0), Mil200Array(0), Mil150Array(1), Mil200Array(1), Slope)
            ElseIf ClimbIndex = 0.5 Then
                ' For DragIndex 250 (Slope 0.5): 0.75 + (0.85 - 0.75) * 0.5 = 0.8.
                MilClimbOutput = Mil150Array(1) + ((Mil200Array(1) - Mil150Array(1)) * Slope)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                MilClimbOutput = Interpolate(0.5, 0.5, ClimbIndex, Mil150Array(1), Mil200Array(1), Mil150Array(2), Mil200Array(2), Slope)
            ElseIf ClimbIndex = 1 Then
                ' For DragIndex 240 (Slope 0.4): 1.5 + (1.7 - 1.5) * 0.4 = 1.58.
                MilClimbOutput = Mil150Array(2) + ((Mil200Array(2) - Mil150Array(2)) * Slope)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                MilClimbOutput = Interpolate(1, 0.5, ClimbIndex, Mil150Array(2), Mil200Array(2), Mil150Array(3), Mil200Array(3), Slope)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil150Array(3) + ((Mil200Array(3) - Mil150Array(3)) * Slope)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                MilClimbOutput = Interpolate(1.5, 0.5, ClimbIndex, Mil150Array(3), Mil200Array(3), Mil150Array(4), Mil200Array(4), Slope)
            ElseIf ClimbIndex = 2 Then
                ' For DragIndex 290 (Slope 0.9): 3 + (3.1 - 3) * 0.9 = 3.09. The two columns
                ' differ by only 0.1 here, so drag between 200 and 300 barely moves the time at
                ' ClimbIndex 2.
                MilClimbOutput = Mil150Array(4) + ((Mil200Array(4) - Mil150Array(4)) * Slope)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                MilClimbOutput = Interpolate(2, 0.5, ClimbIndex, Mil150Array(4), Mil200Array(4), Mil150Array(5), Mil200Array(5), Slope)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil150Array(5) + ((Mil200Array(5) - Mil150Array(5)) * Slope)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                MilClimbOutput = Interpolate(2.5, 0.5, ClimbIndex, Mil150Array(5), Mil200Array(5), Mil150Array(6), Mil200Array(6), Slope)
            ElseIf ClimbIndex = 3 Then
                ' For DragIndex 220 (Slope 0.2): 5 + (5.5 - 5) * 0.2 = 5.1.
                MilClimbOutput = Mil150Array(6) + ((Mil200Array(6) - Mil150Array(6)) * Slope)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                MilClimbOutput = Interpolate(3, 0.5, ClimbIndex, Mil150Array(6), Mil200Array(6), Mil150Array(7), Mil200Array(7), Slope)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil150Array(7) + ((Mil200Array(7) - Mil150Array(7)) * Slope)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                MilClimbOutput = Interpolate(3.5, 0.5, ClimbIndex, Mil150Array(7), Mil200Array(7), Mil150Array(8), Mil200Array(8), Slope)
            ElseIf ClimbIndex = 4 Then
                ' For DragIndex 280 (Slope 0.8): 7.8 + (9.6 - 7.8) * 0.8 = 9.24.
                MilClimbOutput = Mil150Array(8) + ((Mil200Array(8) - Mil150Array(8)) * Slope)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                MilClimbOutput = Interpolate(4, 0.5, ClimbIndex, Mil150Array(8), Mil200Array(8), Mil150Array(9), Mil200Array(9), Slope)
            ElseIf ClimbIndex = 4.5 Then
                ' For DragIndex 250 (Slope 0.5): 9.7 + (13.5 - 9.7) * 0.5 = 11.6.
                MilClimbOutput = Mil150Array(9) + ((Mil200Array(9) - Mil150Array(9)) * Slope)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                MilClimbOutput = Interpolate(4.5, 0.5, ClimbIndex, Mil150Array(9), Mil200Array(9), Mil150Array(10), Mil200Array(10), Slope)
            ElseIf ClimbIndex = 5 Then
                ' For DragIndex 260 (Slope 0.6): 11.6 + (20 - 11.6) * 0.6 = 16.64. The DragIndex
                ' 300 column reaches its flat 20 at this ClimbIndex.
                MilClimbOutput = Mil150Array(10) + ((Mil200Array(10) - Mil150Array(10)) * Slope)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                MilClimbOutput = Interpolate(5, 0.5, ClimbIndex, Mil150Array(10), Mil200Array(10), Mil150Array(11), Mil200Array(11), Slope)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil150Array(11) + ((Mil200Array(11) - Mil150Array(11)) * Slope)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                MilClimbOutput = Interpolate(5.5, 0.5, ClimbIndex, Mil150Array(11), Mil200Array(11), Mil150Array(12), Mil200Array(12), Slope)
            ElseIf ClimbIndex = 6 Then
                ' From ClimbIndex 6 to 13 both columns are flat, so grid-point results are 18.5 +
                ' 1.5 * Slope. DragIndex 210 (Slope 0.1) gives 18.65, and DragIndex 250 gives
                ' 19.25.
                MilClimbOutput = Mil150Array(12) + ((Mil200Array(12) - Mil150Array(12)) * Slope)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                MilClimbOutput = Interpolate(6, 0.5, ClimbIndex, Mil150Array(12), Mil200Array(12), Mil150Array(13), Mil200Array(13), Slope)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil150Array(13) + ((Mil200Array(13) - Mil150Array(13)) * Slope)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                MilClimbOutput = Interpolate(6.5, 0.5, ClimbIndex, Mil150Array(13), Mil200Array(13), Mil150Array(14), Mil200Array(14), Slope)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil150Array(14) + ((Mil200Array(14) - Mil150Array(14)) * Slope)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                MilClimbOutput = Interpolate(7, 0.5, ClimbIndex, Mil150Array(14), Mil200Array(14), Mil150Array(15), Mil200Array(15), Slope)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil150Array(15) + ((Mil200Array(15) - Mil150Array(15)) * Slope)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                MilClimbOutput = Interpolate(7.5, 0.5, ClimbIndex, Mil150Array(15), Mil200Array(15), Mil150Array(16), Mil200Array(16), Slope)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil150Array(16) + ((Mil200Array(16) - Mil150Array(16)) * Slope)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                MilClimbOutput = Interpolate(8, 0.5, ClimbIndex, Mil150Array(16), Mil200Array(16), Mil150Array(17), Mil200Array(17), Slope)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil150Array(17) + ((Mil200Array(17) - Mil150Array(17)) * Slope)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                MilClimbOutput = Interpolate(8.5, 0.5, ClimbIndex, Mil150Array(17), Mil200Array(17), Mil150Array(18), Mil200Array(18), Slope)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil150Array(18) + ((Mil200Array(18) - Mil150Array(18)) * Slope)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                MilClimbOutput = Interpolate(9, 0.5, ClimbIndex, Mil150Array(18), Mil200Array(18), Mil150Array(19), Mil200Array(19), Slope)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil150Array(19) + ((Mil200Array(19) - Mil150Array(19)) * Slope)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                MilClimbOutput = Interpolate(9.5, 0.5, ClimbIndex, Mil150Array(19), Mil200Array(19), Mil150Array(20), Mil200Array(20), Slope)
            ElseIf ClimbIndex = 10 Then
                MilClimbOutput = Mil150Array(20) + ((Mil200Array(20) - Mil150Array(20)) * Slope)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                MilClimbOutput = Interpolate(10, 0.5, ClimbIndex, Mil150Array(20), Mil200Array(20), Mil150Array(21), Mil200Array(21), Slope)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil150Array(21) + ((Mil200Array(21) - Mil150Array(21)) * Slope)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                MilClimbOutput = Interpolate(10.5, 0.5, ClimbIndex, Mil150Array(21), Mil200Array(21), Mil150Array(22), Mil200Array(22), Slope)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil150Array(22) + ((Mil200Array(22) - Mil150Array(22)) * Slope)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                MilClimbOutput = Interpolate(11, 0.5, ClimbIndex, Mil150Array(22), Mil200Array(22), Mil150Array(23), Mil200Array(23), Slope)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil150Array(23) + ((Mil200Array(23) - Mil150Array(23)) * Slope)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                MilClimbOutput = Interpolate(11.5, 0.5, ClimbIndex, Mil150Array(23), Mil200Array(23), Mil150Array(24), Mil200Array(24), Slope)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil150Array(24) + ((Mil200Array(24) - Mil150Array(24)) * Slope)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                MilClimbOutput = Interpolate(12, 0.5, ClimbIndex, Mil150Array(24), Mil200Array(24), Mil150Array(25), Mil200Array(25), Slope)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil150Array(25) + ((Mil200Array(25) - Mil150Array(25)) * Slope)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                MilClimbOutput = Interpolate(12.5, 0.5, ClimbIndex, Mil150Array(25), Mil200Array(25), Mil150Array(26), Mil200Array(26), Slope)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil150Array(26) + ((Mil200Array(26) - Mil150Array(26)) * Slope)
            End If
        ElseIf DragIndex = 300 Then
            If ClimbIndex = 0 Then
                ' Exactly on the DragIndex 300 column, Mil200Array is read alone.
                MilClimbOutput = Mil200Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Diff = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.4: Diff = 0.8, so 0 + (0.85 - 0) * 0.8 = 0.68.
                MilClimbOutput = Mil200Array(0) - ((Mil200Array(0) - Mil200Array(1)) * Diff)
            ElseIf ClimbIndex = 0.5 Then
                MilClimbOutput = Mil200Array(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Diff = (ClimbIndex - 0.5) / 0.5
                MilClimbOutput = Mil200Array(1) - ((Mil200Array(1) - Mil200Array(2)) * Diff)
            ElseIf ClimbIndex = 1 Then
                MilClimbOutput = Mil200Array(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Diff = (ClimbIndex - 1) / 0.5
                ' For ClimbIndex 1.25: Diff = 0.5, so 1.7 + (2.4 - 1.7) * 0.5 = 2.05.
                MilClimbOutput = Mil200Array(2) - ((Mil200Array(2) - Mil200Array(3)) * Diff)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil200Array(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Diff = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.6: Diff = 0.2, so 2.4 + (3.1 - 2.4) * 0.2 = 2.54.
                MilClimbOutput = Mil200Array(3) - ((Mil200Array(3) - Mil200Array(4)) * Diff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 reads index 4, 3.1. That is only 0.1 above the DragIndex 200 value
                ' of 3 and 0.7 below the DragIndex 400 value of 3.8.
                MilClimbOutput = Mil200Array(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Diff = (ClimbIndex - 2) / 0.5
                MilClimbOutput = Mil200Array(4) - ((Mil200Array(4) - Mil200Array(5)) * Diff)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil200Array(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Diff = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75: Diff = 0.5, so 4.3 + (5.5 - 4.3) * 0.5 = 4.9.
                MilClimbOutput = Mil200Array(5) - ((Mil200Array(5) - Mil200Array(6)) * Diff)
            ElseIf ClimbIndex = 3 Then
                MilClimbOutput = Mil200Array(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Diff = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.2: Diff = 0.4, so 5.5 + (7.55 - 5.5) * 0.4 = 6.32.
                MilClimbOutput = Mil200Array(6) - ((Mil200Array(6) - Mil200Array(7)) * Diff)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil200Array(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Diff = (ClimbIndex - 3.5) / 0.5
                MilClimbOutput = Mil200Array(7) - ((Mil200Array(7) - Mil200Array(8)) * Diff)
            ElseIf ClimbIndex = 4 Then
                MilClimbOutput = Mil200Array(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Diff = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.4: Diff = 0.8, so 9.6 + (13.5 - 9.6) * 0.8 = 12.72.
                MilClimbOutput = Mil200Array(8) - ((Mil200Array(8) - Mil200Array(9)) * Diff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil200Array(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Diff = (ClimbIndex - 4.5) / 0.5
                ' For ClimbIndex 4.6: Diff = 0.2, so 13.5 + (20 - 13.5) * 0.2 = 14.8.
                MilClimbOutput = Mil200Array(9) - ((Mil200Array(9) - Mil200Array(10)) * Diff)
            ElseIf ClimbIndex = 5 Then
                MilClimbOutput = Mil200Array(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Diff = (ClimbIndex - 5) / 0.5
                MilClimbOutput = Mil200Array(10) - ((Mil200Array(10) - Mil200Array(11)) * Diff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil200Array(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Diff = (ClimbIndex - 5.5) / 0.5
                MilClimbOutput = Mil200Array(11) - ((Mil200Array(11) - Mil200Array(12)) * Diff)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = Mil200Array(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Diff = (ClimbIndex - 6) / 0.5
                MilClimbOutput = Mil200Array(12) - ((Mil200Array(12) - Mil200Array(13)) * Diff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil200Array(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Diff = (ClimbIndex - 6.5) / 0.5
                MilClimbOutput = Mil200Array(13) - ((Mil200Array(13) - Mil200Array(14)) * Diff)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil200Array(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Diff = (ClimbIndex - 7) / 0.5
                MilClimbOutput = Mil200Array(14) - ((Mil200Array(14) - Mil200Array(15)) * Diff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil200Array(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Diff = (ClimbIndex - 7.5) / 0.5
                MilClimbOutput = Mil200Array(15) - ((Mil200Array(15) - Mil200Array(16)) * Diff)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil200Array(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Diff = (ClimbIndex - 8) / 0.5
                MilClimbOutput = Mil200Array(16) - ((Mil200Array(16) - Mil200Array(17)) * Diff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil200Array(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Diff = (ClimbIndex - 8.5) / 0.5
                MilClimbOutput = Mil200Array(17) - ((Mil200Array(17) - Mil200Array(18)) * Diff)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil200Array(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Diff = (ClimbIndex - 9) / 0.5
                MilClimbOutput = Mil200Array(18) - ((Mil200Array(18) - Mil200Array(19)) * Diff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil200Array(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Diff = (ClimbIndex - 9.5) / 0.5
                MilClimbOutput = Mil200Array(19) - ((Mil200Array(19) - Mil200Array(20)) * Diff)
            ElseIf ClimbIndex = 10 Then
                MilClimbOutput = Mil200Array(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Diff = (ClimbIndex - 10) / 0.5
                MilClimbOutput = Mil200Array(20) - ((Mil200Array(20) - Mil200Array(21)) * Diff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil200Array(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Diff = (ClimbIndex - 10.5) / 0.5
                MilClimbOutput = Mil200Array(21) - ((Mil200Array(21) - Mil200Array(22)) * Diff)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil200Array(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Diff = (ClimbIndex - 11) / 0.5
                MilClimbOutput = Mil200Array(22) - ((Mil200Array(22) - Mil200Array(23)) * Diff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil200Array(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Diff = (ClimbIndex - 11.5) / 0.5
                MilClimbOutput = Mil200Array(23) - ((Mil200Array(23) - Mil200Array(24)) * Diff)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil200Array(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Diff = (ClimbIndex - 12) / 0.5
                MilClimbOutput = Mil200Array(24) - ((Mil200Array(24) - Mil200Array(25)) * Diff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil200Array(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Diff = (ClimbIndex - 12.5) / 0.5
                MilClimbOutput = Mil200Array(25) - ((Mil200Array(25) - Mil200Array(26)) * Diff)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil200Array(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Diff = (ClimbIndex - 13) / 0.5
                MilClimbOutput = Mil200Array(26) - ((Mil200Array(26) - Mil200Array(27)) * Diff)
            ElseIf ClimbIndex = 13.5 Then
                MilClimbOutput = Mil200Array(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Diff = (ClimbIndex - 13.5) / 0.5
                MilClimbOutput = Mil200Array(27) - ((Mil200Array(27) - Mil200Array(28)) * Diff)
            ElseIf ClimbIndex = 14 Then
                MilClimbOutput = Mil200Array(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Diff = (ClimbIndex - 14) / 0.5
                MilClimbOutput = Mil200Array(28) - ((Mil200Array(28) - Mil200Array(29)) * Diff)
            ElseIf ClimbIndex = 14.5 Then
                MilClimbOutput = Mil200Array(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Diff = (ClimbIndex - 14.5) / 0.5
                MilClimbOutput = Mil200Array(29) - ((Mil200Array(29) - Mil200Array(30)) * Diff)
            ElseIf ClimbIndex = 15 Then
                MilClimbOutput = Mil200Array(30)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Fraction of the way from the DragIndex 300 column (Mil200Array) to the DragIndex 400
            ' column (Mil300Array), again over a width of 100. DragIndex 330 gives 0.3.
            Slope = (DragIndex - 300) / 100
            If ClimbIndex = 0 Then
                MilClimbOutput = Mil200Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The corner values here are 0 and 0 at ClimbIndex 0, and 0.85 and 0.95 at
                ' ClimbIndex 0.5. DragIndex 300 itself is excluded by the open test above and
                ' handled by its own block.
                MilClimbOutput = Interpolate(0, 0.5, ClimbIndex, Mil200Array(0), Mil300Array(0), Mil200Array(1), Mil300Array(1), Slope)
            ElseIf ClimbIndex = 0.5 Then
                MilClimbOutput = Mil200Array(1) + ((Mil300Array(1) - Mil200Array(1)) * Slope)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                MilClimbOutput = Interpolate(0.5, 0.5, ClimbIndex, Mil200Array(1), Mil300Array(1), Mil200Array(2), Mil300Array(2), Slope)
            ElseIf ClimbIndex = 1 Then
                ' For DragIndex 330 (Slope 0.3): 1.7 + (1.9 - 1.7) * 0.3 = 1.76.
                MilClimbOutput = Mil200Array(2) + ((Mil300Array(2) - Mil200Array(2)) * Slope)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                MilClimbOutput = Interpolate(1, 0.5, ClimbIndex, Mil200Array(2), Mil300Array(2), Mil200Array(3), Mil300Array(3), Slope)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil200Array(3) + ((Mil300Array(3) - Mil200Array(3)) * Slope)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                MilClimbOutput = Interpolate(1.5, 0.5, ClimbIndex, Mil200Array(3), Mil300Array(3), Mil200Array(4), Mil300Array(4), Slope)
            ElseIf ClimbIndex = 2 Then
                ' For DragIndex 380 (Slope 0.8): 3.1 + (3.8 - 3.1) * 0.8 = 3.66.
                MilClimbOutput = Mil200Array(4) + ((Mil300Array(4) - Mil200Array(4)) * Slope)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                MilClimbOutput = Interpolate(2, 0.5, ClimbIndex, Mil200Array(4), Mil300Array(4), Mil200Array(5), Mil300Array(5), Slope)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil200Array(5) + ((Mil300Array(5) - Mil200Array(5)) * Slope)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                MilClimbOutput = Interpolate(2.5, 0.5, ClimbIndex, Mil200Array(5), Mil300Array(5), Mil200Array(6), Mil300Array(6), Slope)
            ElseIf ClimbIndex = 3 Then
                ' For DragIndex 350 (Slope 0.5): 5.5 + (7 - 5.5) * 0.5 = 6.25.
                MilClimbOutput = Mil200Array(6) + ((Mil300Array(6) - Mil200Array(6)) * Slope)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                MilClimbOutput = Interpolate(3, 0.5, ClimbIndex, Mil200Array(6), Mil300Array(6), Mil200Array(7), Mil300Array(7), Slope)
            ElseIf ClimbIndex = 3.5 Then
                ' For DragIndex 325 (Slope 0.25): 7.55 + (10 - 7.55) * 0.25 = 8.1625.
                MilClimbOutput = Mil200Array(7) + ((Mil300Array(7) - Mil200Array(7)) * Slope)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                MilClimbOutput = Interpolate(3.5, 0.5, ClimbIndex, Mil200Array(7), Mil300Array(7), Mil200Array(8), Mil300Array(8), Slope)
            ElseIf ClimbIndex = 4 Then
                ' For DragIndex 350 (Slope 0.5): 9.6 + (17 - 9.6) * 0.5 = 13.3. The DragIndex 400
                ' column is already flat at this grid point.
                MilClimbOutput = Mil200Array(8) + ((Mil300Array(8) - Mil200Array(8)) * Slope)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                MilClimbOutput = Interpolate(4, 0.5, ClimbIndex, Mil200Array(8), Mil300Array(8), Mil200Array(9), Mil300Array(9), Slope)
            ElseIf ClimbIndex = 4.5 Then
                ' For DragIndex 310 (Slope 0.1): 13.5 + (17 - 13.5) * 0.1 = 13.85.
                MilClimbOutput = Mil200Array(9) + ((Mil300Array(9) - Mil200Array(9)) * Slope)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                MilClimbOutput = Interpolate(4.5, 0.5, ClimbIndex, Mil200Array(9), Mil300Array(9), Mil200Array(10), Mil300Array(10), Slope)
            ElseIf ClimbIndex = 5 Then
                ' From this grid point to ClimbIndex 13, both columns are flat at 20 and 17, so
                ' the result is 20 - 3 * Slope. DragIndex 390 (Slope 0.9) gives 17.3.
                MilClimbOutput = Mil200Array(10) + ((Mil300Array(10) - Mil200Array(10)) * Slope)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                MilClimbOutput = Interpolate(5, 0.5, ClimbIndex, Mil200Array(10), Mil300Array(10), Mil200Array(11), Mil300Array(11), Slope)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil200Array(11) + ((Mil300Array(11) - Mil200Array(11)) * Slope)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                MilClimbOutput = Interpolate(5.5, 0.5, ClimbIndex, Mil200Array(11), Mil300Array(11), Mil200Array(12), Mil300Array(12), Slope)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = Mil200Array(12) + ((Mil300Array(12) - Mil200Array(12)) * Slope)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                MilClimbOutput = Interpolate(6, 0.5, ClimbIndex, Mil200Array(12), Mil300Array(12), Mil200Array(13), Mil300Array(13), Slope)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil200Array(13) + ((Mil300Array(13) - Mil200Array(13)) * Slope)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                MilClimbOutput = Interpolate(6.5, 0.5, ClimbIndex, Mil200Array(13), Mil300Array(13), Mil200Array(14), Mil300Array(14), Slope)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil200Array(14) + ((Mil300Array(14) - Mil200Array(14)) * Slope)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                MilClimbOutput = Interpolate(7, 0.5, ClimbIndex, Mil200Array(14), Mil300Array(14), Mil200Array(15), Mil300Array(15), Slope)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil200Array(15) + ((Mil300Array(15) - Mil200Array(15)) * Slope)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                MilClimbOutput = Interpolate(7.5, 0.5, ClimbIndex, Mil200Array(15), Mil300Array(15), Mil200Array(16), Mil300Array(16), Slope)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil200Array(16) + ((Mil300Array(16) - Mil200Array(16)) * Slope)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                MilClimbOutput = Interpolate(8, 0.5, ClimbIndex, Mil200Array(16), Mil300Array(16), Mil200Array(17), Mil300Array(17), Slope)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil200Array(17) + ((Mil300Array(17) - Mil200Array(17)) * Slope)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                MilClimbOutput = Interpolate(8.5, 0.5, ClimbIndex, Mil200Array(17), Mil300Array(17), Mil200Array(18), Mil300Array(18), Slope)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil200Array(18) + ((Mil300Array(18) - Mil200Array(18)) * Slope)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                MilClimbOutput = Interpolate(9, 0.5, ClimbIndex, Mil200Array(18), Mil300Array(18), Mil200Array(19), Mil300Array(19), Slope)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil200Array(19) + ((Mil300Array(19) - Mil200Array(19)) * Slope)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                MilClimbOutput = Interpolate(9.5, 0.5, ClimbIndex, Mil200Array(19), Mil300Array(19), Mil200Array(20), Mil300Array(20), Slope)
            ElseIf ClimbIndex = 10 Then
                MilClimbOutput = Mil200Array(20) + ((Mil300Array(20) - Mil200Array(20)) * Slope)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                MilClimbOutput = Interpolate(10, 0.5, ClimbIndex, Mil200Array(20), Mil300Array(20), Mil200Array(21), Mil300Array(21), Slope)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil200Array(21) + ((Mil300Array(21) - Mil200Array(21)) * Slope)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                MilClimbOutput = Interpolate(10.5, 0.5, ClimbIndex, Mil200Array(21), Mil300Array(21), Mil200Array(22), Mil300Array(22), Slope)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil200Array(22) + ((Mil300Array(22) - Mil200Array(22)) * Slope)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                MilClimbOutput = Interpolate(11, 0.5, ClimbIndex, Mil200Array(22), Mil300Array(22), Mil200Array(23), Mil300Array(23), Slope)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil200Array(23) + ((Mil300Array(23) - Mil200Array(23)) * Slope)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                MilClimbOutput = Interpolate(11.5, 0.5, ClimbIndex, Mil200Array(23), Mil300Array(23), Mil200Array(24), Mil300Array(24), Slope)
            ElseIf ClimbIndex = 12 Then
                MilClimbOutput = Mil200Array(24) + ((Mil300Array(24) - Mil200Array(24)) * Slope)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                MilClimbOutput = Interpolate(12, 0.5, ClimbIndex, Mil200Array(24), Mil300Array(24), Mil200Array(25), Mil300Array(25), Slope)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil200Array(25) + ((Mil300Array(25) - Mil200Array(25)) * Slope)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                MilClimbOutput = Interpolate(12.5, 0.5, ClimbIndex, Mil200Array(25), Mil300Array(25), Mil200Array(26), Mil300Array(26), Slope)
            ElseIf ClimbIndex = 13 Then
                MilClimbOutput = Mil200Array(26) + ((Mil300Array(26) - Mil200Array(26)) * Slope)
            End If
        ElseIf DragIndex = 400 Then
            If ClimbIndex = 0 Then
                ' Exactly on the DragIndex 400 column, Mil300Array is read alone. No branch covers
                ' a DragIndex above 400, so such input returns 0.
                MilClimbOutput = Mil300Array(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Diff = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.2: Diff = 0.4, so 0 + (0.95 - 0) * 0.4 = 0.38.
                MilClimbOutput = Mil300Array(0) - ((Mil300Array(0) - Mil300Array(1)) * Diff)
            ElseIf ClimbIndex = 0.5 Then
                MilClimbOutput = Mil300Array(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Diff = (ClimbIndex - 0.5) / 0.5
                MilClimbOutput = Mil300Array(1) - ((Mil300Array(1) - Mil300Array(2)) * Diff)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads index 2, 1.9. At this grid point the seven columns rise
                ' steadily with drag: 0.84, 0.97, 1.1, 1.3, 1.5, 1.7 and 1.9.
                MilClimbOutput = Mil300Array(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Diff = (ClimbIndex - 1) / 0.5
                ' For ClimbIndex 1.3: Diff = 0.6, so 1.9 + (2.85 - 1.9) * 0.6 = 2.47.
                MilClimbOutput = Mil300Array(2) - ((Mil300Array(2) - Mil300Array(3)) * Diff)
            ElseIf ClimbIndex = 1.5 Then
                MilClimbOutput = Mil300Array(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Diff = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.7: Diff = 0.4, so 2.85 + (3.8 - 2.85) * 0.4 = 3.23.
                MilClimbOutput = Mil300Array(3) - ((Mil300Array(3) - Mil300Array(4)) * Diff)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 reads index 4, 3.8, against 3.1 at DragIndex 300 and 1.68 at
                ' DragIndex 0.
                MilClimbOutput = Mil300Array(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Diff = (ClimbIndex - 2) / 0.5
                MilClimbOutput = Mil300Array(4) - ((Mil300Array(4) - Mil300Array(5)) * Diff)
            ElseIf ClimbIndex = 2.5 Then
                MilClimbOutput = Mil300Array(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Diff = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75: Diff = 0.5, so 5.4 + (7 - 5.4) * 0.5 = 6.2.
                MilClimbOutput = Mil300Array(5) - ((Mil300Array(5) - Mil300Array(6)) * Diff)
            ElseIf ClimbIndex = 3 Then
                MilClimbOutput = Mil300Array(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Diff = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.1: Diff = 0.2, so 7 + (10 - 7) * 0.2 = 7.6.
                MilClimbOutput = Mil300Array(6) - ((Mil300Array(6) - Mil300Array(7)) * Diff)
            ElseIf ClimbIndex = 3.5 Then
                MilClimbOutput = Mil300Array(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Diff = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.9: Diff = 0.8, so 10 + (17 - 10) * 0.8 = 15.6.
                MilClimbOutput = Mil300Array(7) - ((Mil300Array(7) - Mil300Array(8)) * Diff)
            ElseIf ClimbIndex = 4 Then
                MilClimbOutput = Mil300Array(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Diff = (ClimbIndex - 4) / 0.5
                MilClimbOutput = Mil300Array(8) - ((Mil300Array(8) - Mil300Array(9)) * Diff)
            ElseIf ClimbIndex = 4.5 Then
                MilClimbOutput = Mil300Array(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Diff = (ClimbIndex - 4.5) / 0.5
                MilClimbOutput = Mil300Array(9) - ((Mil300Array(9) - Mil300Array(10)) * Diff)
            ElseIf ClimbIndex = 5 Then
                MilClimbOutput = Mil300Array(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Diff = (ClimbIndex - 5) / 0.5
                MilClimbOutput = Mil300Array(10) - ((Mil300Array(10) - Mil300Array(11)) * Diff)
            ElseIf ClimbIndex = 5.5 Then
                MilClimbOutput = Mil300Array(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Diff = (ClimbIndex - 5.5) / 0.5
                MilClimbOutput = Mil300Array(11) - ((Mil300Array(11) - Mil300Array(12)) * Diff)
            ElseIf ClimbIndex = 6 Then
                MilClimbOutput = Mil300Array(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Diff = (ClimbIndex - 6) / 0.5
                MilClimbOutput = Mil300Array(12) - ((Mil300Array(12) - Mil300Array(13)) * Diff)
            ElseIf ClimbIndex = 6.5 Then
                MilClimbOutput = Mil300Array(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Diff = (ClimbIndex - 6.5) / 0.5
                MilClimbOutput = Mil300Array(13) - ((Mil300Array(13) - Mil300Array(14)) * Diff)
            ElseIf ClimbIndex = 7 Then
                MilClimbOutput = Mil300Array(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Diff = (ClimbIndex - 7) / 0.5
                MilClimbOutput = Mil300Array(14) - ((Mil300Array(14) - Mil300Array(15)) * Diff)
            ElseIf ClimbIndex = 7.5 Then
                MilClimbOutput = Mil300Array(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Diff = (ClimbIndex - 7.5) / 0.5
                MilClimbOutput = Mil300Array(15) - ((Mil300Array(15) - Mil300Array(16)) * Diff)
            ElseIf ClimbIndex = 8 Then
                MilClimbOutput = Mil300Array(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Diff = (ClimbIndex - 8) / 0.5
                MilClimbOutput = Mil300Array(16) - ((Mil300Array(16) - Mil300Array(17)) * Diff)
            ElseIf ClimbIndex = 8.5 Then
                MilClimbOutput = Mil300Array(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Diff = (ClimbIndex - 8.5) / 0.5
                MilClimbOutput = Mil300Array(17) - ((Mil300Array(17) - Mil300Array(18)) * Diff)
            ElseIf ClimbIndex = 9 Then
                MilClimbOutput = Mil300Array(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Diff = (ClimbIndex - 9) / 0.5
                MilClimbOutput = Mil300Array(18) - ((Mil300Array(18) - Mil300Array(19)) * Diff)
            ElseIf ClimbIndex = 9.5 Then
                MilClimbOutput = Mil300Array(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Diff = (ClimbIndex - 9.5) / 0.5
                MilClimbOutput = Mil300Array(19) - ((Mil300Array(19) - Mil300Array(20)) * Diff)
            ElseIf ClimbIndex = 10 Then
                MilClimbOutput = Mil300Array(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Diff = (ClimbIndex - 10) / 0.5
                MilClimbOutput = Mil300Array(20) - ((Mil300Array(20) - Mil300Array(21)) * Diff)
            ElseIf ClimbIndex = 10.5 Then
                MilClimbOutput = Mil300Array(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Diff = (ClimbIndex - 10.5) / 0.5
                MilClimbOutput = Mil300Array(21) - ((Mil300Array(21) - Mil300Array(22)) * Diff)
            ElseIf ClimbIndex = 11 Then
                MilClimbOutput = Mil300Array(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Diff = (ClimbIndex - 11) / 0.5
                MilClimbOutput = Mil300Array(22) - ((Mil300Array(22) - Mil300Array(23)) * Diff)
            ElseIf ClimbIndex = 11.5 Then
                MilClimbOutput = Mil300Array(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Diff = (ClimbIndex - 11.5) / 0.5
                MilClimbOutput = Mil300Array(23) - ((Mil300Array(23) - Mil300Array(24)) * Diff)
            ElseIf ClimbIndex = 12 Then
                ' The value chosen here is scaled by ISA_Dev once the ladder ends. With ISA_Dev 2,
                ' the 17 read here becomes 17 + 0.17 * 5 = 17.85. With ISA_Dev -10, it becomes 17
                ' - 0.17 * -4 = 17.68, so both signs raise the time.
                MilClimbOutput = Mil300Array(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Diff = (ClimbIndex - 12) / 0.5
                MilClimbOutput = Mil300Array(24) - ((Mil300Array(24) - Mil300Array(25)) * Diff)
            ElseIf ClimbIndex = 12.5 Then
                MilClimbOutput = Mil300Array(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Diff = (ClimbIndex - 12.5) / 0.5
                MilClimbOutput = Mil300Array(25) - ((Mil300Array(25) - Mil300Array(26)) * Diff)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 this branch returns 17, and the last branch of the 300 to 400
                ' block returns 20 - 3 * Slope. DragIndex 399 (Slope 0.99) therefore gives 17.03,
                ' next to this value.
                MilClimbOutput = Mil300Array(26)
            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then
                Diff = (ClimbIndex - 13) / 0.5
                MilClimbOutput = Mil300Array(26) - ((Mil300Array(26) - Mil300Array(27)) * Diff)
            ElseIf ClimbIndex = 13.5 Then
                MilClimbOutput = Mil300Array(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then
                Diff = (ClimbIndex - 13.5) / 0.5
                MilClimbOutput = Mil300Array(27) - ((Mil300Array(27) - Mil300Array(28)) * Diff)
            ElseIf ClimbIndex = 14 Then
                MilClimbOutput = Mil300Array(28)
            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then
                Diff = (ClimbIndex - 14) / 0.5
                MilClimbOutput = Mil300Array(28) - ((Mil300Array(28) - Mil300Array(29)) * Diff)
            ElseIf ClimbIndex = 14.5 Then
                MilClimbOutput = Mil300Array(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then
                Diff = (ClimbIndex - 14.5) / 0.5
                MilClimbOutput = Mil300Array(29) - ((Mil300Array(29) - Mil300Array(30)) * Diff)
            ElseIf ClimbIndex = 15 Then
                MilClimbOutput = Mil300Array(30)
            End If
        End If
        ' The chart time is scaled by a percentage per unit of ISA_Dev. An ISA_Dev of 0 matches
        ' neither branch and leaves the time unchanged. A result of 0 from the lookup stays 0
        ' whatever ISA_Dev is.
        If ISA_Dev < 0 Then
            ' ISA_Dev is negative here, so subtracting the product adds 0.4 percent of the time
            ' per unit. For a time of 10 and ISA_Dev -5: 10 - (0.1 * -2) = 10.2.
            MilClimbOutput = MilClimbOutput - ((MilClimbOutput / 100) * (0.4 * ISA_Dev))
        ElseIf ISA_Dev > 0 Then
            ' Adds 2.5 percent of the time per unit. For a time of 10 and ISA_Dev 4: 10 + (0.1 *
            ' 10) = 11.
            MilClimbOutput = MilClimbOutput + ((MilClimbOutput / 100) * (2.5 * ISA_Dev))
        End If

        ' Assigning to the function name sets the value the function returns.
        MilClimbTime = MilClimbOutput
    End Function
End Class
