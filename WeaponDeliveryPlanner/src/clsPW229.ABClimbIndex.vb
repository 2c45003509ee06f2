Partial Public Class clsPW229

    ''' <summary>
    ''' Returns the afterburner climb index for a gross weight and target cruise altitude from an
    ''' 11-row by 15-column chart. Rows are the altitudes 0, 5000, 10000 and so on up to 50000.
    ''' Columns are the gross weights 20 to 48 thousand in steps of 2 thousand. Between chart points
    ''' the value is blended in a straight line along altitude, along weight, or along both. Any
    ''' weight or altitude off the chart returns 0, which is also the sea-level value, so the result
    ''' alone does not show whether an input was on the chart.
    ''' </summary>
    Public Function ABClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double

        ' Fraction of the way through the current 5000-wide altitude band, from just above 0 to
        ' just below 1. For example, 12500 gives (12500 - 10000) / 5000 = 0.5. It is set only in
        ' the in-between altitude branches and is unused at exact chart altitudes.
        Dim Delta As Double
        ' Height of CruiseAlt above the lower chart row of its band.
        Dim d1 As Double
        ' Band height. It is always 5000 because the rows are spaced 5000 apart, and every branch
        ' below relies on that spacing.
        Dim t1 As Double

        ' Fraction between two weight columns at an exact chart altitude. GrossWeight is a whole
        ' number of thousands by the time this is set, so the value is always (odd weight -
        ' lighter even column) / 2 = 0.5.
        Dim r1 As Double
        ' Index i in every row is the column for a rounded GrossWeight of 20 + 2 * i thousand, so
        ' index 0 is 20, index 5 is 30 and index 14 is 48. The branches below read A9 through K9
        ' as the exact values at 0, 5000, 10000 and so on up to 50000. Each labelled row is
        ' therefore used as the value at the top of its labelled range, not as an average over the
        ' range. Every row must keep 15 entries in this order, because each branch names its
        ' indices directly.
        Dim A9(0 To 14), B9(0 To 14), C9(0 To 14), D9(0 To 14), E9(0 To 14), F9(0 To 14) As Double
        ' Each row is shared by three places. For example, C9 is the upper edge of the 5000-10000
        ' band, the exact value at 10000 and the lower edge of the 10000-15000 band, so changing
        ' one entry moves results in all three.
        Dim G9(0 To 14), H9(0 To 14), I9(0 To 14), J9(0 To 14), K9(0 To 14) As Double

        ' RV starts at 0 and is returned unchanged whenever no branch below matches. That covers a
        ' rounded weight outside 20 to 48, an altitude below 0 and an altitude above 50000.
        Dim RV As Double = 0

        'sea level
        A9(0) = 0
        ' A9 is read only by the band strictly between 0 and 5000. The CruiseAlt = 0 branch sets
        ' RV directly and never reads this row, so editing an entry here changes results only for
        ' altitudes from 1 to 4999.
        A9(1) = 0
        A9(2) = 0
        A9(3) = 0
        A9(4) = 0
        A9(5) = 0
        A9(6) = 0
        A9(7) = 0
        A9(8) = 0
        A9(9) = 0
        ' Index 10 is the 40 thousand column. Like every sea-level entry, it makes the lower-edge
        ' term of the 0-5000 formulas drop out for that weight.
        A9(10) = 0
        A9(11) = 0
        A9(12) = 0
        A9(13) = 0
        A9(14) = 0

        '1-5000
        B9(0) = 0.01
        ' Index 1 is the 22 thousand column. A rounded weight of 22 returns 0.02 at exactly 5000,
        ' and 0.01 at 2500 in the band below.
        B9(1) = 0.02
        B9(2) = 0.03
        B9(3) = 0.05
        ' Index 4 is the 28 thousand column. The step from index 3 (0.05) to this 0.1 is 0.05, the
        ' largest jump between neighbouring columns in this row.
        B9(4) = 0.1
        B9(5) = 0.11
        B9(6) = 0.15
        B9(7) = 0.16
        ' Index 8 is the 36 thousand column. This value of 0.19 is the upper edge for weight 36 in
        ' the 0-5000 band and the lower edge in the 5000-10000 band.
        B9(8) = 0.19
        B9(9) = 0.2
        B9(10) = 0.21
        B9(11) = 0.24
        B9(12) = 0.25
        B9(13) = 0.26
        ' Index 14 is the 48 thousand column and the heaviest entry in the row. A weight that
        ' rounds to 49 or more finds no branch, so this value is never blended with anything
        ' heavier.
        B9(14) = 0.29

        '5001-10000
        C9(0) = 0.02
        ' Index 1 at 10000 is 0.03, only 0.01 above the 5000 row's 0.02. Weight 22 therefore
        ' barely rises across the 5000-10000 band.
        C9(1) = 0.03
        C9(2) = 0.05
        ' From index 3 onward, each entry in this row is exactly twice the 5000-row entry at the
        ' same index, for example 0.1 against 0.05 and 0.58 against 0.29. Those columns double
        ' across the 5000-10000 band.
        C9(3) = 0.1
        C9(4) = 0.2
        C9(5) = 0.22
        C9(6) = 0.3
        C9(7) = 0.32
        ' Index 8 is the 36 thousand column. Weight 36 at 7500 gives 0.19 + (0.38 - 0.19) * 0.5 =
        ' 0.285.
        C9(8) = 0.38
        C9(9) = 0.4
        C9(10) = 0.42
        C9(11) = 0.48
        C9(12) = 0.5
        C9(13) = 0.52
        ' Weight 48 at 7500 gives 0.29 + (0.58 - 0.29) * 0.5 = 0.435, halfway between this entry
        ' and the 5000 row's.
        C9(14) = 0.58

        '10001-15000
        D9(0) = 0.04
        ' Index 1 at 15000 is 0.08, so weight 22 at 12500 gives 0.03 + (0.08 - 0.03) * 0.5 =
        ' 0.055.
        D9(1) = 0.08
        D9(2) = 0.14
        D9(3) = 0.23
        D9(4) = 0.34
        D9(5) = 0.41
        ' Index 6 is the 32 thousand column. This 0.48 is the lower edge for weight 32 in the
        ' 15000-20000 band and the upper edge in the 10000-15000 band.
        D9(6) = 0.48
        D9(7) = 0.54
        D9(8) = 0.62
        D9(9) = 0.65
        D9(10) = 0.71
        D9(11) = 0.78
        D9(12) = 0.83
        D9(13) = 0.87
        ' Weight 48 at 12500 gives 0.58 + (0.94 - 0.58) * 0.5 = 0.76.
        D9(14) = 0.94

        '15001-20000
        E9(0) = 0.05
        ' Index 1 at 20000 is 0.12, up from 0.08 at 15000, so weight 22 at 17500 gives 0.1.
        E9(1) = 0.12
        E9(2) = 0.22
        E9(3) = 0.35
        E9(4) = 0.48
        E9(5) = 0.6
        E9(6) = 0.65
        E9(7) = 0.75
        E9(8) = 0.85
        E9(9) = 0.9
        ' Index 10, the 40 thousand column, is the first entry in this row to reach 1.0. At
        ' exactly 20000, every rounded weight from 40 to 48 returns at least 1.0.
        E9(10) = 1.0
        E9(11) = 1.08
        E9(12) = 1.15
        E9(13) = 1.22
        ' The 48 thousand column at 20000 is 1.3, so weight 48 at 17500 gives 0.94 + (1.3 - 0.94)
        ' * 0.5 = 1.12.
        E9(14) = 1.3

        '20001-25000
        F9(0) = 0.2
        ' Column 1 rises from 0.12 at 20000 to 0.3 here. Weight 22 at 22500 therefore gives 0.12 +
        ' (0.3 - 0.12) * 0.5 = 0.21.
        F9(1) = 0.3
        F9(2) = 0.4
        F9(3) = 0.55
        F9(4) = 0.7
        F9(5) = 0.82
        F9(6) = 0.9
        F9(7) = 1.05
        F9(8) = 1.19
        ' Index 9 is the 38 thousand column. Weight 38 at 22500 gives 0.9 + (1.3 - 0.9) * 0.5 =
        ' 1.1.
        F9(9) = 1.3
        F9(10) = 1.4
        F9(11) = 1.5
        F9(12) = 1.6
        F9(13) = 1.7
        ' The heaviest column reaches 1.8 at 25000. It is the lower edge that the 25000-30000 band
        ' starts from for weight 48.
        F9(14) = 1.8

        '25001-30000
        G9(0) = 0.38
        ' Index 1 at 30000 is 0.5. Weight 22 at 27500 gives 0.3 + (0.5 - 0.3) * 0.5 = 0.4.
        G9(1) = 0.5
        G9(2) = 0.62
        G9(3) = 0.82
        G9(4) = 1.02
        G9(5) = 1.2
        ' Index 6 (1.38) and index 7 (1.45) differ by only 0.07, while the steps on either side
        ' are 0.18 and 0.15. Weight 33 at 30000 therefore sits close to both neighbours at 1.415.
        G9(6) = 1.38
        G9(7) = 1.45
        G9(8) = 1.6
        G9(9) = 1.78
        G9(10) = 1.9
        G9(11) = 2.05
        G9(12) = 2.2
        G9(13) = 2.3
        ' Weight 48 at 27500 gives 1.8 + (2.45 - 1.8) * 0.5 = 2.125.
        G9(14) = 2.45

        '30001-35000
        H9(0) = 0.62
        H9(1) = 0.8
        ' Index 2 is the 24 thousand column. Weight 24 at 32500 gives 0.62 + (1.0 - 0.62) * 0.5 =
        ' 0.81.
        H9(2) = 1.0
        H9(3) = 1.22
        H9(4) = 1.45
        H9(5) = 1.68
        H9(6) = 1.85
        H9(7) = 2.05
        H9(8) = 2.22
        ' Index 9 is the 38 thousand column. Weight 38 at 32500 gives 1.78 + (2.42 - 1.78) * 0.5 =
        ' 2.1.
        H9(9) = 2.42
        H9(10) = 2.62
        H9(11) = 2.8
        H9(12) = 3.02
        H9(13) = 3.22
        ' The 48 thousand column at 35000 is 3.42, which is 0.97 above the 30000 row's 2.45.
        H9(14) = 3.42

        '35001-40000
        I9(0) = 1.05
        ' Index 1 at 40000 is 1.18. Weight 22 at 37500 gives 0.8 + (1.18 - 0.8) * 0.5 = 0.99.
        I9(1) = 1.18
        I9(2) = 1.5
        I9(3) = 1.8
        I9(4) = 2.1
        I9(5) = 2.4
        I9(6) = 2.7
        I9(7) = 2.98
        I9(8) = 3.22
        ' Index 9 is the 38 thousand column. Weight 38 at 40000 returns 3.58, and weight 37
        ' returns 3.22 - (3.22 - 3.58) * 0.5 = 3.4.
        I9(9) = 3.58
        I9(10) = 3.9
        I9(11) = 4.25
        I9(12) = 4.65
        I9(13) = 5.1
        ' The step from index 13 (5.1) to this 5.65 is 0.55, the largest between neighbouring
        ' columns in the 40000 row.
        I9(14) = 5.65

        '40001-45000
        J9(0) = 1.65
        ' Index 1 at 45000 is 2.0. Weight 22 at 42500 gives 1.18 + (2.0 - 1.18) * 0.5 = 1.59.
        J9(1) = 2.0
        J9(2) = 2.3
        J9(3) = 2.7
        J9(4) = 3.18
        J9(5) = 3.6
        J9(6) = 4.1
        J9(7) = 4.6
        J9(8) = 5.2
        J9(9) = 6.0
        ' The 40 thousand column jumps from 6.0 at index 9 to 7.2 here, and then by 1.98 to 9.18
        ' at index 11. Weights 39 to 42 therefore change steeply at 45000.
        J9(10) = 7.2
        ' From index 11 (42 thousand) through index 14 (48 thousand) this row holds a single
        ' value, 9.18. At 45000, every weight from 42 to 48 therefore gives 9.18, and weight 43
        ' blends 9.18 with 9.18.
        J9(11) = 9.18
        J9(12) = 9.18
        J9(13) = 9.18
        J9(14) = 9.18

        '45001-50000
        K9(0) = 2.58
        ' Index 1 at 50000 is 3.05. Weight 22 at 47500 gives 2.0 + (3.05 - 2.0) * 0.5 = 2.525.
        K9(1) = 3.05
        K9(2) = 3.62
        K9(3) = 4.35
        K9(4) = 5.2
        ' Index 5 is the 30 thousand column. The 6.4 here is the last entry of the 50000 row
        ' before it turns flat, so weight 31 at 50000 blends 6.4 with 8.45.
        K9(5) = 6.4
        ' From index 6 (32 thousand) through index 14 this row holds a single value, 8.45. From
        ' index 11 on, that is below the 45000 row's 9.18, so for weights 42 to 48 the result
        ' falls as altitude rises from 45000 to 50000.
        K9(6) = 8.45
        K9(7) = 8.45
        K9(8) = 8.45
        K9(9) = 8.45
        K9(10) = 8.45
        K9(11) = 8.45
        K9(12) = 8.45
        K9(13) = 8.45
        K9(14) = 8.45

        ' GrossWeight is an Integer, so the quotient is rounded back to a whole number of
        ' thousands, with halves going to the even neighbour. For example, 21400 becomes 21, 21500
        ' becomes 22 and 20500 becomes 20. The chart therefore accepts inputs from 19500 (19.5
        ' rounds to 20) to 48500 (48.5 rounds to 48); 19499 and 48501 round off the chart and
        ' return 0. After this line every weight test below compares whole numbers, so each
        ' "between two columns" branch is reached only by the one odd value in the middle.
        GrossWeight = GrossWeight / 1000

        ' This test runs before any weight check, so exact sea level returns 0 for every weight,
        ' including weights off the chart.
        If CruiseAlt = 0 Then
            ' RV already holds 0 from its declaration, so this assignment changes nothing. Its
            ' effect is to end the tests, which keeps CruiseAlt 0 out of the 0-5000 band where
            ' Delta would be 0.
            RV = 0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then

            ' Subtracting 0 keeps this band in the same shape as the others. Because every
            ' sea-level entry is 0, the result in this band is simply the 5000 row scaled by
            ' Delta. For example, weight 20 at 2500 gives 0 + (0.01 - 0) * 0.5 = 0.005.
            d1 = CruiseAlt - 0
            t1 = 5000
            ' CruiseAlt is an Integer, but d1 and t1 are Doubles, so the fraction is kept.
            ' CruiseAlt 1 gives 0.0002 and 4999 gives 0.9998.
            Delta = d1 / t1

            ' At an even weight only the altitude blend is needed: lower row + (upper row - lower
            ' row) * Delta. At Delta 0 this gives the lower row and at Delta 1 the upper row, so
            ' the result joins the exact-altitude blocks without a jump.
            If GrossWeight = 20 Then
                ' At 1000, Delta is 0.2 and weight 20 gives 0 + (0.01 - 0) * 0.2 = 0.002.
                RV = A9(0) + (B9(0) - A9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                ' This branch is reached only by a rounded weight of 21. The arguments are, in
                ' order: the lighter column's weight, the column spacing of 2, the rounded weight,
                ' the lower-row and upper-row values for the lighter column, the same pair for the
                ' heavier column, and the altitude fraction. Every band below repeats this
                ' argument order with its own pair of rows and columns, so any new band must keep
                ' it.
                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 A9(0), B9(0),
                                 A9(1), B9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                ' Weight 22 at 4000 has Delta 0.8 and gives 0 + (0.02 - 0) * 0.8 = 0.016.
                RV = A9(1) + (B9(1) - A9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                ' Rounded weight 23 takes the 22 and 24 columns, indices 1 and 2. The corner
                ' values passed are 0, 0.02, 0 and 0.03.
                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 A9(1), B9(1),
                                 A9(2), B9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 2500 gives 0 + 0.03 * 0.5 = 0.015.
                RV = A9(2) + (B9(2) - A9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                ' Rounded weight 25 uses lighter column index 2, not index 3. Every gap pairs
                ' index k with k + 1, where k = (lighter weight - 20) / 2, here (24 - 20) / 2 = 2.
                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 A9(2), B9(2),
                                 A9(3), B9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                ' Weight 26 at 2500 gives 0.05 * 0.5 = 0.025.
                RV = A9(3) + (B9(3) - A9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 A9(3), B9(3),
                                 A9(4), B9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                ' The 28 column reaches 0.1 at 5000, twice the 26 column's 0.05. At 2500, weight
                ' 28 gives 0.05 while weight 26 gives 0.025.
                RV = A9(4) + (B9(4) - A9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 A9(4), B9(4),
                                 A9(5), B9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 2500 gives 0.11 * 0.5 = 0.055, just above weight 28's 0.05 at the
                ' same altitude.
                RV = A9(5) + (B9(5) - A9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                ' Rounded weight 31 reads indices 5 and 6. The corner values passed are 0, 0.11, 0
                ' and 0.15.
                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 A9(5), B9(5),
                                 A9(6), B9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                RV = A9(6) + (B9(6) - A9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 A9(6), B9(6),
                                 A9(7), B9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                ' Weight 34 at 2500 gives 0 + 0.16 * 0.5 = 0.08.
                RV = A9(7) + (B9(7) - A9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 A9(7), B9(7),
                                 A9(8), B9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 1000 has Delta 0.2 and gives 0.19 * 0.2 = 0.038.
                RV = A9(8) + (B9(8) - A9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 A9(8), B9(8),
                                 A9(9), B9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 1250 has Delta 0.25 and gives 0.2 * 0.25 = 0.05.
                RV = A9(9) + (B9(9) - A9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 A9(9), B9(9),
                                 A9(10), B9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 2500 gives 0.21 * 0.5 = 0.105.
                RV = A9(10) + (B9(10) - A9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                ' Rounded weight 41 reads indices 10 and 11. The corner values passed are 0, 0.21,
                ' 0 and 0.24.
                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 A9(10), B9(10),
                                 A9(11), B9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 2500 gives 0.24 * 0.5 = 0.12.
                RV = A9(11) + (B9(11) - A9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 A9(11), B9(11),
                                 A9(12), B9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                ' Weight 44 at 2500 gives 0.25 * 0.5 = 0.125.
                RV = A9(12) + (B9(12) - A9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 A9(12), B9(12),
                                 A9(13), B9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                ' Weight 46 at 4500 has Delta 0.9 and gives 0.26 * 0.9 = 0.234.
                RV = A9(13) + (B9(13) - A9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                ' Rounded weight 47 is the last gap on the chart and reads indices 13 and 14, the
                ' two heaviest columns.
                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 A9(13), B9(13),
                                 A9(14), B9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' 48 is the last column. A rounded weight above 48 matches none of these branches
                ' and leaves RV at 0.
                RV = A9(14) + (B9(14) - A9(14)) * Delta
            End If


        ElseIf CruiseAlt = 5000 Then


            ' At an exact chart altitude the row is read directly with no altitude blend. Weight
            ' 20 here gives 0.01, the same value the 0-5000 band formula reaches at Delta 1.
            If GrossWeight = 20 Then
                ' No d1, t1 or Delta is computed at an exact chart altitude. Even weights read one
                ' entry, and odd weights use only r1.
                RV = B9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The form X(i) - (X(i) - X(i + 1)) * r1 equals X(i) + (X(i + 1) - X(i)) * r1, a
                ' straight-line step toward the heavier column. For example, weight 21 gives 0.01
                ' - (0.01 - 0.02) * 0.5 = 0.015. Every exact-altitude block uses this same form.
                r1 = (GrossWeight - 20) / 2
                RV = B9(0) - (B9(0) - B9(1)) * r1
            ElseIf GrossWeight = 22 Then
                ' Weight 22 at 5000 returns 0.02.
                RV = B9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.02 - (0.02 - 0.03) * 0.5 = 0.025.
                RV = B9(1) - (B9(1) - B9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = B9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                ' Weight 25 gives 0.03 - (0.03 - 0.05) * 0.5 = 0.04.
                RV = B9(2) - (B9(2) - B9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = B9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 crosses the largest step in the 5000 row and gives 0.05 - (0.05 - 0.1)
                ' * 0.5 = 0.075.
                RV = B9(3) - (B9(3) - B9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = B9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                ' Weight 29 gives 0.1 - (0.1 - 0.11) * 0.5 = 0.105.
                RV = B9(4) - (B9(4) - B9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = B9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                ' Weight 31 gives 0.11 - (0.11 - 0.15) * 0.5 = 0.13.
                RV = B9(5) - (B9(5) - B9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = B9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                RV = B9(6) - (B9(6) - B9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = B9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                ' Weight 35 gives 0.16 - (0.16 - 0.19) * 0.5 = 0.175.
                RV = B9(7) - (B9(7) - B9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = B9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                RV = B9(8) - (B9(8) - B9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = B9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                ' Weight 39 gives 0.2 - (0.2 - 0.21) * 0.5 = 0.205.
                RV = B9(9) - (B9(9) - B9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = B9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                ' Weight 41 gives 0.21 - (0.21 - 0.24) * 0.5 = 0.225.
                RV = B9(10) - (B9(10) - B9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = B9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                RV = B9(11) - (B9(11) - B9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = B9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                ' Weight 45 gives 0.25 - (0.25 - 0.26) * 0.5 = 0.255.
                RV = B9(12) - (B9(12) - B9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = B9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                ' Weight 47 gives 0.26 - (0.26 - 0.29) * 0.5 = 0.275.
                RV = B9(13) - (B9(13) - B9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 5000 returns 0.29. A rounded weight of 49 or more falls through
                ' every test here and keeps RV at 0.
                RV = B9(14)
            End If

        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then


            ' Blend between the 5000 row and the 10000 row. For example, weight 26 at 7500 has
            ' Delta 0.5 and gives 0.05 + (0.1 - 0.05) * 0.5 = 0.075.
            d1 = CruiseAlt - 5000
            t1 = 5000
            ' For even weights, CruiseAlt 5001 gives Delta 0.0002, so the result sits a tiny step
            ' above the exact 5000 value rather than jumping away from it.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 7500 gives 0.01 + (0.02 - 0.01) * 0.5 = 0.015.
                RV = B9(0) + (C9(0) - B9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                ' Rounded weight 21 passes the corners 0.01 and 0.02 for the 20 column and 0.02
                ' and 0.03 for the 22 column.
                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 B9(0), C9(0),
                                 B9(1), C9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                ' Weight 22 at 9000 has Delta 0.8 and gives 0.02 + (0.03 - 0.02) * 0.8 = 0.028.
                RV = B9(1) + (C9(1) - B9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 B9(1), C9(1),
                                 B9(2), C9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 7500 gives 0.03 + (0.05 - 0.03) * 0.5 = 0.04.
                RV = B9(2) + (C9(2) - B9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 B9(2), C9(2),
                                 B9(3), C9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                RV = B9(3) + (C9(3) - B9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 B9(3), C9(3),
                                 B9(4), C9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 7500 gives 0.1 + (0.2 - 0.1) * 0.5 = 0.15.
                RV = B9(4) + (C9(4) - B9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 B9(4), C9(4),
                                 B9(5), C9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 7500 gives 0.11 + (0.22 - 0.11) * 0.5 = 0.165.
                RV = B9(5) + (C9(5) - B9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 B9(5), C9(5),
                                 B9(6), C9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 6000 has Delta 0.2 and gives 0.15 + (0.3 - 0.15) * 0.2 = 0.18.
                RV = B9(6) + (C9(6) - B9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 B9(6), C9(6),
                                 B9(7), C9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = B9(7) + (C9(7) - B9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                ' Rounded weight 35 passes the corners 0.16 and 0.32 for the 34 column and 0.19
                ' and 0.38 for the 36 column.
                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 B9(7), C9(7),
                                 B9(8), C9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                RV = B9(8) + (C9(8) - B9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 B9(8), C9(8),
                                 B9(9), C9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 7500 gives 0.2 + (0.4 - 0.2) * 0.5 = 0.3.
                RV = B9(9) + (C9(9) - B9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 B9(9), C9(9),
                                 B9(10), C9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 7500 gives 0.21 + (0.42 - 0.21) * 0.5 = 0.315.
                RV = B9(10) + (C9(10) - B9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 B9(10), C9(10),
                                 B9(11), C9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                RV = B9(11) + (C9(11) - B9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                ' Rounded weight 43 passes the corners 0.24 and 0.48 for the 42 column and 0.25
                ' and 0.5 for the 44 column.
                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 B9(11), C9(11),
                                 B9(12), C9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                RV = B9(12) + (C9(12) - B9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 B9(12), C9(12),
                                 B9(13), C9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                ' Weight 46 at 7500 gives 0.26 + (0.52 - 0.26) * 0.5 = 0.39.
                RV = B9(13) + (C9(13) - B9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 B9(13), C9(13),
                                 B9(14), C9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 9500 has Delta 0.9 and gives 0.29 + (0.58 - 0.29) * 0.9 = 0.551.
                RV = B9(14) + (C9(14) - B9(14)) * Delta
            End If


        ElseIf CruiseAlt = 10000 Then

            ' The 10000 row is read directly. For example, weight 27 rounds into the 26-28 gap and
            ' gives 0.1 - (0.1 - 0.2) * 0.5 = 0.15.
            If GrossWeight = 20 Then
                ' Weight 20 at 10000 returns 0.02. This matches what the 5000-10000 band formula
                ' reaches at Delta 1 and what the 10000-15000 band starts from at Delta 0.
                RV = C9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = C9(0) - (C9(0) - C9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = C9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.03 - (0.03 - 0.05) * 0.5 = 0.04.
                RV = C9(1) - (C9(1) - C9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = C9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = C9(2) - (C9(2) - C9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = C9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                RV = C9(3) - (C9(3) - C9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = C9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                ' Weight 29 gives 0.2 - (0.2 - 0.22) * 0.5 = 0.21.
                RV = C9(4) - (C9(4) - C9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = C9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                RV = C9(5) - (C9(5) - C9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = C9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                ' Weight 33 gives 0.3 - (0.3 - 0.32) * 0.5 = 0.31.
                RV = C9(6) - (C9(6) - C9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = C9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                RV = C9(7) - (C9(7) - C9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = C9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                ' Weight 37 gives 0.38 - (0.38 - 0.4) * 0.5 = 0.39.
                RV = C9(8) - (C9(8) - C9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = C9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                RV = C9(9) - (C9(9) - C9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = C9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                ' Weight 41 gives 0.42 - (0.42 - 0.48) * 0.5 = 0.45.
                RV = C9(10) - (C9(10) - C9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = C9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                RV = C9(11) - (C9(11) - C9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = C9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                ' Weight 45 gives 0.5 - (0.5 - 0.52) * 0.5 = 0.51.
                RV = C9(12) - (C9(12) - C9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = C9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                ' Weight 47 gives 0.52 - (0.52 - 0.58) * 0.5 = 0.55.
                RV = C9(13) - (C9(13) - C9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 10000 returns 0.58, the last entry of the C9 row.
                RV = C9(14)
            End If

        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then


            ' Blend between the 10000 row and the 15000 row. For example, weight 40 at 11000 has
            ' Delta (11000 - 10000) / 5000 = 0.2 and gives 0.42 + (0.71 - 0.42) * 0.2 = 0.478.
            d1 = CruiseAlt - 10000
            t1 = 5000
            ' CruiseAlt 14999 gives Delta (14999 - 10000) / 5000 = 0.9998, just short of the 15000
            ' row.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 12500 gives 0.02 + (0.04 - 0.02) * 0.5 = 0.03.
                RV = C9(0) + (D9(0) - C9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                ' Rounded weight 21 passes the corners 0.02 and 0.04 for the 20 column and 0.03
                ' and 0.08 for the 22 column.
                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 C9(0), D9(0),
                                 C9(1), D9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = C9(1) + (D9(1) - C9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 C9(1), D9(1),
                                 C9(2), D9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 12500 gives 0.05 + (0.14 - 0.05) * 0.5 = 0.095.
                RV = C9(2) + (D9(2) - C9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 C9(2), D9(2),
                                 C9(3), D9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                ' Weight 26 at 12500 gives 0.1 + (0.23 - 0.1) * 0.5 = 0.165.
                RV = C9(3) + (D9(3) - C9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 C9(3), D9(3),
                                 C9(4), D9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                RV = C9(4) + (D9(4) - C9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 C9(4), D9(4),
                                 C9(5), D9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 12500 gives 0.22 + (0.41 - 0.22) * 0.5 = 0.315.
                RV = C9(5) + (D9(5) - C9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 C9(5), D9(5),
                                 C9(6), D9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                RV = C9(6) + (D9(6) - C9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                ' Rounded weight 33 passes the corners 0.3 and 0.48 for the 32 column and 0.32 and
                ' 0.54 for the 34 column.
                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 C9(6), D9(6),
                                 C9(7), D9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = C9(7) + (D9(7) - C9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 C9(7), D9(7),
                                 C9(8), D9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 12500 gives 0.38 + (0.62 - 0.38) * 0.5 = 0.5.
                RV = C9(8) + (D9(8) - C9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 C9(8), D9(8),
                                 C9(9), D9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                RV = C9(9) + (D9(9) - C9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 C9(9), D9(9),
                                 C9(10), D9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                RV = C9(10) + (D9(10) - C9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 C9(10), D9(10),
                                 C9(11), D9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 12500 gives 0.48 + (0.78 - 0.48) * 0.5 = 0.63.
                RV = C9(11) + (D9(11) - C9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 C9(11), D9(11),
                                 C9(12), D9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                RV = C9(12) + (D9(12) - C9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                ' Rounded weight 45 passes the corners 0.5 and 0.83 for the 44 column and 0.52 and
                ' 0.87 for the 46 column.
                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 C9(12), D9(12),
                                 C9(13), D9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = C9(13) + (D9(13) - C9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 C9(13), D9(13),
                                 C9(14), D9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 10500 has Delta 0.1 and gives 0.58 + (0.94 - 0.58) * 0.1 = 0.616.
                RV = C9(14) + (D9(14) - C9(14)) * Delta
            End If

        ElseIf CruiseAlt = 15000 Then


            ' The 15000 row is read directly. For example, weight 33 gives 0.48 - (0.48 - 0.54) *
            ' 0.5 = 0.51.
            If GrossWeight = 20 Then
                ' Weight 20 at 15000 returns 0.04.
                RV = D9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = D9(0) - (D9(0) - D9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = D9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.08 - (0.08 - 0.14) * 0.5 = 0.11.
                RV = D9(1) - (D9(1) - D9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = D9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = D9(2) - (D9(2) - D9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = D9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 0.23 - (0.23 - 0.34) * 0.5 = 0.285.
                RV = D9(3) - (D9(3) - D9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = D9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                RV = D9(4) - (D9(4) - D9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = D9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                ' Weight 31 gives 0.41 - (0.41 - 0.48) * 0.5 = 0.445.
                RV = D9(5) - (D9(5) - D9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = D9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                RV = D9(6) - (D9(6) - D9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = D9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                ' Weight 35 gives 0.54 - (0.54 - 0.62) * 0.5 = 0.58.
                RV = D9(7) - (D9(7) - D9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = D9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                RV = D9(8) - (D9(8) - D9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = D9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                ' Weight 39 gives 0.65 - (0.65 - 0.71) * 0.5 = 0.68.
                RV = D9(9) - (D9(9) - D9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = D9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                RV = D9(10) - (D9(10) - D9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = D9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                ' Weight 43 gives 0.78 - (0.78 - 0.83) * 0.5 = 0.805.
                RV = D9(11) - (D9(11) - D9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = D9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                RV = D9(12) - (D9(12) - D9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = D9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                ' Weight 47 gives 0.87 - (0.87 - 0.94) * 0.5 = 0.905.
                RV = D9(13) - (D9(13) - D9(14)) * r1
            ElseIf GrossWeight = 48 Then
                RV = D9(14)
            End If

        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then


            ' Blend between the 15000 row and the 20000 row. For example, weight 30 at 17500 has
            ' Delta 0.5 and gives 0.41 + (0.6 - 0.41) * 0.5 = 0.505.
            d1 = CruiseAlt - 15000
            t1 = 5000
            ' Delta here runs from 0.0002 at 15001 to 0.9998 at 19999. The exact 15000 and 20000
            ' values come only from their own blocks.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' The 20 column changes by only 0.01 across this band, from 0.04 to 0.05. At 17500
                ' it gives 0.045.
                RV = D9(0) + (E9(0) - D9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 D9(0), E9(0),
                                 D9(1), E9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = D9(1) + (E9(1) - D9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                ' Rounded weight 23 passes the corners 0.08 and 0.12 for the 22 column and 0.14
                ' and 0.22 for the 24 column.
                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 D9(1), E9(1),
                                 D9(2), E9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                RV = D9(2) + (E9(2) - D9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 D9(2), E9(2),
                                 D9(3), E9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                ' Weight 26 at 17500 gives 0.23 + (0.35 - 0.23) * 0.5 = 0.29.
                RV = D9(3) + (E9(3) - D9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 D9(3), E9(3),
                                 D9(4), E9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 17500 gives 0.34 + (0.48 - 0.34) * 0.5 = 0.41.
                RV = D9(4) + (E9(4) - D9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 D9(4), E9(4),
                                 D9(5), E9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                RV = D9(5) + (E9(5) - D9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 D9(5), E9(5),
                                 D9(6), E9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 17500 gives 0.48 + (0.65 - 0.48) * 0.5 = 0.565.
                RV = D9(6) + (E9(6) - D9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 D9(6), E9(6),
                                 D9(7), E9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = D9(7) + (E9(7) - D9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                ' Rounded weight 35 passes the corners 0.54 and 0.75 for the 34 column and 0.62
                ' and 0.85 for the 36 column.
                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 D9(7), E9(7),
                                 D9(8), E9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                RV = D9(8) + (E9(8) - D9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 D9(8), E9(8),
                                 D9(9), E9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 17500 gives 0.65 + (0.9 - 0.65) * 0.5 = 0.775.
                RV = D9(9) + (E9(9) - D9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 D9(9), E9(9),
                                 D9(10), E9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                RV = D9(10) + (E9(10) - D9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 D9(10), E9(10),
                                 D9(11), E9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 17500 gives 0.78 + (1.08 - 0.78) * 0.5 = 0.93.
                RV = D9(11) + (E9(11) - D9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 D9(11), E9(11),
                                 D9(12), E9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                RV = D9(12) + (E9(12) - D9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 D9(12), E9(12),
                                 D9(13), E9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = D9(13) + (E9(13) - D9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                ' Rounded weight 47 passes the corners 0.87 and 1.22 for the 46 column and 0.94
                ' and 1.3 for the 48 column.
                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 D9(13), E9(13),
                                 D9(14), E9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 19000 has Delta 0.8 and gives 0.94 + (1.3 - 0.94) * 0.8 = 1.228.
                RV = D9(14) + (E9(14) - D9(14)) * Delta
            End If


        ElseIf CruiseAlt = 20000 Then

            ' The 20000 row is read directly. For example, weight 39 gives 0.9 - (0.9 - 1.0) * 0.5
            ' = 0.95.
            If GrossWeight = 20 Then
                ' Weight 20 at 20000 returns 0.05.
                RV = E9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = E9(0) - (E9(0) - E9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = E9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.12 - (0.12 - 0.22) * 0.5 = 0.17.
                RV = E9(1) - (E9(1) - E9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = E9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = E9(2) - (E9(2) - E9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = E9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 0.35 - (0.35 - 0.48) * 0.5 = 0.415.
                RV = E9(3) - (E9(3) - E9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = E9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                RV = E9(4) - (E9(4) - E9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = E9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                ' Weight 31 gives 0.6 - (0.6 - 0.65) * 0.5 = 0.625.
                RV = E9(5) - (E9(5) - E9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = E9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                RV = E9(6) - (E9(6) - E9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = E9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                ' Weight 35 gives 0.75 - (0.75 - 0.85) * 0.5 = 0.8.
                RV = E9(7) - (E9(7) - E9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = E9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                RV = E9(8) - (E9(8) - E9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = E9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                RV = E9(9) - (E9(9) - E9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = E9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                ' Weight 41 gives 1.0 - (1.0 - 1.08) * 0.5 = 1.04.
                RV = E9(10) - (E9(10) - E9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = E9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                RV = E9(11) - (E9(11) - E9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = E9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                ' Weight 45 gives 1.15 - (1.15 - 1.22) * 0.5 = 1.185.
                RV = E9(12) - (E9(12) - E9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = E9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                RV = E9(13) - (E9(13) - E9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 20000 returns 1.3.
                RV = E9(14)
            End If

        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then


            ' Blend between the 20000 row and the 25000 row. For example, weight 20 at 24000 has
            ' Delta 0.8 and gives 0.05 + (0.2 - 0.05) * 0.8 = 0.17.
            d1 = CruiseAlt - 20000
            t1 = 5000
            ' CruiseAlt 22500 gives Delta (22500 - 20000) / 5000 = 0.5, the midpoint used in
            ' several examples below.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 22500 gives 0.05 + (0.2 - 0.05) * 0.5 = 0.125. The 20 column
                ' quadruples across this band.
                RV = E9(0) + (F9(0) - E9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                ' Rounded weight 21 passes the corners 0.05 and 0.2 for the 20 column and 0.12 and
                ' 0.3 for the 22 column.
                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 E9(0), F9(0),
                                 E9(1), F9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = E9(1) + (F9(1) - E9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 E9(1), F9(1),
                                 E9(2), F9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 22500 gives 0.22 + (0.4 - 0.22) * 0.5 = 0.31.
                RV = E9(2) + (F9(2) - E9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 E9(2), F9(2),
                                 E9(3), F9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                RV = E9(3) + (F9(3) - E9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 E9(3), F9(3),
                                 E9(4), F9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 22500 gives 0.48 + (0.7 - 0.48) * 0.5 = 0.59.
                RV = E9(4) + (F9(4) - E9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 E9(4), F9(4),
                                 E9(5), F9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 21000 has Delta 0.2 and gives 0.6 + (0.82 - 0.6) * 0.2 = 0.644.
                RV = E9(5) + (F9(5) - E9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 E9(5), F9(5),
                                 E9(6), F9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                RV = E9(6) + (F9(6) - E9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                ' Rounded weight 33 passes the corners 0.65 and 0.9 for the 32 column and 0.75 and
                ' 1.05 for the 34 column.
                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 E9(6), F9(6),
                                 E9(7), F9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = E9(7) + (F9(7) - E9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 E9(7), F9(7),
                                 E9(8), F9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 22500 gives 0.85 + (1.19 - 0.85) * 0.5 = 1.02.
                RV = E9(8) + (F9(8) - E9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 E9(8), F9(8),
                                 E9(9), F9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                RV = E9(9) + (F9(9) - E9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 E9(9), F9(9),
                                 E9(10), F9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 22500 gives 1.0 + (1.4 - 1.0) * 0.5 = 1.2.
                RV = E9(10) + (F9(10) - E9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 E9(10), F9(10),
                                 E9(11), F9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                RV = E9(11) + (F9(11) - E9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 E9(11), F9(11),
                                 E9(12), F9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                RV = E9(12) + (F9(12) - E9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                ' Rounded weight 45 passes the corners 1.15 and 1.6 for the 44 column and 1.22 and
                ' 1.7 for the 46 column.
                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 E9(12), F9(12),
                                 E9(13), F9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = E9(13) + (F9(13) - E9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 E9(13), F9(13),
                                 E9(14), F9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 22500 gives 1.3 + (1.8 - 1.3) * 0.5 = 1.55.
                RV = E9(14) + (F9(14) - E9(14)) * Delta
            End If

        ElseIf CruiseAlt = 25000 Then


            ' The 25000 row is read directly. For example, weight 45 gives 1.6 - (1.6 - 1.7) * 0.5
            ' = 1.65.
            If GrossWeight = 20 Then
                ' Weight 20 at 25000 returns 0.2.
                RV = F9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = F9(0) - (F9(0) - F9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = F9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.3 - (0.3 - 0.4) * 0.5 = 0.35.
                RV = F9(1) - (F9(1) - F9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = F9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = F9(2) - (F9(2) - F9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = F9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 0.55 - (0.55 - 0.7) * 0.5 = 0.625.
                RV = F9(3) - (F9(3) - F9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = F9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                RV = F9(4) - (F9(4) - F9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = F9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                ' Weight 31 gives 0.82 - (0.82 - 0.9) * 0.5 = 0.86.
                RV = F9(5) - (F9(5) - F9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = F9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                RV = F9(6) - (F9(6) - F9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = F9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                ' Weight 35 gives 1.05 - (1.05 - 1.19) * 0.5 = 1.12.
                RV = F9(7) - (F9(7) - F9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = F9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                RV = F9(8) - (F9(8) - F9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = F9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                ' Weight 39 gives 1.3 - (1.3 - 1.4) * 0.5 = 1.35.
                RV = F9(9) - (F9(9) - F9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = F9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                RV = F9(10) - (F9(10) - F9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = F9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                ' Weight 43 gives 1.5 - (1.5 - 1.6) * 0.5 = 1.55.
                RV = F9(11) - (F9(11) - F9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = F9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                RV = F9(12) - (F9(12) - F9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = F9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                RV = F9(13) - (F9(13) - F9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 25000 returns 1.8.
                RV = F9(14)
            End If

        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then


            ' Blend between the 25000 row and the 30000 row. For example, weight 48 at 26000 has
            ' Delta 0.2 and gives 1.8 + (2.45 - 1.8) * 0.2 = 1.93.
            d1 = CruiseAlt - 25000
            t1 = 5000
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 27500 gives 0.2 + (0.38 - 0.2) * 0.5 = 0.29.
                RV = F9(0) + (G9(0) - F9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 F9(0), G9(0),
                                 F9(1), G9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = F9(1) + (G9(1) - F9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                ' Rounded weight 23 passes the corners 0.3 and 0.5 for the 22 column and 0.4 and
                ' 0.62 for the 24 column.
                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 F9(1), G9(1),
                                 F9(2), G9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                RV = F9(2) + (G9(2) - F9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 F9(2), G9(2),
                                 F9(3), G9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                ' Weight 26 at 27500 gives 0.55 + (0.82 - 0.55) * 0.5 = 0.685.
                RV = F9(3) + (G9(3) - F9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 F9(3), G9(3),
                                 F9(4), G9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                RV = F9(4) + (G9(4) - F9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 F9(4), G9(4),
                                 F9(5), G9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 27500 gives 0.82 + (1.2 - 0.82) * 0.5 = 1.01.
                RV = F9(5) + (G9(5) - F9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 F9(5), G9(5),
                                 F9(6), G9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                RV = F9(6) + (G9(6) - F9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                ' Rounded weight 33 passes the corners 0.9 and 1.38 for the 32 column and 1.05 and
                ' 1.45 for the 34 column.
                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 F9(6), G9(6),
                                 F9(7), G9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = F9(7) + (G9(7) - F9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 F9(7), G9(7),
                                 F9(8), G9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 27500 gives 1.19 + (1.6 - 1.19) * 0.5 = 1.395.
                RV = F9(8) + (G9(8) - F9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 F9(8), G9(8),
                                 F9(9), G9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                RV = F9(9) + (G9(9) - F9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 F9(9), G9(9),
                                 F9(10), G9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 27000 has Delta 0.4 and gives 1.4 + (1.9 - 1.4) * 0.4 = 1.6.
                RV = F9(10) + (G9(10) - F9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 F9(10), G9(10),
                                 F9(11), G9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                RV = F9(11) + (G9(11) - F9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 F9(11), G9(11),
                                 F9(12), G9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                RV = F9(12) + (G9(12) - F9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                ' Rounded weight 45 passes the corners 1.6 and 2.2 for the 44 column and 1.7 and
                ' 2.3 for the 46 column.
                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 F9(12), G9(12),
                                 F9(13), G9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = F9(13) + (G9(13) - F9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 F9(13), G9(13),
                                 F9(14), G9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                RV = F9(14) + (G9(14) - F9(14)) * Delta
            End If

        ElseIf CruiseAlt = 30000 Then

            ' The 30000 row is read directly. For example, weight 29 gives 1.02 - (1.02 - 1.2) *
            ' 0.5 = 1.11.
            If GrossWeight = 20 Then
                ' Weight 20 at 30000 returns 0.38.
                RV = G9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = G9(0) - (G9(0) - G9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = G9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.5 - (0.5 - 0.62) * 0.5 = 0.56.
                RV = G9(1) - (G9(1) - G9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = G9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = G9(2) - (G9(2) - G9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = G9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 0.82 - (0.82 - 1.02) * 0.5 = 0.92.
                RV = G9(3) - (G9(3) - G9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = G9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                RV = G9(4) - (G9(4) - G9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = G9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                RV = G9(5) - (G9(5) - G9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = G9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                ' Weight 33 gives 1.38 - (1.38 - 1.45) * 0.5 = 1.415, because the 32 and 34
                ' columns lie only 0.07 apart.
                RV = G9(6) - (G9(6) - G9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = G9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                RV = G9(7) - (G9(7) - G9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = G9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                ' Weight 37 gives 1.6 - (1.6 - 1.78) * 0.5 = 1.69.
                RV = G9(8) - (G9(8) - G9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = G9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                RV = G9(9) - (G9(9) - G9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = G9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                ' Weight 41 gives 1.9 - (1.9 - 2.05) * 0.5 = 1.975.
                RV = G9(10) - (G9(10) - G9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = G9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                RV = G9(11) - (G9(11) - G9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = G9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                ' Weight 45 gives 2.2 - (2.2 - 2.3) * 0.5 = 2.25.
                RV = G9(12) - (G9(12) - G9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = G9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                RV = G9(13) - (G9(13) - G9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 30000 returns 2.45.
                RV = G9(14)
            End If

        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then


            ' Blend between the 30000 row and the 35000 row. For example, weight 36 at 32500 has
            ' Delta 0.5 and gives 1.6 + (2.22 - 1.6) * 0.5 = 1.91.
            d1 = CruiseAlt - 30000
            t1 = 5000
            ' CruiseAlt 34000 gives Delta (34000 - 30000) / 5000 = 0.8.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 32500 gives 0.38 + (0.62 - 0.38) * 0.5 = 0.5.
                RV = G9(0) + (H9(0) - G9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 G9(0), H9(0),
                                 G9(1), H9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = G9(1) + (H9(1) - G9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                ' Rounded weight 23 passes the corners 0.5 and 0.8 for the 22 column and 0.62 and
                ' 1.0 for the 24 column.
                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 G9(1), H9(1),
                                 G9(2), H9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                RV = G9(2) + (H9(2) - G9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 G9(2), H9(2),
                                 G9(3), H9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                ' Weight 26 at 32500 gives 0.82 + (1.22 - 0.82) * 0.5 = 1.02.
                RV = G9(3) + (H9(3) - G9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 G9(3), H9(3),
                                 G9(4), H9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                RV = G9(4) + (H9(4) - G9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 G9(4), H9(4),
                                 G9(5), H9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 32500 gives 1.2 + (1.68 - 1.2) * 0.5 = 1.44.
                RV = G9(5) + (H9(5) - G9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 G9(5), H9(5),
                                 G9(6), H9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                RV = G9(6) + (H9(6) - G9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                ' Rounded weight 33 passes the corners 1.38 and 1.85 for the 32 column and 1.45
                ' and 2.05 for the 34 column.
                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 G9(6), H9(6),
                                 G9(7), H9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = G9(7) + (H9(7) - G9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 G9(7), H9(7),
                                 G9(8), H9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                RV = G9(8) + (H9(8) - G9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 G9(8), H9(8),
                                 G9(9), H9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                RV = G9(9) + (H9(9) - G9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 G9(9), H9(9),
                                 G9(10), H9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 32500 gives 1.9 + (2.62 - 1.9) * 0.5 = 2.26.
                RV = G9(10) + (H9(10) - G9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 G9(10), H9(10),
                                 G9(11), H9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 34000 has Delta 0.8 and gives 2.05 + (2.8 - 2.05) * 0.8 = 2.65.
                RV = G9(11) + (H9(11) - G9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 G9(11), H9(11),
                                 G9(12), H9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                RV = G9(12) + (H9(12) - G9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 G9(12), H9(12),
                                 G9(13), H9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = G9(13) + (H9(13) - G9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                ' Rounded weight 47 passes the corners 2.3 and 3.22 for the 46 column and 2.45 and
                ' 3.42 for the 48 column.
                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 G9(13), H9(13),
                                 G9(14), H9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 32500 gives 2.45 + (3.42 - 2.45) * 0.5 = 2.935.
                RV = G9(14) + (H9(14) - G9(14)) * Delta
            End If


        ElseIf CruiseAlt = 35000 Then


            ' The 35000 row is read directly. For example, weight 31 gives 1.68 - (1.68 - 1.85) *
            ' 0.5 = 1.765.
            If GrossWeight = 20 Then
                ' Weight 20 at 35000 returns 0.62.
                RV = H9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = H9(0) - (H9(0) - H9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = H9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.8 - (0.8 - 1.0) * 0.5 = 0.9.
                RV = H9(1) - (H9(1) - H9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = H9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = H9(2) - (H9(2) - H9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = H9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 1.22 - (1.22 - 1.45) * 0.5 = 1.335.
                RV = H9(3) - (H9(3) - H9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = H9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                RV = H9(4) - (H9(4) - H9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = H9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                RV = H9(5) - (H9(5) - H9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = H9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                ' Weight 33 gives 1.85 - (1.85 - 2.05) * 0.5 = 1.95.
                RV = H9(6) - (H9(6) - H9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = H9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                RV = H9(7) - (H9(7) - H9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = H9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                ' Weight 37 gives 2.22 - (2.22 - 2.42) * 0.5 = 2.32.
                RV = H9(8) - (H9(8) - H9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = H9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                RV = H9(9) - (H9(9) - H9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = H9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                ' Weight 41 gives 2.62 - (2.62 - 2.8) * 0.5 = 2.71.
                RV = H9(10) - (H9(10) - H9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = H9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                RV = H9(11) - (H9(11) - H9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = H9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                ' Weight 45 gives 3.02 - (3.02 - 3.22) * 0.5 = 3.12.
                RV = H9(12) - (H9(12) - H9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = H9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                RV = H9(13) - (H9(13) - H9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 35000 returns 3.42.
                RV = H9(14)
            End If

        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then


            ' Blend between the 35000 row and the 40000 row. For example, weight 46 at 37500 has
            ' Delta 0.5 and gives 3.22 + (5.1 - 3.22) * 0.5 = 4.16.
            d1 = CruiseAlt - 35000
            t1 = 5000
            ' CruiseAlt 36000 gives Delta (36000 - 35000) / 5000 = 0.2.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 37500 gives 0.62 + (1.05 - 0.62) * 0.5 = 0.835.
                RV = H9(0) + (I9(0) - H9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 H9(0), I9(0),
                                 H9(1), I9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = H9(1) + (I9(1) - H9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                ' Rounded weight 23 passes the corners 0.8 and 1.18 for the 22 column and 1.0 and
                ' 1.5 for the 24 column.
                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 H9(1), I9(1),
                                 H9(2), I9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                RV = H9(2) + (I9(2) - H9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 H9(2), I9(2),
                                 H9(3), I9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                ' Weight 26 at 37500 gives 1.22 + (1.8 - 1.22) * 0.5 = 1.51.
                RV = H9(3) + (I9(3) - H9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 H9(3), I9(3),
                                 H9(4), I9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                RV = H9(4) + (I9(4) - H9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 H9(4), I9(4),
                                 H9(5), I9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 37500 gives 1.68 + (2.4 - 1.68) * 0.5 = 2.04.
                RV = H9(5) + (I9(5) - H9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 H9(5), I9(5),
                                 H9(6), I9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                RV = H9(6) + (I9(6) - H9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                ' Rounded weight 33 passes the corners 1.85 and 2.7 for the 32 column and 2.05 and
                ' 2.98 for the 34 column.
                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 H9(6), I9(6),
                                 H9(7), I9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = H9(7) + (I9(7) - H9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 H9(7), I9(7),
                                 H9(8), I9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                RV = H9(8) + (I9(8) - H9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 H9(8), I9(8),
                                 H9(9), I9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 37500 gives 2.42 + (3.58 - 2.42) * 0.5 = 3.0.
                RV = H9(9) + (I9(9) - H9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 H9(9), I9(9),
                                 H9(10), I9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                RV = H9(10) + (I9(10) - H9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 H9(10), I9(10),
                                 H9(11), I9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 37500 gives 2.8 + (4.25 - 2.8) * 0.5 = 3.525.
                RV = H9(11) + (I9(11) - H9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 H9(11), I9(11),
                                 H9(12), I9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                RV = H9(12) + (I9(12) - H9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 H9(12), I9(12),
                                 H9(13), I9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = H9(13) + (I9(13) - H9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 H9(13), I9(13),
                                 H9(14), I9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 37500 gives 3.42 + (5.65 - 3.42) * 0.5 = 4.535.
                RV = H9(14) + (I9(14) - H9(14)) * Delta
            End If

        ElseIf CruiseAlt = 40000 Then

            ' The 40000 row is read directly. For example, weight 47 gives 5.1 - (5.1 - 5.65) *
            ' 0.5 = 5.375.
            If GrossWeight = 20 Then
                ' Weight 20 at 40000 returns 1.05, the first entry in its column above 1.
                RV = I9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = I9(0) - (I9(0) - I9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = I9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 1.18 - (1.18 - 1.5) * 0.5 = 1.34.
                RV = I9(1) - (I9(1) - I9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = I9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = I9(2) - (I9(2) - I9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = I9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 1.8 - (1.8 - 2.1) * 0.5 = 1.95.
                RV = I9(3) - (I9(3) - I9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = I9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                RV = I9(4) - (I9(4) - I9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = I9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                ' Weight 31 gives 2.4 - (2.4 - 2.7) * 0.5 = 2.55.
                RV = I9(5) - (I9(5) - I9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = I9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                RV = I9(6) - (I9(6) - I9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = I9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                ' Weight 35 gives 2.98 - (2.98 - 3.22) * 0.5 = 3.1.
                RV = I9(7) - (I9(7) - I9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = I9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                RV = I9(8) - (I9(8) - I9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = I9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                ' Weight 39 gives 3.58 - (3.58 - 3.9) * 0.5 = 3.74.
                RV = I9(9) - (I9(9) - I9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = I9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                RV = I9(10) - (I9(10) - I9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = I9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                ' Weight 43 gives 4.25 - (4.25 - 4.65) * 0.5 = 4.45.
                RV = I9(11) - (I9(11) - I9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = I9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                RV = I9(12) - (I9(12) - I9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = I9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                RV = I9(13) - (I9(13) - I9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 40000 returns 5.65.
                RV = I9(14)
            End If

        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then


            ' Blend between the 40000 row and the 45000 row. The upper row is flat at 9.18 from
            ' weight 42 up, so heavy weights rise steeply here. For example, weight 42 at 42500
            ' has Delta 0.5 and gives 4.25 + (9.18 - 4.25) * 0.5 = 6.715.
            d1 = CruiseAlt - 40000
            t1 = 5000
            ' CruiseAlt 41000 gives Delta (41000 - 40000) / 5000 = 0.2.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 42500 gives 1.05 + (1.65 - 1.05) * 0.5 = 1.35.
                RV = I9(0) + (J9(0) - I9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 I9(0), J9(0),
                                 I9(1), J9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = I9(1) + (J9(1) - I9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                ' Rounded weight 23 passes the corners 1.18 and 2.0 for the 22 column and 1.5 and
                ' 2.3 for the 24 column.
                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 I9(1), J9(1),
                                 I9(2), J9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                RV = I9(2) + (J9(2) - I9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 I9(2), J9(2),
                                 I9(3), J9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                RV = I9(3) + (J9(3) - I9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 I9(3), J9(3),
                                 I9(4), J9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 42500 gives 2.1 + (3.18 - 2.1) * 0.5 = 2.64.
                RV = I9(4) + (J9(4) - I9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 I9(4), J9(4),
                                 I9(5), J9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                RV = I9(5) + (J9(5) - I9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 I9(5), J9(5),
                                 I9(6), J9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 42500 gives 2.7 + (4.1 - 2.7) * 0.5 = 3.4.
                RV = I9(6) + (J9(6) - I9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 I9(6), J9(6),
                                 I9(7), J9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = I9(7) + (J9(7) - I9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 I9(7), J9(7),
                                 I9(8), J9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                RV = I9(8) + (J9(8) - I9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 I9(8), J9(8),
                                 I9(9), J9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 42500 gives 3.58 + (6.0 - 3.58) * 0.5 = 4.79.
                RV = I9(9) + (J9(9) - I9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 I9(9), J9(9),
                                 I9(10), J9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                RV = I9(10) + (J9(10) - I9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 I9(10), J9(10),
                                 I9(11), J9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                RV = I9(11) + (J9(11) - I9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                ' Rounded weight 43 passes the corners 4.25 and 9.18 for the 42 column and 4.65
                ' and 9.18 for the 44 column. Both upper corners are equal here.
                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 I9(11), J9(11),
                                 I9(12), J9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                ' Weight 44 at 42500 gives 4.65 + (9.18 - 4.65) * 0.5 = 6.915.
                RV = I9(12) + (J9(12) - I9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 I9(12), J9(12),
                                 I9(13), J9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = I9(13) + (J9(13) - I9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 I9(13), J9(13),
                                 I9(14), J9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 42500 gives 5.65 + (9.18 - 5.65) * 0.5 = 7.415. The lower edge
                ' differs by weight here while the upper edge does not.
                RV = I9(14) + (J9(14) - I9(14)) * Delta
            End If

        ElseIf CruiseAlt = 45000 Then


            ' The 45000 row is read directly. For example, weight 41 gives 7.2 - (7.2 - 9.18) *
            ' 0.5 = 8.19. Weights 43, 45 and 47 all give 9.18, because both of their neighbouring
            ' columns hold 9.18.
            If GrossWeight = 20 Then
                ' Weight 20 at 45000 returns 1.65.
                RV = J9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = J9(0) - (J9(0) - J9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = J9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 2.0 - (2.0 - 2.3) * 0.5 = 2.15.
                RV = J9(1) - (J9(1) - J9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = J9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = J9(2) - (J9(2) - J9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = J9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 2.7 - (2.7 - 3.18) * 0.5 = 2.94.
                RV = J9(3) - (J9(3) - J9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = J9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                RV = J9(4) - (J9(4) - J9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = J9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                ' Weight 31 gives 3.6 - (3.6 - 4.1) * 0.5 = 3.85.
                RV = J9(5) - (J9(5) - J9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = J9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                RV = J9(6) - (J9(6) - J9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = J9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                ' Weight 35 gives 4.6 - (4.6 - 5.2) * 0.5 = 4.9.
                RV = J9(7) - (J9(7) - J9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = J9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                RV = J9(8) - (J9(8) - J9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = J9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                ' Weight 39 gives 6.0 - (6.0 - 7.2) * 0.5 = 6.6.
                RV = J9(9) - (J9(9) - J9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = J9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                RV = J9(10) - (J9(10) - J9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = J9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                ' Here J9(11) - J9(12) is 0, so r1 has no effect and the blend returns J9(11)
                ' unchanged.
                RV = J9(11) - (J9(11) - J9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = J9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                RV = J9(12) - (J9(12) - J9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = J9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                RV = J9(13) - (J9(13) - J9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 45000 returns 9.18, the highest value in the whole chart.
                RV = J9(14)
            End If

        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then


            ' Blend between the 45000 row and the 50000 row. Here the difference (upper - lower)
            ' is negative for weights 42 to 48, so those results fall with altitude. For example,
            ' weight 42 at 47500 has Delta 0.5 and gives 9.18 + (8.45 - 9.18) * 0.5 = 8.815. By
            ' contrast, weight 20 at the same altitude gives 1.65 + (2.58 - 1.65) * 0.5 = 2.115.
            d1 = CruiseAlt - 45000
            t1 = 5000
            ' CruiseAlt 46000 gives Delta (46000 - 45000) / 5000 = 0.2.
            Delta = d1 / t1

            If GrossWeight = 20 Then
                ' Weight 20 at 46000 has Delta 0.2 and gives 1.65 + (2.58 - 1.65) * 0.2 = 1.836.
                RV = J9(0) + (K9(0) - J9(0)) * Delta
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then

                RV = Interpolate(20, 2,
                                 GrossWeight,
                                 J9(0), K9(0),
                                 J9(1), K9(1),
                                 Delta)

            ElseIf GrossWeight = 22 Then
                RV = J9(1) + (K9(1) - J9(1)) * Delta
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then

                ' Rounded weight 23 passes the corners 2.0 and 3.05 for the 22 column and 2.3 and
                ' 3.62 for the 24 column.
                RV = Interpolate(22, 2,
                                 GrossWeight,
                                 J9(1), K9(1),
                                 J9(2), K9(2),
                                 Delta)

            ElseIf GrossWeight = 24 Then
                RV = J9(2) + (K9(2) - J9(2)) * Delta
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then

                RV = Interpolate(24, 2,
                                 GrossWeight,
                                 J9(2), K9(2),
                                 J9(3), K9(3),
                                 Delta)

            ElseIf GrossWeight = 26 Then
                RV = J9(3) + (K9(3) - J9(3)) * Delta
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then

                RV = Interpolate(26, 2,
                                 GrossWeight,
                                 J9(3), K9(3),
                                 J9(4), K9(4),
                                 Delta)

            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 47500 gives 3.18 + (5.2 - 3.18) * 0.5 = 4.19.
                RV = J9(4) + (K9(4) - J9(4)) * Delta
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then

                RV = Interpolate(28, 2,
                                 GrossWeight,
                                 J9(4), K9(4),
                                 J9(5), K9(5),
                                 Delta)

            ElseIf GrossWeight = 30 Then
                RV = J9(5) + (K9(5) - J9(5)) * Delta
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then

                RV = Interpolate(30, 2,
                                 GrossWeight,
                                 J9(5), K9(5),
                                 J9(6), K9(6),
                                 Delta)

            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 47500 gives 4.1 + (8.45 - 4.1) * 0.5 = 6.275.
                RV = J9(6) + (K9(6) - J9(6)) * Delta
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then

                RV = Interpolate(32, 2,
                                 GrossWeight,
                                 J9(6), K9(6),
                                 J9(7), K9(7),
                                 Delta)

            ElseIf GrossWeight = 34 Then
                RV = J9(7) + (K9(7) - J9(7)) * Delta
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then

                RV = Interpolate(34, 2,
                                 GrossWeight,
                                 J9(7), K9(7),
                                 J9(8), K9(8),
                                 Delta)

            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 47500 gives 5.2 + (8.45 - 5.2) * 0.5 = 6.825.
                RV = J9(8) + (K9(8) - J9(8)) * Delta
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then

                RV = Interpolate(36, 2,
                                 GrossWeight,
                                 J9(8), K9(8),
                                 J9(9), K9(9),
                                 Delta)

            ElseIf GrossWeight = 38 Then
                RV = J9(9) + (K9(9) - J9(9)) * Delta
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then

                RV = Interpolate(38, 2,
                                 GrossWeight,
                                 J9(9), K9(9),
                                 J9(10), K9(10),
                                 Delta)

            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 47500 gives 7.2 + (8.45 - 7.2) * 0.5 = 7.825, still rising with
                ' altitude.
                RV = J9(10) + (K9(10) - J9(10)) * Delta
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then

                ' Rounded weight 41 passes the corners 7.2 and 8.45 for the 40 column and 9.18 and
                ' 8.45 for the 42 column. The lighter column rises with altitude while the heavier
                ' one falls.
                RV = Interpolate(40, 2,
                                 GrossWeight,
                                 J9(10), K9(10),
                                 J9(11), K9(11),
                                 Delta)

            ElseIf GrossWeight = 42 Then
                RV = J9(11) + (K9(11) - J9(11)) * Delta
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then

                RV = Interpolate(42, 2,
                                 GrossWeight,
                                 J9(11), K9(11),
                                 J9(12), K9(12),
                                 Delta)

            ElseIf GrossWeight = 44 Then
                ' Columns 42 through 48 hold the same pair, 9.18 and 8.45. Weights 42, 44, 46 and
                ' 48 therefore give identical results at every altitude in this band.
                RV = J9(12) + (K9(12) - J9(12)) * Delta
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then

                RV = Interpolate(44, 2,
                                 GrossWeight,
                                 J9(12), K9(12),
                                 J9(13), K9(13),
                                 Delta)

            ElseIf GrossWeight = 46 Then
                RV = J9(13) + (K9(13) - J9(13)) * Delta
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then

                RV = Interpolate(46, 2,
                                 GrossWeight,
                                 J9(13), K9(13),
                                 J9(14), K9(14),
                                 Delta)

            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 49000 has Delta 0.8 and gives 9.18 + (8.45 - 9.18) * 0.8 = 8.596.
                RV = J9(14) + (K9(14) - J9(14)) * Delta
            End If

        ElseIf CruiseAlt = 50000 Then


            ' The 50000 row is read directly. For example, weight 31 gives 6.4 - (6.4 - 8.45) *
            ' 0.5 = 7.425, and every weight from 32 to 48 gives 8.45.
            If GrossWeight = 20 Then
                ' Weight 20 at 50000 returns 2.58, the top of the chart for that column.
                RV = K9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                r1 = (GrossWeight - 20) / 2
                RV = K9(0) - (K9(0) - K9(1)) * r1
            ElseIf GrossWeight = 22 Then
                RV = K9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                r1 = (GrossWeight - 22) / 2
                ' Weight 23 gives 3.05 - (3.05 - 3.62) * 0.5 = 3.335.
                RV = K9(1) - (K9(1) - K9(2)) * r1
            ElseIf GrossWeight = 24 Then
                RV = K9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                r1 = (GrossWeight - 24) / 2
                RV = K9(2) - (K9(2) - K9(3)) * r1
            ElseIf GrossWeight = 26 Then
                RV = K9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                r1 = (GrossWeight - 26) / 2
                ' Weight 27 gives 4.35 - (4.35 - 5.2) * 0.5 = 4.775.
                RV = K9(3) - (K9(3) - K9(4)) * r1
            ElseIf GrossWeight = 28 Then
                RV = K9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                r1 = (GrossWeight - 28) / 2
                ' Weight 29 gives 5.2 - (5.2 - 6.4) * 0.5 = 5.8.
                RV = K9(4) - (K9(4) - K9(5)) * r1
            ElseIf GrossWeight = 30 Then
                RV = K9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                r1 = (GrossWeight - 30) / 2
                RV = K9(5) - (K9(5) - K9(6)) * r1
            ElseIf GrossWeight = 32 Then
                RV = K9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                r1 = (GrossWeight - 32) / 2
                RV = K9(6) - (K9(6) - K9(7)) * r1
            ElseIf GrossWeight = 34 Then
                RV = K9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                r1 = (GrossWeight - 34) / 2
                RV = K9(7) - (K9(7) - K9(8)) * r1
            ElseIf GrossWeight = 36 Then
                RV = K9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                r1 = (GrossWeight - 36) / 2
                RV = K9(8) - (K9(8) - K9(9)) * r1
            ElseIf GrossWeight = 38 Then
                RV = K9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                r1 = (GrossWeight - 38) / 2
                RV = K9(9) - (K9(9) - K9(10)) * r1
            ElseIf GrossWeight = 40 Then
                RV = K9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                r1 = (GrossWeight - 40) / 2
                RV = K9(10) - (K9(10) - K9(11)) * r1
            ElseIf GrossWeight = 42 Then
                RV = K9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                r1 = (GrossWeight - 42) / 2
                RV = K9(11) - (K9(11) - K9(12)) * r1
            ElseIf GrossWeight = 44 Then
                RV = K9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                r1 = (GrossWeight - 44) / 2
                RV = K9(12) - (K9(12) - K9(13)) * r1
            ElseIf GrossWeight = 46 Then
                RV = K9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                r1 = (GrossWeight - 46) / 2
                RV = K9(13) - (K9(13) - K9(14)) * r1
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 50000 returns 8.45, below its 9.18 at 45000. Any altitude of 50001
                ' or more returns 0.
                RV = K9(14)
            End If
        Else
            ' This branch handles negative altitudes and anything above 50000, such as 50001.
            ' There is no chart row beyond the top, so these inputs return 0 instead of extending
            ' the last band.
            RV = 0
        End If

        ' A result of 0 can come from sea level, from an off-chart weight or from an off-chart
        ' altitude.
        Return RV

    End Function

End Class
