Partial Public Class clsPW200

    ''' <summary>
    ''' Returns a climb index read from a table with eleven gross-weight columns (16 to 36 thousand,
    ''' in steps of 2) and eleven altitude rows (0 to 50000, in steps of 5000). The result is
    ''' interpolated in two directions. Between rows it is linear in altitude, and between columns
    ''' it is linear in weight. The result is 0.0 whenever CruiseAlt is 0, negative or above 50000.
    ''' It is also 0.0 when the rounded weight falls outside 16 to 36, because no branch assigns
    ''' ClimbIndex in that case.
    ''' </summary>
    Function MilClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double

        ' Starts at the Double default of 0.0, and no later line resets it before the branches. A
        ' weight that matches no inner branch therefore returns 0.0 rather than failing.
        Dim ClimbIndex As Double
        ' New Double(10) {} takes the upper bound, so each row has 11 entries, indexed 0 to 10.
        ' Index i is the column for weight 16 + 2*i thousand, so 16 is index 0, 26 is index 5 and
        ' 36 is index 10. Every branch below hard-codes that mapping, so adding or removing a
        ' column means changing every branch.
        Dim SLValue As Double() = New Double(10) {}
        ' Holds the 5000 row. All eleven row arrays are locals that are rebuilt on every call, so
        ' nothing carries over from one call to the next and no caller can reach or change the
        ' table. A different value therefore needs an edit here.
        Dim SL5000 As Double() = New Double(10) {}
        ' Holds the 10000 row. Like every interior row, it is read in three places: as the upper
        ' row of the 5001 to 9999 band, directly in the exact-10000 branch, and as the lower row
        ' of the 10001 to 14999 band. A change to one entry moves results in all three.
        Dim SL10000 As Double() = New Double(10) {}
        ' Holds the 15000 row. It is the upper row for 10001 to 14999, the only row at exactly
        ' 15000 and the lower row for 15001 to 19999.
        Dim SL15000 As Double() = New Double(10) {}
        ' Holds the 20000 row. It is shared by the bands on either side of 20000 and by the
        ' exact-20000 branch.
        Dim SL20000 As Double() = New Double(10) {}
        ' Holds the 25000 row. It is shared by the bands on either side of 25000 and by the
        ' exact-25000 branch.
        Dim SL25000 As Double() = New Double(10) {}
        ' Holds the 30000 row. It is shared by the bands on either side of 30000 and by the
        ' exact-30000 branch.
        Dim SL30000 As Double() = New Double(10) {}
        ' Holds the 35000 row. It is shared by the bands on either side of 35000 and by the
        ' exact-35000 branch.
        Dim SL35000 As Double() = New Double(10) {}
        ' Holds the 40000 row. It is shared by the bands on either side of 40000 and by the
        ' exact-40000 branch.
        Dim SL40000 As Double() = New Double(10) {}
        ' Holds the 45000 row. It is shared by the bands on either side of 45000 and by the
        ' exact-45000 branch.
        Dim SL45000 As Double() = New Double(10) {}
        Dim SL500000 As Double() = New Double(10) {}

        ' The all-zero row is the lower bound for altitudes from 1 to 4999. Below 5000 the index
        ' therefore climbs linearly from zero at every weight.
        SLValue(0) = 0.0
        ' A Double array created with New is already filled with 0.0. These eleven assignments
        ' therefore leave its contents unchanged, and the zero row behaves the same with or
        ' without them.
        SLValue(1) = 0.0
        SLValue(2) = 0.0
        SLValue(3) = 0.0
        SLValue(4) = 0.0
        SLValue(5) = 0.0
        SLValue(6) = 0.0
        SLValue(7) = 0.0
        SLValue(8) = 0.0
        SLValue(9) = 0.0
        SLValue(10) = 0.0

        ' Within each row the values never decrease from index 0 to index 10. A heavier column
        ' gives an equal or larger index at the same altitude.
        SL5000(0) = 0.25
        SL5000(1) = 0.28
        SL5000(2) = 0.3
        SL5000(3) = 0.36
        SL5000(4) = 0.42
        SL5000(5) = 0.46
        SL5000(6) = 0.5
        SL5000(7) = 0.52
        SL5000(8) = 0.55
        SL5000(9) = 0.6
        SL5000(10) = 0.7

        ' Each row must keep the same 11-column layout as the others. The branches pair entries by
        ' index across two rows.
        SL10000(0) = 0.5
        SL10000(1) = 0.58
        SL10000(2) = 0.68
        SL10000(3) = 0.72
        SL10000(4) = 0.8
        SL10000(5) = 0.9
        SL10000(6) = 0.98
        SL10000(7) = 1.05
        SL10000(8) = 1.14
        SL10000(9) = 1.23
        SL10000(10) = 1.27

        ' The 15000 row. Reading it directly, weight 18 (index 1) is 1.0 and weight 26 (index 5)
        ' is 1.5. Each step between neighbouring columns lies between 0.08 and 0.18, so odd
        ' weights at 15000 sit close to their neighbours.
        SL15000(0) = 0.83
        SL15000(1) = 1.0
        SL15000(2) = 1.12
        SL15000(3) = 1.25
        SL15000(4) = 1.33
        SL15000(5) = 1.5
        SL15000(6) = 1.65
        SL15000(7) = 1.77
        SL15000(8) = 1.95
        SL15000(9) = 2.1
        SL15000(10) = 2.28

        ' The 20000 row. Its lightest and heaviest entries are 1.2 and 3.13, a spread of 1.93
        ' across the eleven columns.
        SL20000(0) = 1.2
        SL20000(1) = 1.3
        SL20000(2) = 1.52
        SL20000(3) = 1.7
        SL20000(4) = 1.83
        SL20000(5) = 2.02
        SL20000(6) = 2.23
        SL20000(7) = 2.45
        SL20000(8) = 2.63
        SL20000(9) = 2.8
        SL20000(10) = 3.13

        ' The 25000 row. Every entry is larger than the 20000 entry in the same column. For
        ' example, index 5 goes from 2.02 to 2.63, so at a fixed weight the index keeps rising
        ' from 20000 to 25000.
        SL25000(0) = 1.5
        SL25000(1) = 1.7
        SL25000(2) = 1.95
        SL25000(3) = 2.2
        SL25000(4) = 2.34
        SL25000(5) = 2.63
        SL25000(6) = 2.8
        SL25000(7) = 3.1
        SL25000(8) = 3.37
        SL25000(9) = 3.68
        SL25000(10) = 3.97

        ' The 30000 row. Index 0 is 1.95 and index 10 is 5.13. The heaviest column is therefore a
        ' little over two and a half times the lightest at this altitude.
        SL30000(0) = 1.95
        SL30000(1) = 2.18
        SL30000(2) = 2.45
        SL30000(3) = 2.7
        SL30000(4) = 3.0
        SL30000(5) = 3.27
        SL30000(6) = 3.6
        SL30000(7) = 3.98
        SL30000(8) = 4.3
        SL30000(9) = 4.7
        SL30000(10) = 5.13

        ' The 35000 row. Index 10 (7.13) is more than three times index 0 (2.3). The gap between
        ' light and heavy columns widens with altitude, and the 40000 row carries that further.
        SL35000(0) = 2.3
        SL35000(1) = 2.73
        SL35000(2) = 3.05
        SL35000(3) = 3.45
        SL35000(4) = 3.8
        SL35000(5) = 4.25
        SL35000(6) = 4.7
        SL35000(7) = 5.2
        SL35000(8) = 5.75
        SL35000(9) = 6.33
        SL35000(10) = 7.13

        ' In this row the steps between columns grow quickly at the heavy end. For example, index
        ' 8 to 9 rises by 1.7 and index 9 to 10 by 2.0, against roughly 0.4 to 0.6 at the light
        ' end.
        SL40000(0) = 3.14
        SL40000(1) = 3.55
        SL40000(2) = 4.1
        SL40000(3) = 4.63
        SL40000(4) = 5.25
        SL40000(5) = 5.95
        SL40000(6) = 6.78
        SL40000(7) = 7.8
        SL40000(8) = 9.3
        SL40000(9) = 11.0
        ' This 13.0 is higher than the 12.3 in the same column of the 45000 row. Column 10 between
        ' 40000 and 45000 is the only place where a column's value falls from one row to the next.
        ' Every other column rises at each step up in altitude.
        SL40000(10) = 13.0

        ' Indices 6 to 10 all hold 12.3. At exactly 45000 any rounded weight from 28 to 36 returns
        ' 12.3. Interpolating between two of those columns also yields 12.3.
        SL45000(0) = 3.95
        SL45000(1) = 4.75
        SL45000(2) = 5.63
        SL45000(3) = 6.7
        SL45000(4) = 8.0
        SL45000(5) = 10.0
        SL45000(6) = 12.3
        SL45000(7) = 12.3
        SL45000(8) = 12.3
        SL45000(9) = 12.3
        SL45000(10) = 12.3

        ' This array is the 50000 row. It is used as the upper row for 45001 to 49999 and on its
        ' own at exactly 50000. Indices 3 to 10 all hold 14.0, so at 50000 every rounded weight
        ' from 22 to 36 returns 14.0.
        SL500000(0) = 6.08
        SL500000(1) = 7.55
        SL500000(2) = 10.0
        SL500000(3) = 14.0
        SL500000(4) = 14.0
        SL500000(5) = 14.0
        SL500000(6) = 14.0
        SL500000(7) = 14.0
        SL500000(8) = 14.0
        SL500000(9) = 14.0
        SL500000(10) = 14.0


        ' GrossWeight stays an Integer, so the Double quotient is rounded back to a whole number
        ' of thousands. A half rounds to the even neighbour: 16500 becomes 16, 17500 becomes 18,
        ' 24400 becomes 24 and 24600 becomes 25. Every "between" branch below therefore only ever
        ' sees the single odd value in its interval (17, 19, ..., 35). The weight fraction used
        ' there is then always exactly one half. Weights that round below 16 or above 36 (for
        ' example 15400 gives 15, 37000 gives 37) match no branch and give 0.0. A 15500 input
        ' rounds to 16 and does land in the table.
        GrossWeight = GrossWeight / 1000

        ' Zero altitude is handled before the band tests and always gives 0.0. This agrees with
        ' the all-zero bottom row, so the result is continuous as the altitude rises from 0 into
        ' the first band.
        If (CruiseAlt = 0) Then  'BASE AIRFIELD
            ' Weight is not tested in this branch. A weight that rounds outside 16 to 36 returns
            ' 0.0 here, just as it would in any other band.
            ClimbIndex = 0.0

        ElseIf (CruiseAlt > 0 And CruiseAlt < 5000) Then
            ' The altitude fraction within the 0 to 5000 band. The endpoints have their own
            ' branches, so it stays strictly between 0 and 1 here. Example: CruiseAlt 2500 gives
            ' 2500 / 5000 = 0.5. The "/" operator divides as Double, so 1 gives 0.0002 rather than
            ' 0.
            Dim percent As Double
            percent = (CruiseAlt - 0) / (5000 - 0)

            ' Each band tests the weights in the same order: 16, then 17, 18, 19 and so on up to
            ' 36. Because of the rounding above, raw weights from 15500 to 36500 inclusive reach
            ' one of these branches. For example, 36500 gives 36.5, which rounds to 36, while
            ' 36501 gives 37 and falls through. Negative weights round to negative values and also
            ' fall through, leaving 0.0.
            If (GrossWeight = 16) Then
                ' At a table weight only the altitude is interpolated, between the zero row and
                ' the 5000 row. Example: weight 16 at 2500 gives 0 + (0.25 - 0) * 0.5 = 0.125.
                ClimbIndex = SLValue(0) + (SL5000(0) - SLValue(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ' Between two table weights, Interpolate receives the following arguments: the
                ' lower column's weight (16), the column spacing (2), the rounded weight, the
                ' lower and upper row values for the lower column, the same pair for the next
                ' column, and the altitude fraction. The argument order pairs rows within a
                ' column, so swapping the 2nd and 3rd value arguments changes which corners are
                ' combined.
                ClimbIndex = Interpolate(16, 2, GrossWeight, SLValue(0), SL5000(0), SLValue(1), SL5000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 2500 gives 0 + (0.28 - 0) * 0.5 = 0.14.
                ClimbIndex = SLValue(1) + (SL5000(1) - SLValue(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 2500, the corners passed are 0 and 0.28 for column 18, then 0
                ' and 0.3 for column 20, with percent 0.5. Interpolate computes the result from
                ' these.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SLValue(1), SL5000(1), SLValue(2), SL5000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ' Weight 20 at 1000 has percent 1000 / 5000 = 0.2 and gives 0 + (0.3 - 0) * 0.2 =
                ' 0.06.
                ClimbIndex = SLValue(2) + (SL5000(2) - SLValue(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SLValue(2), SL5000(2), SLValue(3), SL5000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ' Weight 22 at 4000 has percent 0.8 and gives 0 + 0.36 * 0.8 = 0.288.
                ClimbIndex = SLValue(3) + (SL5000(3) - SLValue(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SLValue(3), SL5000(3), SLValue(4), SL5000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' The lower row here is all zeros, so each table-weight line in this band comes
                ' down to SL5000(i) * percent. Example: weight 24 at 2500 gives 0.42 * 0.5 = 0.21.
                ClimbIndex = SLValue(4) + (SL5000(4) - SLValue(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SLValue(4), SL5000(4), SLValue(5), SL5000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ' Weight 26 at 2500 gives 0.46 * 0.5 = 0.23.
                ClimbIndex = SLValue(5) + (SL5000(5) - SLValue(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SLValue(5), SL5000(5), SLValue(6), SL5000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ' Weight 28 at 4999 has percent 0.9998 and gives 0.5 * 0.9998 = 0.4999. It stays
                ' just below the 0.5 that the exact-5000 branch returns for weight 28.
                ClimbIndex = SLValue(6) + (SL5000(6) - SLValue(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SLValue(6), SL5000(6), SLValue(7), SL5000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 2500 gives 0.52 * 0.5 = 0.26.
                ClimbIndex = SLValue(7) + (SL5000(7) - SLValue(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SLValue(7), SL5000(7), SLValue(8), SL5000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ' Weight 32 at 2500 gives 0.55 * 0.5 = 0.275.
                ClimbIndex = SLValue(8) + (SL5000(8) - SLValue(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SLValue(8), SL5000(8), SLValue(9), SL5000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ' Weight 34 at 2500 gives 0.6 * 0.5 = 0.3.
                ClimbIndex = SLValue(9) + (SL5000(9) - SLValue(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ' The last weight interval uses indices 9 and 10. No branch reads index 11, so the
                ' top column is 36.
                ClimbIndex = Interpolate(34, 2, GrossWeight, SLValue(9), SL5000(9), SLValue(10), SL5000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' 36 is the heaviest column. A rounded weight of 37 or more falls through every
                ' test in this band and leaves ClimbIndex at 0.0.
                ClimbIndex = SLValue(10) + (SL5000(10) - SLValue(10)) * percent
            End If

        ElseIf (CruiseAlt = 5000) Then
            ' At an exact row altitude no altitude interpolation is done, and the row value is
            ' read directly at table weights.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 5000 returns 0.25. Just above, at 5001, the next band gives
                ' 0.25 + (0.5 - 0.25) * 0.0002 = 0.25005. Just below, at 4999, the previous band
                ' gives 0.25 * 0.9998. The result therefore meets this row from both sides without
                ' a jump.
                ClimbIndex = SL5000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ' gwAdjust is the weight fraction across the 2-thousand column gap. With the
                ' rounding above it is always (17 - 16) / 2 = 0.5. Declaring it As Double keeps
                ' the "/" result from being rounded again.
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Subtracting the negative difference moves toward the heavier column, so this is
                ' plain linear interpolation. Example: weight 17 at 5000 gives 0.25 - (0.25 -
                ' 0.28) * 0.5 = 0.265.
                ClimbIndex = SL5000(0) - (SL5000(0) - SL5000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 5000 returns 0.28 directly.
                ClimbIndex = SL5000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' Each ElseIf block is its own scope in Visual Basic. Declaring gwAdjust again in
                ' every block does not clash, and the value never leaks from one weight branch
                ' into another.
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Same pattern as above, one column over. Example: weight 19 at 5000 gives 0.28 -
                ' (0.28 - 0.3) * 0.5 = 0.29.
                ClimbIndex = SL5000(1) - (SL5000(1) - SL5000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ' Weight 20 at 5000 returns 0.3 directly.
                ClimbIndex = SL5000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ' Weight 21 at 5000 gives 0.3 - (0.3 - 0.36) * 0.5 = 0.33.
                ClimbIndex = SL5000(2) - (SL5000(2) - SL5000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL5000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 5000 gives 0.36 - (0.36 - 0.42) * 0.5 = 0.39.
                ClimbIndex = SL5000(3) - (SL5000(3) - SL5000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL5000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ' Weight 25 at 5000 gives 0.42 - (0.42 - 0.46) * 0.5 = 0.44.
                ClimbIndex = SL5000(4) - (SL5000(4) - SL5000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL5000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 5000 gives 0.46 - (0.46 - 0.5) * 0.5 = 0.48.
                ClimbIndex = SL5000(5) - (SL5000(5) - SL5000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL5000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ' Weight 29 at 5000 gives 0.5 - (0.5 - 0.52) * 0.5 = 0.51.
                ClimbIndex = SL5000(6) - (SL5000(6) - SL5000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL5000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 5000 gives 0.52 - (0.52 - 0.55) * 0.5 = 0.535.
                ClimbIndex = SL5000(7) - (SL5000(7) - SL5000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL5000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ' Weight 33 at 5000 gives 0.55 - (0.55 - 0.6) * 0.5 = 0.575.
                ClimbIndex = SL5000(8) - (SL5000(8) - SL5000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL5000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 5000 gives 0.6 - (0.6 - 0.7) * 0.5 = 0.65, halfway between the
                ' columns for 34 and 36.
                ClimbIndex = SL5000(9) - (SL5000(9) - SL5000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ' At exactly 5000 the heaviest column returns 0.7. Any heavier rounded weight
                ' returns 0.0 because no branch matches.
                ClimbIndex = SL5000(10)
            End If

        ElseIf (CruiseAlt > 5000 And CruiseAlt < 10000) Then
            ' Fraction within the 5000 to 10000 band. Example: CruiseAlt 7500 gives (7500 - 5000)
            ' / 5000 = 0.5.
            Dim percent As Double
            ' Like gwAdjust, percent is declared inside its own ElseIf block, so each band
            ' computes a fresh fraction measured from that band's lower row. Moving a row altitude
            ' means changing both numbers in this formula and the matching If test.
            percent = (CruiseAlt - 5000) / (10000 - 5000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 7500 gives 0.25 + (0.5 - 0.25) * 0.5 = 0.375.
                ClimbIndex = SL5000(0) + (SL10000(0) - SL5000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ' Both rows are paired at each of the two columns. The 5000 row comes first in
                ' each pair and the 10000 row second, matching the order used in the 0 to 5000
                ' band.
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL5000(0), SL10000(0), SL5000(1), SL10000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 7500 gives 0.28 + (0.58 - 0.28) * 0.5 = 0.43.
                ClimbIndex = SL5000(1) + (SL10000(1) - SL5000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 7500, the corners are 0.28 and 0.58 for column 18, then 0.3 and
                ' 0.68 for column 20, with percent 0.5.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL5000(1), SL10000(1), SL5000(2), SL10000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ' Weight 20 at 6000 has percent 0.2 and gives 0.3 + (0.68 - 0.3) * 0.2 = 0.376.
                ClimbIndex = SL5000(2) + (SL10000(2) - SL5000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL5000(2), SL10000(2), SL5000(3), SL10000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL5000(3) + (SL10000(3) - SL5000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL5000(3), SL10000(3), SL5000(4), SL10000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' Weight 24 at 9000 has percent 0.8 and gives 0.42 + (0.8 - 0.42) * 0.8 = 0.724.
                ClimbIndex = SL5000(4) + (SL10000(4) - SL5000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL5000(4), SL10000(4), SL5000(5), SL10000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL5000(5) + (SL10000(5) - SL5000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL5000(5), SL10000(5), SL5000(6), SL10000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL5000(6) + (SL10000(6) - SL5000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL5000(6), SL10000(6), SL5000(7), SL10000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 7500 gives 0.52 + (1.05 - 0.52) * 0.5 = 0.785.
                ClimbIndex = SL5000(7) + (SL10000(7) - SL5000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL5000(7), SL10000(7), SL5000(8), SL10000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL5000(8) + (SL10000(8) - SL5000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL5000(8), SL10000(8), SL5000(9), SL10000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL5000(9) + (SL10000(9) - SL5000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL5000(9), SL10000(9), SL5000(10), SL10000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 7500 gives 0.7 + (1.27 - 0.7) * 0.5 = 0.985.
                ClimbIndex = SL5000(10) + (SL10000(10) - SL5000(10)) * percent
            End If

        ElseIf (CruiseAlt = 10000) Then
            ' At exactly 10000 only the weight is interpolated, and only for the odd rounded
            ' weights.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 10000 returns 0.5. At 9999 the band below gives 0.25 + 0.25
                ' * 0.9998 = 0.49995, so the value approaches this row smoothly.
                ClimbIndex = SL10000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 10000 gives 0.5 - (0.5 - 0.58) * 0.5 = 0.54.
                ClimbIndex = SL10000(0) - (SL10000(0) - SL10000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 10000 returns 0.58 directly.
                ClimbIndex = SL10000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 10000 gives 0.58 - (0.58 - 0.68) * 0.5 = 0.63.
                ClimbIndex = SL10000(1) - (SL10000(1) - SL10000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL10000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ' Weight 21 at 10000 gives 0.68 - (0.68 - 0.72) * 0.5 = 0.7.
                ClimbIndex = SL10000(2) - (SL10000(2) - SL10000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL10000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 10000 gives 0.72 - (0.72 - 0.8) * 0.5 = 0.76.
                ClimbIndex = SL10000(3) - (SL10000(3) - SL10000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL10000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ' Weight 25 at 10000 gives 0.8 - (0.8 - 0.9) * 0.5 = 0.85.
                ClimbIndex = SL10000(4) - (SL10000(4) - SL10000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL10000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 10000 gives 0.9 - (0.9 - 0.98) * 0.5 = 0.94.
                ClimbIndex = SL10000(5) - (SL10000(5) - SL10000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL10000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ' Weight 29 at 10000 gives 0.98 - (0.98 - 1.05) * 0.5 = 1.015.
                ClimbIndex = SL10000(6) - (SL10000(6) - SL10000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL10000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 10000 gives 1.05 - (1.05 - 1.14) * 0.5 = 1.095.
                ClimbIndex = SL10000(7) - (SL10000(7) - SL10000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL10000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ' Weight 33 at 10000 gives 1.14 - (1.14 - 1.23) * 0.5 = 1.185.
                ClimbIndex = SL10000(8) - (SL10000(8) - SL10000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL10000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 10000 gives 1.23 - (1.23 - 1.27) * 0.5 = 1.25. The last two columns
                ' of this row are only 0.04 apart.
                ClimbIndex = SL10000(9) - (SL10000(9) - SL10000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 10000 returns 1.27 directly.
                ClimbIndex = SL10000(10)
            End If

        ElseIf (CruiseAlt > 10000 And CruiseAlt < 15000) Then
            ' Fraction within the 10000 to 15000 band. Example: CruiseAlt 12000 gives 2000 / 5000
            ' = 0.4.
            Dim percent As Double
            percent = (CruiseAlt - 10000) / (15000 - 10000)

            ' The weight chain repeats unchanged from the bands below, with only the two row
            ' arrays swapped to 10000 and 15000. Any edit to one band's chain must be copied to
            ' every band to keep them consistent.
            If (GrossWeight = 16) Then
                ' Example: weight 16 at 12000 gives 0.5 + (0.83 - 0.5) * 0.4 = 0.632.
                ClimbIndex = SL10000(0) + (SL15000(0) - SL10000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL10000(0), SL15000(0), SL10000(1), SL15000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 12000 has percent 0.4 and gives 0.58 + (1.0 - 0.58) * 0.4 = 0.748.
                ClimbIndex = SL10000(1) + (SL15000(1) - SL10000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 12000, the corners are 0.58 and 1.0 for column 18, then 0.68
                ' and 1.12 for column 20, with percent 0.4.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL10000(1), SL15000(1), SL10000(2), SL15000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL10000(2) + (SL15000(2) - SL10000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL10000(2), SL15000(2), SL10000(3), SL15000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ' Weight 22 at 12500 has percent 0.5 and gives 0.72 + (1.25 - 0.72) * 0.5 = 0.985.
                ClimbIndex = SL10000(3) + (SL15000(3) - SL10000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL10000(3), SL15000(3), SL10000(4), SL15000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL10000(4) + (SL15000(4) - SL10000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL10000(4), SL15000(4), SL10000(5), SL15000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ' Weight 26 at 14000 has percent 0.8 and gives 0.9 + (1.5 - 0.9) * 0.8 = 1.38.
                ClimbIndex = SL10000(5) + (SL15000(5) - SL10000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL10000(5), SL15000(5), SL10000(6), SL15000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL10000(6) + (SL15000(6) - SL10000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL10000(6), SL15000(6), SL10000(7), SL15000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 11000 has percent 0.2 and gives 1.05 + (1.77 - 1.05) * 0.2 = 1.194.
                ClimbIndex = SL10000(7) + (SL15000(7) - SL10000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL10000(7), SL15000(7), SL10000(8), SL15000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL10000(8) + (SL15000(8) - SL10000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL10000(8), SL15000(8), SL10000(9), SL15000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL10000(9) + (SL15000(9) - SL10000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL10000(9), SL15000(9), SL10000(10), SL15000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 12500 gives 1.27 + (2.28 - 1.27) * 0.5 = 1.775.
                ClimbIndex = SL10000(10) + (SL15000(10) - SL10000(10)) * percent
            End If

        ElseIf (CruiseAlt = 15000) Then
            ' At exactly 15000 the row is read directly or halved between neighbouring columns.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 15000 returns 0.83, the value the band below reaches as
                ' percent approaches 1.
                ClimbIndex = SL15000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 15000 gives 0.83 - (0.83 - 1.0) * 0.5 = 0.915.
                ClimbIndex = SL15000(0) - (SL15000(0) - SL15000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 15000 returns 1.0 directly.
                ClimbIndex = SL15000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 15000 gives 1.0 - (1.0 - 1.12) * 0.5 = 1.06.
                ClimbIndex = SL15000(1) - (SL15000(1) - SL15000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL15000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ' Weight 21 at 15000 gives 1.12 - (1.12 - 1.25) * 0.5 = 1.185.
                ClimbIndex = SL15000(2) - (SL15000(2) - SL15000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL15000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 15000 gives 1.25 - (1.25 - 1.33) * 0.5 = 1.29.
                ClimbIndex = SL15000(3) - (SL15000(3) - SL15000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL15000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ' Weight 25 at 15000 gives 1.33 - (1.33 - 1.5) * 0.5 = 1.415.
                ClimbIndex = SL15000(4) - (SL15000(4) - SL15000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL15000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 15000 gives 1.5 - (1.5 - 1.65) * 0.5 = 1.575.
                ClimbIndex = SL15000(5) - (SL15000(5) - SL15000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL15000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ' Weight 29 at 15000 gives 1.65 - (1.65 - 1.77) * 0.5 = 1.71.
                ClimbIndex = SL15000(6) - (SL15000(6) - SL15000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL15000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 15000 gives 1.77 - (1.77 - 1.95) * 0.5 = 1.86.
                ClimbIndex = SL15000(7) - (SL15000(7) - SL15000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL15000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ' Weight 33 at 15000 gives 1.95 - (1.95 - 2.1) * 0.5 = 2.025.
                ClimbIndex = SL15000(8) - (SL15000(8) - SL15000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL15000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 15000 gives 2.1 - (2.1 - 2.28) * 0.5 = 2.19.
                ClimbIndex = SL15000(9) - (SL15000(9) - SL15000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 15000 returns 2.28 directly.
                ClimbIndex = SL15000(10)
            End If

        ElseIf (CruiseAlt > 15000 And CruiseAlt < 20000) Then
            ' Fraction within the 15000 to 20000 band. Example: CruiseAlt 16000 gives 1000 / 5000
            ' = 0.2.
            Dim percent As Double
            percent = (CruiseAlt - 15000) / (20000 - 15000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 16000 gives 0.83 + (1.2 - 0.83) * 0.2 = 0.904.
                ClimbIndex = SL15000(0) + (SL20000(0) - SL15000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL15000(0), SL20000(0), SL15000(1), SL20000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 16000 has percent 0.2 and gives 1.0 + (1.3 - 1.0) * 0.2 = 1.06.
                ClimbIndex = SL15000(1) + (SL20000(1) - SL15000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 16000, the corners are 1.0 and 1.3 for column 18, then 1.12 and
                ' 1.52 for column 20, with percent 0.2.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL15000(1), SL20000(1), SL15000(2), SL20000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL15000(2) + (SL20000(2) - SL15000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL15000(2), SL20000(2), SL15000(3), SL20000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL15000(3) + (SL20000(3) - SL15000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL15000(3), SL20000(3), SL15000(4), SL20000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' Weight 24 at 17500 gives 1.33 + (1.83 - 1.33) * 0.5 = 1.58.
                ClimbIndex = SL15000(4) + (SL20000(4) - SL15000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL15000(4), SL20000(4), SL15000(5), SL20000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL15000(5) + (SL20000(5) - SL15000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL15000(5), SL20000(5), SL15000(6), SL20000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL15000(6) + (SL20000(6) - SL15000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL15000(6), SL20000(6), SL15000(7), SL20000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 19000 has percent 0.8 and gives 1.77 + (2.45 - 1.77) * 0.8 = 2.314.
                ClimbIndex = SL15000(7) + (SL20000(7) - SL15000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL15000(7), SL20000(7), SL15000(8), SL20000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL15000(8) + (SL20000(8) - SL15000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL15000(8), SL20000(8), SL15000(9), SL20000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL15000(9) + (SL20000(9) - SL15000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL15000(9), SL20000(9), SL15000(10), SL20000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 17500 gives 2.28 + (3.13 - 2.28) * 0.5 = 2.705.
                ClimbIndex = SL15000(10) + (SL20000(10) - SL15000(10)) * percent
            End If

        ElseIf (CruiseAlt = 20000) Then
            ' At exactly 20000 the row is read directly or halved between neighbouring columns.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 20000 returns 1.2.
                ClimbIndex = SL20000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 20000 gives 1.2 - (1.2 - 1.3) * 0.5 = 1.25.
                ClimbIndex = SL20000(0) - (SL20000(0) - SL20000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ClimbIndex = SL20000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 20000 gives 1.3 - (1.3 - 1.52) * 0.5 = 1.41.
                ClimbIndex = SL20000(1) - (SL20000(1) - SL20000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL20000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ClimbIndex = SL20000(2) - (SL20000(2) - SL20000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL20000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 20000 gives 1.7 - (1.7 - 1.83) * 0.5 = 1.765.
                ClimbIndex = SL20000(3) - (SL20000(3) - SL20000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL20000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ClimbIndex = SL20000(4) - (SL20000(4) - SL20000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL20000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 20000 gives 2.02 - (2.02 - 2.23) * 0.5 = 2.125.
                ClimbIndex = SL20000(5) - (SL20000(5) - SL20000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL20000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ClimbIndex = SL20000(6) - (SL20000(6) - SL20000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL20000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 20000 gives 2.45 - (2.45 - 2.63) * 0.5 = 2.54.
                ClimbIndex = SL20000(7) - (SL20000(7) - SL20000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL20000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ClimbIndex = SL20000(8) - (SL20000(8) - SL20000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL20000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 20000 gives 2.8 - (2.8 - 3.13) * 0.5 = 2.965.
                ClimbIndex = SL20000(9) - (SL20000(9) - SL20000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 20000 returns 3.13 directly.
                ClimbIndex = SL20000(10)
            End If

        ElseIf (CruiseAlt > 20000 And CruiseAlt < 25000) Then
            ' Fraction within the 20000 to 25000 band. Example: CruiseAlt 22500 gives 0.5.
            Dim percent As Double
            percent = (CruiseAlt - 20000) / (25000 - 20000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 22500 gives 1.2 + (1.5 - 1.2) * 0.5 = 1.35.
                ClimbIndex = SL20000(0) + (SL25000(0) - SL20000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL20000(0), SL25000(0), SL20000(1), SL25000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 21000 has percent 0.2 and gives 1.3 + (1.7 - 1.3) * 0.2 = 1.38.
                ClimbIndex = SL20000(1) + (SL25000(1) - SL20000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 21000, the corners are 1.3 and 1.7 for column 18, then 1.52 and
                ' 1.95 for column 20, with percent 0.2.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL20000(1), SL25000(1), SL20000(2), SL25000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL20000(2) + (SL25000(2) - SL20000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL20000(2), SL25000(2), SL20000(3), SL25000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL20000(3) + (SL25000(3) - SL20000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL20000(3), SL25000(3), SL20000(4), SL25000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' Weight 24 at 22500 gives 1.83 + (2.34 - 1.83) * 0.5 = 2.085.
                ClimbIndex = SL20000(4) + (SL25000(4) - SL20000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL20000(4), SL25000(4), SL20000(5), SL25000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL20000(5) + (SL25000(5) - SL20000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL20000(5), SL25000(5), SL20000(6), SL25000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL20000(6) + (SL25000(6) - SL20000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL20000(6), SL25000(6), SL20000(7), SL25000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 24000 has percent 0.8 and gives 2.45 + (3.1 - 2.45) * 0.8 = 2.97.
                ClimbIndex = SL20000(7) + (SL25000(7) - SL20000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL20000(7), SL25000(7), SL20000(8), SL25000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL20000(8) + (SL25000(8) - SL20000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL20000(8), SL25000(8), SL20000(9), SL25000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL20000(9) + (SL25000(9) - SL20000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL20000(9), SL25000(9), SL20000(10), SL25000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 22500 gives 3.13 + (3.97 - 3.13) * 0.5 = 3.55.
                ClimbIndex = SL20000(10) + (SL25000(10) - SL20000(10)) * percent
            End If

        ElseIf (CruiseAlt = 25000) Then
            ' At exactly 25000 the row is read directly or halved between neighbouring columns.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 25000 returns 1.5.
                ClimbIndex = SL25000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 25000 gives 1.5 - (1.5 - 1.7) * 0.5 = 1.6.
                ClimbIndex = SL25000(0) - (SL25000(0) - SL25000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ClimbIndex = SL25000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 25000 gives 1.7 - (1.7 - 1.95) * 0.5 = 1.825.
                ClimbIndex = SL25000(1) - (SL25000(1) - SL25000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL25000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ClimbIndex = SL25000(2) - (SL25000(2) - SL25000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL25000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 25000 gives 2.2 - (2.2 - 2.34) * 0.5 = 2.27.
                ClimbIndex = SL25000(3) - (SL25000(3) - SL25000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL25000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ClimbIndex = SL25000(4) - (SL25000(4) - SL25000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL25000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 25000 gives 2.63 - (2.63 - 2.8) * 0.5 = 2.715.
                ClimbIndex = SL25000(5) - (SL25000(5) - SL25000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL25000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ClimbIndex = SL25000(6) - (SL25000(6) - SL25000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL25000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 25000 gives 3.1 - (3.1 - 3.37) * 0.5 = 3.235.
                ClimbIndex = SL25000(7) - (SL25000(7) - SL25000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL25000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ClimbIndex = SL25000(8) - (SL25000(8) - SL25000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL25000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 25000 gives 3.68 - (3.68 - 3.97) * 0.5 = 3.825.
                ClimbIndex = SL25000(9) - (SL25000(9) - SL25000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ClimbIndex = SL25000(10)
            End If

        ElseIf (CruiseAlt > 25000 And CruiseAlt < 30000) Then
            ' Fraction within the 25000 to 30000 band. Example: CruiseAlt 27500 gives 0.5.
            Dim percent As Double
            percent = (CruiseAlt - 25000) / (30000 - 25000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 27500 gives 1.5 + (1.95 - 1.5) * 0.5 = 1.725.
                ClimbIndex = SL25000(0) + (SL30000(0) - SL25000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL25000(0), SL30000(0), SL25000(1), SL30000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 26000 has percent 0.2 and gives 1.7 + (2.18 - 1.7) * 0.2 = 1.796.
                ClimbIndex = SL25000(1) + (SL30000(1) - SL25000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 26000, the corners are 1.7 and 2.18 for column 18, then 1.95
                ' and 2.45 for column 20, with percent 0.2.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL25000(1), SL30000(1), SL25000(2), SL30000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL25000(2) + (SL30000(2) - SL25000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL25000(2), SL30000(2), SL25000(3), SL30000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL25000(3) + (SL30000(3) - SL25000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL25000(3), SL30000(3), SL25000(4), SL30000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' Weight 24 at 27500 gives 2.34 + (3.0 - 2.34) * 0.5 = 2.67.
                ClimbIndex = SL25000(4) + (SL30000(4) - SL25000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL25000(4), SL30000(4), SL25000(5), SL30000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL25000(5) + (SL30000(5) - SL25000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL25000(5), SL30000(5), SL25000(6), SL30000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL25000(6) + (SL30000(6) - SL25000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL25000(6), SL30000(6), SL25000(7), SL30000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 29000 has percent 0.8 and gives 3.1 + (3.98 - 3.1) * 0.8 = 3.804.
                ClimbIndex = SL25000(7) + (SL30000(7) - SL25000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL25000(7), SL30000(7), SL25000(8), SL30000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL25000(8) + (SL30000(8) - SL25000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL25000(8), SL30000(8), SL25000(9), SL30000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL25000(9) + (SL30000(9) - SL25000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL25000(9), SL30000(9), SL25000(10), SL30000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 27500 gives 3.97 + (5.13 - 3.97) * 0.5 = 4.55.
                ClimbIndex = SL25000(10) + (SL30000(10) - SL25000(10)) * percent
            End If

        ElseIf (CruiseAlt = 30000) Then
            ' At exactly 30000 the row is read directly or halved between neighbouring columns.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 30000 returns 1.95.
                ClimbIndex = SL30000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 30000 gives 1.95 - (1.95 - 2.18) * 0.5 = 2.065.
                ClimbIndex = SL30000(0) - (SL30000(0) - SL30000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ClimbIndex = SL30000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 30000 gives 2.18 - (2.18 - 2.45) * 0.5 = 2.315.
                ClimbIndex = SL30000(1) - (SL30000(1) - SL30000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL30000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ClimbIndex = SL30000(2) - (SL30000(2) - SL30000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL30000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 30000 gives 2.7 - (2.7 - 3.0) * 0.5 = 2.85.
                ClimbIndex = SL30000(3) - (SL30000(3) - SL30000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL30000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ClimbIndex = SL30000(4) - (SL30000(4) - SL30000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL30000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 30000 gives 3.27 - (3.27 - 3.6) * 0.5 = 3.435.
                ClimbIndex = SL30000(5) - (SL30000(5) - SL30000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL30000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ClimbIndex = SL30000(6) - (SL30000(6) - SL30000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL30000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 30000 gives 3.98 - (3.98 - 4.3) * 0.5 = 4.14.
                ClimbIndex = SL30000(7) - (SL30000(7) - SL30000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL30000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ClimbIndex = SL30000(8) - (SL30000(8) - SL30000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL30000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 30000 gives 4.7 - (4.7 - 5.13) * 0.5 = 4.915.
                ClimbIndex = SL30000(9) - (SL30000(9) - SL30000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ClimbIndex = SL30000(10)
            End If

        ElseIf (CruiseAlt > 30000 And CruiseAlt < 35000) Then
            ' Fraction within the 30000 to 35000 band. Example: CruiseAlt 32500 gives 0.5.
            Dim percent As Double
            percent = (CruiseAlt - 30000) / (35000 - 30000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 32500 gives 1.95 + (2.3 - 1.95) * 0.5 = 2.125.
                ClimbIndex = SL30000(0) + (SL35000(0) - SL30000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL30000(0), SL35000(0), SL30000(1), SL35000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 31000 has percent 0.2 and gives 2.18 + (2.73 - 2.18) * 0.2 = 2.29.
                ClimbIndex = SL30000(1) + (SL35000(1) - SL30000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 31000, the corners are 2.18 and 2.73 for column 18, then 2.45
                ' and 3.05 for column 20, with percent 0.2.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL30000(1), SL35000(1), SL30000(2), SL35000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL30000(2) + (SL35000(2) - SL30000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL30000(2), SL35000(2), SL30000(3), SL35000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL30000(3) + (SL35000(3) - SL30000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL30000(3), SL35000(3), SL30000(4), SL35000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' Weight 24 at 32500 gives 3.0 + (3.8 - 3.0) * 0.5 = 3.4.
                ClimbIndex = SL30000(4) + (SL35000(4) - SL30000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL30000(4), SL35000(4), SL30000(5), SL35000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL30000(5) + (SL35000(5) - SL30000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL30000(5), SL35000(5), SL30000(6), SL35000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL30000(6) + (SL35000(6) - SL30000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL30000(6), SL35000(6), SL30000(7), SL35000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 34000 has percent 0.8 and gives 3.98 + (5.2 - 3.98) * 0.8 = 4.956.
                ClimbIndex = SL30000(7) + (SL35000(7) - SL30000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL30000(7), SL35000(7), SL30000(8), SL35000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL30000(8) + (SL35000(8) - SL30000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL30000(8), SL35000(8), SL30000(9), SL35000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL30000(9) + (SL35000(9) - SL30000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL30000(9), SL35000(9), SL30000(10), SL35000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 32500 gives 5.13 + (7.13 - 5.13) * 0.5 = 6.13.
                ClimbIndex = SL30000(10) + (SL35000(10) - SL30000(10)) * percent
            End If

        ElseIf (CruiseAlt = 35000) Then
            ' At exactly 35000 the row is read directly or halved between neighbouring columns.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 35000 returns 2.3.
                ClimbIndex = SL35000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 35000 gives 2.3 - (2.3 - 2.73) * 0.5 = 2.515.
                ClimbIndex = SL35000(0) - (SL35000(0) - SL35000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ClimbIndex = SL35000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 35000 gives 2.73 - (2.73 - 3.05) * 0.5 = 2.89.
                ClimbIndex = SL35000(1) - (SL35000(1) - SL35000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL35000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ClimbIndex = SL35000(2) - (SL35000(2) - SL35000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL35000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 35000 gives 3.45 - (3.45 - 3.8) * 0.5 = 3.625.
                ClimbIndex = SL35000(3) - (SL35000(3) - SL35000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL35000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ClimbIndex = SL35000(4) - (SL35000(4) - SL35000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL35000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 35000 gives 4.25 - (4.25 - 4.7) * 0.5 = 4.475.
                ClimbIndex = SL35000(5) - (SL35000(5) - SL35000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL35000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ClimbIndex = SL35000(6) - (SL35000(6) - SL35000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL35000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 35000 gives 5.2 - (5.2 - 5.75) * 0.5 = 5.475.
                ClimbIndex = SL35000(7) - (SL35000(7) - SL35000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL35000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ClimbIndex = SL35000(8) - (SL35000(8) - SL35000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL35000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 35000 gives 6.33 - (6.33 - 7.13) * 0.5 = 6.73.
                ClimbIndex = SL35000(9) - (SL35000(9) - SL35000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ClimbIndex = SL35000(10)
            End If

        ElseIf (CruiseAlt > 35000 And CruiseAlt < 40000) Then
            ' Fraction within the 35000 to 40000 band. Example: CruiseAlt 37500 gives 0.5.
            Dim percent As Double
            percent = (CruiseAlt - 35000) / (40000 - 35000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 37500 gives 2.3 + (3.14 - 2.3) * 0.5 = 2.72.
                ClimbIndex = SL35000(0) + (SL40000(0) - SL35000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL35000(0), SL40000(0), SL35000(1), SL40000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 36000 has percent 0.2 and gives 2.73 + (3.55 - 2.73) * 0.2 = 2.894.
                ClimbIndex = SL35000(1) + (SL40000(1) - SL35000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 36000, the corners are 2.73 and 3.55 for column 18, then 3.05
                ' and 4.1 for column 20, with percent 0.2.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL35000(1), SL40000(1), SL35000(2), SL40000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL35000(2) + (SL40000(2) - SL35000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL35000(2), SL40000(2), SL35000(3), SL40000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL35000(3) + (SL40000(3) - SL35000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL35000(3), SL40000(3), SL35000(4), SL40000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' Weight 24 at 37500 gives 3.8 + (5.25 - 3.8) * 0.5 = 4.525.
                ClimbIndex = SL35000(4) + (SL40000(4) - SL35000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL35000(4), SL40000(4), SL35000(5), SL40000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL35000(5) + (SL40000(5) - SL35000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL35000(5), SL40000(5), SL35000(6), SL40000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL35000(6) + (SL40000(6) - SL35000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL35000(6), SL40000(6), SL35000(7), SL40000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 39000 has percent 0.8 and gives 5.2 + (7.8 - 5.2) * 0.8 = 7.28.
                ' This band's steep upper row makes the result change much faster per foot than in
                ' the bands below.
                ClimbIndex = SL35000(7) + (SL40000(7) - SL35000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL35000(7), SL40000(7), SL35000(8), SL40000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL35000(8) + (SL40000(8) - SL35000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL35000(8), SL40000(8), SL35000(9), SL40000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL35000(9) + (SL40000(9) - SL35000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL35000(9), SL40000(9), SL35000(10), SL40000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Example: weight 36 at 37500 gives 7.13 + (13.0 - 7.13) * 0.5 = 10.065.
                ClimbIndex = SL35000(10) + (SL40000(10) - SL35000(10)) * percent
            End If

        ElseIf (CruiseAlt = 40000) Then
            ' At exactly 40000 the row is read directly or halved between neighbouring columns.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 40000 returns 3.14.
                ClimbIndex = SL40000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 40000 gives 3.14 - (3.14 - 3.55) * 0.5 = 3.345.
                ClimbIndex = SL40000(0) - (SL40000(0) - SL40000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ClimbIndex = SL40000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 40000 gives 3.55 - (3.55 - 4.1) * 0.5 = 3.825.
                ClimbIndex = SL40000(1) - (SL40000(1) - SL40000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL40000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ClimbIndex = SL40000(2) - (SL40000(2) - SL40000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL40000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 40000 gives 4.63 - (4.63 - 5.25) * 0.5 = 4.94.
                ClimbIndex = SL40000(3) - (SL40000(3) - SL40000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL40000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ClimbIndex = SL40000(4) - (SL40000(4) - SL40000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL40000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 40000 gives 5.95 - (5.95 - 6.78) * 0.5 = 6.365.
                ClimbIndex = SL40000(5) - (SL40000(5) - SL40000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL40000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ClimbIndex = SL40000(6) - (SL40000(6) - SL40000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL40000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ' Weight 31 at 40000 gives 7.8 - (7.8 - 9.3) * 0.5 = 8.55.
                ClimbIndex = SL40000(7) - (SL40000(7) - SL40000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL40000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ' Weight 33 at 40000 gives 9.3 - (9.3 - 11.0) * 0.5 = 10.15.
                ClimbIndex = SL40000(8) - (SL40000(8) - SL40000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL40000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ' Weight 35 at 40000 gives 11.0 - (11.0 - 13.0) * 0.5 = 12.0.
                ClimbIndex = SL40000(9) - (SL40000(9) - SL40000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 40000 returns 13.0, the largest entry in any row below the 50000
                ' row.
                ClimbIndex = SL40000(10)
            End If

        ElseIf (CruiseAlt > 40000 And CruiseAlt < 45000) Then
            ' Fraction within the 40000 to 45000 band. Example: CruiseAlt 42500 gives 0.5.
            Dim percent As Double
            percent = (CruiseAlt - 40000) / (45000 - 40000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 42500 gives 3.14 + (3.95 - 3.14) * 0.5 = 3.545.
                ClimbIndex = SL40000(0) + (SL45000(0) - SL40000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL40000(0), SL45000(0), SL40000(1), SL45000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 41000 has percent 0.2 and gives 3.55 + (4.75 - 3.55) * 0.2 = 3.79.
                ClimbIndex = SL40000(1) + (SL45000(1) - SL40000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 41000, the corners are 3.55 and 4.75 for column 18, then 4.1
                ' and 5.63 for column 20, with percent 0.2.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL40000(1), SL45000(1), SL40000(2), SL45000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL40000(2) + (SL45000(2) - SL40000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL40000(2), SL45000(2), SL40000(3), SL45000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL40000(3) + (SL45000(3) - SL40000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL40000(3), SL45000(3), SL40000(4), SL45000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' Weight 24 at 42500 gives 5.25 + (8.0 - 5.25) * 0.5 = 6.625.
                ClimbIndex = SL40000(4) + (SL45000(4) - SL40000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL40000(4), SL45000(4), SL40000(5), SL45000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL40000(5) + (SL45000(5) - SL40000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL40000(5), SL45000(5), SL40000(6), SL45000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ' Weight 28 at 42500 gives 6.78 + (12.3 - 6.78) * 0.5 = 9.54.
                ClimbIndex = SL40000(6) + (SL45000(6) - SL40000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL40000(6), SL45000(6), SL40000(7), SL45000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 44000 has percent 0.8 and gives 7.8 + (12.3 - 7.8) * 0.8 = 11.4.
                ClimbIndex = SL40000(7) + (SL45000(7) - SL40000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL40000(7), SL45000(7), SL40000(8), SL45000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL40000(8) + (SL45000(8) - SL40000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL40000(8), SL45000(8), SL40000(9), SL45000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ' Weight 34 at 42500 gives 11.0 + (12.3 - 11.0) * 0.5 = 11.65.
                ClimbIndex = SL40000(9) + (SL45000(9) - SL40000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ' For weight 35, the column 34 pair rises from 11.0 to 12.3, while the column 36
                ' pair falls from 13.0 to 12.3. The two columns move in opposite directions as
                ' percent grows, and they meet at 12.3 when percent reaches 1.
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL40000(9), SL45000(9), SL40000(10), SL45000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' The upper row is flat at 12.3 from index 6 up. At index 10 the 40000 value
                ' (13.0) is higher than the 45000 value, so the result falls as altitude rises
                ' here. Example: weight 36 at 42500 gives 13.0 + (12.3 - 13.0) * 0.5 = 12.65.
                ClimbIndex = SL40000(10) + (SL45000(10) - SL40000(10)) * percent
            End If

        ElseIf (CruiseAlt = 45000) Then
            ' At exactly 45000 the row is read directly or halved between neighbouring columns.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 45000 returns 3.95.
                ClimbIndex = SL45000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 45000 gives 3.95 - (3.95 - 4.75) * 0.5 = 4.35.
                ClimbIndex = SL45000(0) - (SL45000(0) - SL45000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ClimbIndex = SL45000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 45000 gives 4.75 - (4.75 - 5.63) * 0.5 = 5.19.
                ClimbIndex = SL45000(1) - (SL45000(1) - SL45000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL45000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ClimbIndex = SL45000(2) - (SL45000(2) - SL45000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL45000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Weight 23 at 45000 gives 6.7 - (6.7 - 8.0) * 0.5 = 7.35.
                ClimbIndex = SL45000(3) - (SL45000(3) - SL45000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL45000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ' Weight 25 at 45000 gives 8.0 - (8.0 - 10.0) * 0.5 = 9.0.
                ClimbIndex = SL45000(4) - (SL45000(4) - SL45000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL45000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ' Weight 27 at 45000 gives 10.0 - (10.0 - 12.3) * 0.5 = 11.15. This is the last
                ' odd weight in this row whose result differs from 12.3.
                ClimbIndex = SL45000(5) - (SL45000(5) - SL45000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL45000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ' Indices 6 and 7 are both 12.3, so the difference is zero and weight 29 also
                ' returns 12.3. The same holds for every odd weight from 29 to 35 in this row.
                ClimbIndex = SL45000(6) - (SL45000(6) - SL45000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 45000 returns 12.3. Weights 28 through 36 all return that value at
                ' this altitude.
                ClimbIndex = SL45000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ClimbIndex = SL45000(7) - (SL45000(7) - SL45000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL45000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ClimbIndex = SL45000(8) - (SL45000(8) - SL45000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL45000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ClimbIndex = SL45000(9) - (SL45000(9) - SL45000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 45000 returns 12.3, which is lower than the 13.0 it returns at
                ' 40000.
                ClimbIndex = SL45000(10)
            End If

        ElseIf (CruiseAlt > 45000 And CruiseAlt < 50000) Then
            ' Fraction within the 45000 to 50000 band. Example: CruiseAlt 47500 gives 0.5.
            Dim percent As Double
            percent = (CruiseAlt - 45000) / (50000 - 45000)

            If (GrossWeight = 16) Then
                ' Example: weight 16 at 47500 gives 3.95 + (6.08 - 3.95) * 0.5 = 5.015.
                ClimbIndex = SL45000(0) + (SL500000(0) - SL45000(0)) * percent
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                ClimbIndex = Interpolate(16, 2, GrossWeight, SL45000(0), SL500000(0), SL45000(1), SL500000(1), percent)
            ElseIf (GrossWeight = 18) Then
                ' Weight 18 at 46000 has percent 0.2 and gives 4.75 + (7.55 - 4.75) * 0.2 = 5.31.
                ClimbIndex = SL45000(1) + (SL500000(1) - SL45000(1)) * percent
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                ' For weight 19 at 46000, the corners are 4.75 and 7.55 for column 18, then 5.63
                ' and 10.0 for column 20, with percent 0.2.
                ClimbIndex = Interpolate(18, 2, GrossWeight, SL45000(1), SL500000(1), SL45000(2), SL500000(2), percent)
            ElseIf (GrossWeight = 20) Then
                ' Weight 20 at 47500 gives 5.63 + (10.0 - 5.63) * 0.5 = 7.815.
                ClimbIndex = SL45000(2) + (SL500000(2) - SL45000(2)) * percent
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ClimbIndex = Interpolate(20, 2, GrossWeight, SL45000(2), SL500000(2), SL45000(3), SL500000(3), percent)
            ElseIf (GrossWeight = 22) Then
                ' Weight 22 at 47500 gives 6.7 + (14.0 - 6.7) * 0.5 = 10.35.
                ClimbIndex = SL45000(3) + (SL500000(3) - SL45000(3)) * percent
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ClimbIndex = Interpolate(22, 2, GrossWeight, SL45000(3), SL500000(3), SL45000(4), SL500000(4), percent)
            ElseIf (GrossWeight = 24) Then
                ' From index 3 up, the upper row is 14.0, so the result depends on the 45000 row
                ' and the altitude fraction. Example: weight 24 at 47500 gives 8.0 + (14.0 - 8.0)
                ' * 0.5 = 11.0.
                ClimbIndex = SL45000(4) + (SL500000(4) - SL45000(4)) * percent
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ClimbIndex = Interpolate(24, 2, GrossWeight, SL45000(4), SL500000(4), SL45000(5), SL500000(5), percent)
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL45000(5) + (SL500000(5) - SL45000(5)) * percent
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ClimbIndex = Interpolate(26, 2, GrossWeight, SL45000(5), SL500000(5), SL45000(6), SL500000(6), percent)
            ElseIf (GrossWeight = 28) Then
                ' From index 6 up, both rows in this band are flat: 12.3 below and 14.0 above.
                ' Every weight from 28 to 36 therefore gives the same result, 12.3 + 1.7 *
                ' percent. Example: weight 28 at 49000 has percent 0.8 and gives 12.3 + 1.7 * 0.8
                ' = 13.66.
                ClimbIndex = SL45000(6) + (SL500000(6) - SL45000(6)) * percent
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                ClimbIndex = Interpolate(28, 2, GrossWeight, SL45000(6), SL500000(6), SL45000(7), SL500000(7), percent)
            ElseIf (GrossWeight = 30) Then
                ' Weight 30 at 47500 gives 12.3 + (14.0 - 12.3) * 0.5 = 13.15, the same as weight
                ' 36 at that altitude.
                ClimbIndex = SL45000(7) + (SL500000(7) - SL45000(7)) * percent
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                ClimbIndex = Interpolate(30, 2, GrossWeight, SL45000(7), SL500000(7), SL45000(8), SL500000(8), percent)
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL45000(8) + (SL500000(8) - SL45000(8)) * percent
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ClimbIndex = Interpolate(32, 2, GrossWeight, SL45000(8), SL500000(8), SL45000(9), SL500000(9), percent)
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL45000(9) + (SL500000(9) - SL45000(9)) * percent
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ClimbIndex = Interpolate(34, 2, GrossWeight, SL45000(9), SL500000(9), SL45000(10), SL500000(10), percent)
            ElseIf (GrossWeight = 36) Then
                ' Example: weight 36 at 47500 gives 12.3 + (14.0 - 12.3) * 0.5 = 13.15.
                ClimbIndex = SL45000(10) + (SL500000(10) - SL45000(10)) * percent
            End If

        ElseIf (CruiseAlt = 50000) Then
            ' 50000 is the highest altitude with a row. There is no band above it, so anything
            ' over 50000 falls to the final Else.
            If (GrossWeight = 16) Then
                ' Weight 16 at exactly 50000 returns 6.08.
                ClimbIndex = SL500000(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 18) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 16) / 2
                ' Example: weight 17 at 50000 gives 6.08 - (6.08 - 7.55) * 0.5 = 6.815.
                ClimbIndex = SL500000(0) - (SL500000(0) - SL500000(1)) * gwAdjust
            ElseIf (GrossWeight = 18) Then
                ClimbIndex = SL500000(1)
            ElseIf (GrossWeight > 18 And GrossWeight < 20) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 18) / 2
                ' Weight 19 at 50000 gives 7.55 - (7.55 - 10.0) * 0.5 = 8.775.
                ClimbIndex = SL500000(1) - (SL500000(1) - SL500000(2)) * gwAdjust
            ElseIf (GrossWeight = 20) Then
                ClimbIndex = SL500000(2)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 20) / 2
                ' Weight 21 at 50000 gives 10.0 - (10.0 - 14.0) * 0.5 = 12.0. This is the last odd
                ' weight in this row whose result differs from 14.0.
                ClimbIndex = SL500000(2) - (SL500000(2) - SL500000(3)) * gwAdjust
            ElseIf (GrossWeight = 22) Then
                ClimbIndex = SL500000(3)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 22) / 2
                ' Indices 3 and 4 are both 14.0, so weight 23 returns 14.0. The same holds for
                ' every odd weight from 23 to 35 in this row.
                ClimbIndex = SL500000(3) - (SL500000(3) - SL500000(4)) * gwAdjust
            ElseIf (GrossWeight = 24) Then
                ClimbIndex = SL500000(4)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 24) / 2
                ClimbIndex = SL500000(4) - (SL500000(4) - SL500000(5)) * gwAdjust
            ElseIf (GrossWeight = 26) Then
                ClimbIndex = SL500000(5)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 26) / 2
                ClimbIndex = SL500000(5) - (SL500000(5) - SL500000(6)) * gwAdjust
            ElseIf (GrossWeight = 28) Then
                ClimbIndex = SL500000(6)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 28) / 2
                ClimbIndex = SL500000(6) - (SL500000(6) - SL500000(7)) * gwAdjust
            ElseIf (GrossWeight = 30) Then
                ClimbIndex = SL500000(7)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 30) / 2
                ClimbIndex = SL500000(7) - (SL500000(7) - SL500000(8)) * gwAdjust
            ElseIf (GrossWeight = 32) Then
                ClimbIndex = SL500000(8)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 32) / 2
                ClimbIndex = SL500000(8) - (SL500000(8) - SL500000(9)) * gwAdjust
            ElseIf (GrossWeight = 34) Then
                ClimbIndex = SL500000(9)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim gwAdjust As Double
                gwAdjust = (GrossWeight - 34) / 2
                ClimbIndex = SL500000(9) - (SL500000(9) - SL500000(10)) * gwAdjust
            ElseIf (GrossWeight = 36) Then
                ' Weight 36 at 50000 returns 14.0, the largest entry in the table. One foot
                ' higher, at 50001, the final Else returns 0.0. The result drops from its maximum
                ' to zero across that single step.
                ClimbIndex = SL500000(10)
            End If
        Else
            ' Reached for negative CruiseAlt and for anything above 50000. Both give 0.0, the same
            ' value as the base-airfield case, so a caller cannot tell them apart by the result.
            ClimbIndex = 0.0
        End If

        ' Assigning to the function name sets the return value. The value is 0.0 whenever neither
        ' the altitude nor the weight test matched.
        MilClimbIndex = ClimbIndex


    End Function


End Class
