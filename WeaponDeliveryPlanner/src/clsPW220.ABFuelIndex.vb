Option Strict Off
Option Explicit On
Partial Public Class clsPW220

    ''' <summary>
    ''' Looks up the afterburner fuel index in an 11 by 11 table. Rows are altitudes from 0 to
    ''' 50,000 ft in 5,000 ft steps, and columns are gross weights from 18,000 to 38,000 lb in 2,000
    ''' lb steps. A point off the grid on one axis is blended linearly here. A point off the grid on
    ''' both axes is handed to Interpolate. The result is assigned to the function name and never
    ''' returned explicitly, so any input that no branch handles comes back as 0. That covers
    ''' altitude 0, a negative altitude, an altitude above 50,000 ft, and a weight that rounds
    ''' outside 18 to 38 thousand pounds. A 0 result therefore cannot be told apart from an
    ''' out-of-range input.
    ''' </summary>
    Function ABFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        'Purpose: ABFuelIndex returns the Fuel Index

        Dim n As Double
        ' Each array is one altitude row: A is 0 ft, B 5,000, C 10,000, D 15,000, E 20,000, f
        ' 25,000, g 30,000, h 35,000, i 40,000, j 45,000 and k 50,000. Index m in a row is the
        ' column for (18 + 2 * m) thousand pounds, so index 0 is 18,000 lb and index 10 is 38,000
        ' lb.
        Dim A(), B(), C(), D(), E(), f() As Double
        ' Because all the names share one As clause, g to k are arrays of Double just like A to f.
        ' The split across two Dim lines changes nothing.
        Dim g(), h(), i(), j(), k() As Double

        ' An upper bound of 10 gives 11 slots, indices 0 to 10, one per weight column. The tables
        ' are rebuilt on every call and hold no state between calls. Adding a column means raising
        ' these bounds and adding a pair of branches to every altitude block below.
        ReDim A(10), B(10), C(10), D(10), E(10), f(10), g(10), h(10), i(10), j(10)
        ' k, the 50,000 ft row, gets the same bound of 10 as the other rows. That way index m
        ' names the same weight column in every row, which is what the paired cell arguments below
        ' rely on.
        ReDim k(10)

        ' The 0 ft row is all zeros, so below 5,000 ft the result climbs linearly from 0 toward
        ' the 5,000 ft row. Altitude 0 itself never reads this row, because it returns 0 directly.
        A(0) = 0 : A(1) = 0 : A(2) = 0 : A(3) = 0 : A(4) = 0
        ' Indices 5 to 10 of the 0 ft row are also 0. Any blend from A toward B therefore reduces
        ' to B(m) * n, so in the lowest band the result is simply a share of the 5,000 ft value.
        A(5) = 0 : A(6) = 0 : A(7) = 0 : A(8) = 0 : A(9) = 0 : A(10) = 0

        ' The 5,000 ft row climbs from 0.8 at 18,000 lb to 1.7 at 38,000 lb. Neighbouring columns
        ' differ by 0.07 to 0.1, so a half-column blend on this row moves the result by at most
        ' 0.05.
        B(0) = 0.8 : B(1) = 0.9 : B(2) = 0.99 : B(3) = 1.08 : B(4) = 1.18
        B(5) = 1.25 : B(6) = 1.35 : B(7) = 1.42 : B(8) = 1.52 : B(9) = 1.6
        ' Column 10 of the 5,000 ft row, read for 38,000 lb. It is the top of the only row whose
        ' whole span stays under 1.
        B(10) = 1.7

        ' The 10,000 ft row rises by 1.79 across the weights. Its biggest step is the first one,
        ' 1.01 to 1.3 (0.29), and its smallest is 2.08 to 2.2 (0.12).
        C(0) = 1.01 : C(1) = 1.3 : C(2) = 1.55 : C(3) = 1.78 : C(4) = 1.92
        C(5) = 2.08 : C(6) = 2.2 : C(7) = 2.33 : C(8) = 2.48 : C(9) = 2.62
        C(10) = 2.8

        ' At 15,000 ft the steps between columns run 0.37, 0.40 and 0.33 at the light end, then
        ' drop to between 0.15 and 0.23 from 24,000 lb up.
        D(0) = 1.35 : D(1) = 1.72 : D(2) = 2.12 : D(3) = 2.45 : D(4) = 2.68
        D(5) = 2.85 : D(6) = 3.0 : D(7) = 3.2 : D(8) = 3.4 : D(9) = 3.6
        D(10) = 3.82

        ' At 20,000 ft the first two steps are both 0.45. They fall to a low of 0.20 between
        ' 26,000 and 28,000 lb.
        E(0) = 1.8 : E(1) = 2.25 : E(2) = 2.7 : E(3) = 3.08 : E(4) = 3.38
        E(5) = 3.6 : E(6) = 3.8 : E(7) = 4.08 : E(8) = 4.3 : E(9) = 4.6
        E(10) = 4.88

        ' At 25,000 ft the row spans 2.28 to 5.9. Every column here is higher than the same column
        ' at 20,000 ft.
        f(0) = 2.28 : f(1) = 2.8 : f(2) = 3.3 : f(3) = 3.7 : f(4) = 4.02
        f(5) = 4.35 : f(6) = 4.61 : f(7) = 4.9 : f(8) = 5.22 : f(9) = 5.6
        f(10) = 5.9

        ' From column A through row j, each column rises with altitude, checked column by column
        ' against the values in these rows. The 30,000 ft row spans 2.72 to 7.0.
        g(0) = 2.72 : g(1) = 3.3 : g(2) = 3.83 : g(3) = 4.3 : g(4) = 4.7
        g(5) = 5.05 : g(6) = 5.4 : g(7) = 5.75 : g(8) = 6.15 : g(9) = 6.58
        g(10) = 7.0

        ' The 35,000 ft row rises by 0.61 and 0.6 over its first two steps, and never less than
        ' 0.4 after that.
        h(0) = 3.19 : h(1) = 3.8 : h(2) = 4.4 : h(3) = 4.9 : h(4) = 5.4
        h(5) = 5.8 : h(6) = 6.2 : h(7) = 6.62 : h(8) = 7.1 : h(9) = 7.59
        h(10) = 8.1

        ' The 40,000 ft row holds every step between 0.5 and 0.7. That is the most even spacing of
        ' any row.
        i(0) = 3.68 : i(1) = 4.38 : i(2) = 5.02 : i(3) = 5.62 : i(4) = 6.18
        i(5) = 6.68 : i(6) = 7.2 : i(7) = 7.7 : i(8) = 8.28 : i(9) = 8.9
        i(10) = 9.5

        ' The 45,000 ft row is the highest one that keeps rising to the end. Its steps shrink to
        ' 0.62 by the middle and then widen to 1.03 and 1.1 at the heavy end.
        j(0) = 4.22 : j(1) = 5.0 : j(2) = 5.7 : j(3) = 6.45 : j(4) = 7.08
        j(5) = 7.7 : j(6) = 8.33 : j(7) = 9.05 : j(8) = 9.87 : j(9) = 10.9
        j(10) = 12.0

        ' Rows B to j rise with weight, but k stops rising at index 6, so from 30,000 lb up the
        ' 50,000 ft value is 10.85 throughout. At 36,000 and 38,000 lb this puts the 50,000 ft
        ' value below the 45,000 ft one (10.85 against 10.9 and 12.0). For those two weights the
        ' result in the 45,000 to 50,000 ft band falls as altitude rises.
        k(0) = 4.82 : k(1) = 5.75 : k(2) = 6.65 : k(3) = 7.42 : k(4) = 8.2
        ' The step from k(5) to k(6), 9.22 to 10.85, is 1.63, the largest in the row. Every step
        ' after index 6 is 0.
        k(5) = 9.22 : k(6) = 10.85 : k(7) = 10.85 : k(8) = 10.85 : k(9) = 10.85
        k(10) = 10.85

        ' Converts pounds to whole thousands to match the column weights. The division yields a
        ' Double, and CInt rounds halves to the even integer. So 19,400 lb gives 19, 19,500 gives
        ' 20, 18,500 gives 18 and 17,500 gives 18. Raw weights from 17,500 through 38,500 lb get a
        ' value. 17,499 gives 17 and 38,501 gives 39, and both return 0. GrossWeight is passed
        ' ByVal, so the caller's variable keeps its pound value.
        GrossWeight = CInt(GrossWeight / 1000)

        ' The altitude bands below are open intervals, and every multiple of 5,000 has its own
        ' branch, so each altitude from 1 to 50,000 ft reaches exactly one block. Within a block
        ' the weight tests are exclusive in the same way. Because the weight is now a whole
        ' number, the in-between weight tests can only match an odd thousand (19, 21, up to 37),
        ' which sits exactly halfway between two columns.
        If CruiseAlt = 0 Then
            ' Every A entry is 0, so a blend at altitude 0 would also give 0. This branch does not
            ' test the weight, so at 0 ft any weight, even one off the grid, returns 0.
            ABFuelIndex = 0.0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            '   Interpolate between Alts 0 and 5000
            n = (CruiseAlt - 0) / 5000
            ' In the in-between altitude blocks, n is the altitude fraction within the 5,000 ft
            ' band, with 0 < n < 1. The divisor must match the row spacing. CruiseAlt is an
            ' Integer, so the finest step is 1 ft; for example, 4,999 ft gives n = 0.9998. On an
            ' exact weight column only the altitude axis is blended: at 2,500 ft and 18,000 lb, 0
            ' + (0.8 - 0) * 0.5 = 0.4.
            If GrossWeight = 18 Then
                ' Near the ground the result falls toward 0 with no jump. At 1,000 ft n is 0.2,
                ' which gives 0.8 * 0.2 = 0.16. At 1 ft the result is 0.8 * 0.0002 = 0.00016.
                ABFuelIndex = A(0) + (B(0) - A(0)) * n

            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' This point is off the grid on both axes, so the four surrounding cells go to
                ' Interpolate. It also receives the lower column weight 18, the column step 2, the
                ' rounded weight and the altitude fraction n. The cells are passed as the lower
                ' column (this row, next row) and then the upper column (this row, next row).
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 A(0), B(0), A(1), B(1), n)
            ElseIf GrossWeight = 20 Then
                ' The column index for an exact weight is (weight - 18) / 2, so weight 20 reads
                ' index 1.
                ABFuelIndex = A(1) + (B(1) - A(1)) * n

            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' In every Interpolate call the first argument must equal the lower bound of the
                ' branch test. The cells must come from that column's index and the next one.
                ' Changing one without the other reads the wrong column.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 A(1), B(1), A(2), B(2), n)
            ElseIf GrossWeight = 22 Then
                ' With A(2) = 0 this is B(2) * n. At 2,500 ft and 22,000 lb that is 0.99 * 0.5 =
                ' 0.495.
                ABFuelIndex = A(2) + (B(2) - A(2)) * n

            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Both 0 ft cells passed here, A(2) and A(3), are 0. Only B(2) = 0.99 and B(3) =
                ' 1.08 carry non-zero values into Interpolate, along with weight 23 and the
                ' altitude fraction.
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 A(2), B(2), A(3), B(3), n)
            ElseIf GrossWeight = 24 Then
                ' At 1,000 ft and 24,000 lb, n = 0.2, so the result is 1.08 * 0.2 = 0.216.
                ABFuelIndex = A(3) + (B(3) - A(3)) * n

            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 A(3), B(3), A(4), B(4), n)
            ElseIf GrossWeight = 26 Then
                ' At 4,000 ft and 26,000 lb, n = 0.8, so the result is 1.18 * 0.8 = 0.944.
                ABFuelIndex = A(4) + (B(4) - A(4)) * n

            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 A(4), B(4), A(5), B(5), n)
            ElseIf GrossWeight = 28 Then
                ' At 2,500 ft and 28,000 lb, the result is 1.25 * 0.5 = 0.625.
                ABFuelIndex = A(5) + (B(5) - A(5)) * n

            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 A(5), B(5), A(6), B(6), n)
            ElseIf GrossWeight = 30 Then
                ' At 4,500 ft and 30,000 lb, n = 0.9, so the result is 1.35 * 0.9 = 1.215.
                ABFuelIndex = A(6) + (B(6) - A(6)) * n

            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 A(6), B(6), A(7), B(7), n)
            ElseIf GrossWeight = 32 Then
                ' At 500 ft and 32,000 lb, n = 0.1, so the result is 1.42 * 0.1 = 0.142.
                ABFuelIndex = A(7) + (B(7) - A(7)) * n

            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 A(7), B(7), A(8), B(8), n)
            ElseIf GrossWeight = 34 Then
                ' At 3,000 ft and 34,000 lb, n = 0.6, so the result is 1.52 * 0.6 = 0.912.
                ABFuelIndex = A(8) + (B(8) - A(8)) * n

            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 A(8), B(8), A(9), B(9), n)
            ElseIf GrossWeight = 36 Then
                ' At 2,000 ft and 36,000 lb, n = 0.4, so the result is 1.6 * 0.4 = 0.64.
                ABFuelIndex = A(9) + (B(9) - A(9)) * n

            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' 37 is the last in-between weight and blends columns 9 and 10. A rounded weight
                ' above 38 matches nothing here, and the result stays 0.
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 A(9), B(9), A(10), B(10), n)
            ElseIf GrossWeight = 38 Then
                ' Just under the band edge, 4,999 ft and 38,000 lb give 1.7 * 0.9998 = 1.69966. At
                ' exactly 5,000 ft the exact-altitude block returns 1.7, so the two blocks meet
                ' with no jump.
                ABFuelIndex = A(10) + (B(10) - A(10)) * n

            End If
        ElseIf CruiseAlt = 5000 Then
            'Cruise Alt = 5000
            If GrossWeight = 18 Then
                ' Exact multiples of 5,000 ft read one row only, so no altitude fraction is
                ' needed.
                ABFuelIndex = B(0)

            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' n is reused here as the weight fraction between two columns, not as an altitude
                ' fraction. After the rounding above it is always (19 - 18) / 2 = 0.5. The same
                ' holds for every other in-between branch in the exact-altitude blocks.
                n = (GrossWeight - 18) / 2
                ' Subtracting the difference is the same as B(0) + (B(1) - B(0)) * n. At 19,000
                ' lb: 0.8 - (0.8 - 0.9) * 0.5 = 0.85.
                ABFuelIndex = B(0) - (B(0) - B(1)) * n
            ElseIf GrossWeight = 20 Then
                ' Weight 20 reads column 1 of the 5,000 ft row directly, 0.9. No fraction is
                ' computed.
                ABFuelIndex = B(1)

            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' (21 - 20) / 2 gives 0.5 because the / operator divides as Double in VB. The
                ' integer operator \ would give 0, and the result would stay on B(1).
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 0.9 - (0.9 - 0.99) * 0.5 = 0.945, halfway between the 20,000 and
                ' 22,000 lb cells.
                ABFuelIndex = B(1) - (B(1) - B(2)) * n
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = B(2)

            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 0.99 - (0.99 - 1.08) * 0.5 = 1.035.
                ABFuelIndex = B(2) - (B(2) - B(3)) * n
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = B(3)

            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 1.08 - (1.08 - 1.18) * 0.5 = 1.13.
                ABFuelIndex = B(3) - (B(3) - B(4)) * n
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = B(4)

            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 1.18 - (1.18 - 1.25) * 0.5 = 1.215.
                ABFuelIndex = B(4) - (B(4) - B(5)) * n
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = B(5)

            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 1.25 - (1.25 - 1.35) * 0.5 = 1.3.
                ABFuelIndex = B(5) - (B(5) - B(6)) * n
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = B(6)

            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 1.35 - (1.35 - 1.42) * 0.5 = 1.385.
                ABFuelIndex = B(6) - (B(6) - B(7)) * n
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = B(7)

            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 1.42 - (1.42 - 1.52) * 0.5 = 1.47.
                ABFuelIndex = B(7) - (B(7) - B(8)) * n
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = B(8)

            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 1.52 - (1.52 - 1.6) * 0.5 = 1.56.
                ABFuelIndex = B(8) - (B(8) - B(9)) * n
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = B(9)

            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 1.6 - (1.6 - 1.7) * 0.5 = 1.65. This is the last pair of columns
                ' in the row.
                ABFuelIndex = B(9) - (B(9) - B(10)) * n
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = B(10)

            End If
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            '   Interpolate between Cruise Alt 5000 and 10000
            n = (CruiseAlt - 5000) / 5000
            If GrossWeight = 18 Then
                ' At 7,500 ft n is 0.5. At 18,000 lb this gives 0.8 + (1.01 - 0.8) * 0.5 = 0.905.
                ABFuelIndex = B(0) + (C(0) - B(0)) * n

            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' At 7,500 ft and 19,000 lb, Interpolate receives the cells 0.8 and 1.01 for the
                ' 18,000 lb column and 0.9 and 1.3 for the 20,000 lb column, with n = 0.5 and
                ' weight 19.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 B(0), C(0), B(1), C(1), n)
            ElseIf GrossWeight = 20 Then
                ' At 7,500 ft and 20,000 lb: 0.9 + (1.3 - 0.9) * 0.5 = 1.1.
                ABFuelIndex = B(1) + (C(1) - B(1)) * n

            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 B(1), C(1), B(2), C(2), n)
            ElseIf GrossWeight = 22 Then
                ' At 6,000 ft n is 0.2. At 22,000 lb this gives 0.99 + (1.55 - 0.99) * 0.2 =
                ' 1.102.
                ABFuelIndex = B(2) + (C(2) - B(2)) * n

            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 B(2), C(2), B(3), C(3), n)
            ElseIf GrossWeight = 24 Then
                ' At 9,000 ft n is 0.8. At 24,000 lb this gives 1.08 + (1.78 - 1.08) * 0.8 = 1.64.
                ABFuelIndex = B(3) + (C(3) - B(3)) * n

            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 B(3), C(3), B(4), C(4), n)
            ElseIf GrossWeight = 26 Then
                ' At 7,500 ft and 26,000 lb: 1.18 + (1.92 - 1.18) * 0.5 = 1.55.
                ABFuelIndex = B(4) + (C(4) - B(4)) * n

            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 B(4), C(4), B(5), C(5), n)
            ElseIf GrossWeight = 28 Then
                ' At 8,000 ft n is 0.6. At 28,000 lb this gives 1.25 + (2.08 - 1.25) * 0.6 =
                ' 1.748.
                ABFuelIndex = B(5) + (C(5) - B(5)) * n

            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 B(5), C(5), B(6), C(6), n)
            ElseIf GrossWeight = 30 Then
                ' At 7,500 ft and 30,000 lb: 1.35 + (2.2 - 1.35) * 0.5 = 1.775.
                ABFuelIndex = B(6) + (C(6) - B(6)) * n

            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 B(6), C(6), B(7), C(7), n)
            ElseIf GrossWeight = 32 Then
                ' At 5,001 ft n is 0.0002. At 32,000 lb this gives 1.42 + 0.91 * 0.0002 =
                ' 1.420182, barely above the 1.42 read at exactly 5,000 ft.
                ABFuelIndex = B(7) + (C(7) - B(7)) * n

            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 B(7), C(7), B(8), C(8), n)
            ElseIf GrossWeight = 34 Then
                ' At 7,500 ft and 34,000 lb: 1.52 + (2.48 - 1.52) * 0.5 = 2.0.
                ABFuelIndex = B(8) + (C(8) - B(8)) * n

            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 B(8), C(8), B(9), C(9), n)
            ElseIf GrossWeight = 36 Then
                ' At 9,500 ft n is 0.9. At 36,000 lb this gives 1.6 + (2.62 - 1.6) * 0.9 = 2.518.
                ABFuelIndex = B(9) + (C(9) - B(9)) * n

            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 B(9), C(9), B(10), C(10), n)
            ElseIf GrossWeight = 38 Then
                ' At 7,500 ft and 38,000 lb: 1.7 + (2.8 - 1.7) * 0.5 = 2.25.
                ABFuelIndex = B(10) + (C(10) - B(10)) * n

            End If
        ElseIf CruiseAlt = 10000 Then
            'Cruise Alt = 10000
            If GrossWeight = 18 Then
                ' Exactly 10,000 ft at 18,000 lb reads 1.01. This is the same value the 5,000 to
                ' 10,000 ft band approaches as n nears 1.
                ABFuelIndex = C(0)

            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                n = (GrossWeight - 18) / 2
                ' At 10,000 ft and 19,000 lb: 1.01 - (1.01 - 1.3) * 0.5 = 1.155.
                ABFuelIndex = C(0) - (C(0) - C(1)) * n
            ElseIf GrossWeight = 20 Then
                ABFuelIndex = C(1)

            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 1.3 - (1.3 - 1.55) * 0.5 = 1.425.
                ABFuelIndex = C(1) - (C(1) - C(2)) * n
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = C(2)

            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 1.55 - (1.55 - 1.78) * 0.5 = 1.665.
                ABFuelIndex = C(2) - (C(2) - C(3)) * n
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = C(3)

            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 1.78 - (1.78 - 1.92) * 0.5 = 1.85.
                ABFuelIndex = C(3) - (C(3) - C(4)) * n
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = C(4)

            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 1.92 - (1.92 - 2.08) * 0.5 = 2.0.
                ABFuelIndex = C(4) - (C(4) - C(5)) * n
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = C(5)

            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 2.08 - (2.08 - 2.2) * 0.5 = 2.14.
                ABFuelIndex = C(5) - (C(5) - C(6)) * n
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = C(6)

            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 2.2 - (2.2 - 2.33) * 0.5 = 2.265.
                ABFuelIndex = C(6) - (C(6) - C(7)) * n
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = C(7)

            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 2.33 - (2.33 - 2.48) * 0.5 = 2.405.
                ABFuelIndex = C(7) - (C(7) - C(8)) * n
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = C(8)

            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 2.48 - (2.48 - 2.62) * 0.5 = 2.55.
                ABFuelIndex = C(8) - (C(8) - C(9)) * n
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = C(9)

            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 2.62 - (2.62 - 2.8) * 0.5 = 2.71.
                ABFuelIndex = C(9) - (C(9) - C(10)) * n
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = C(10)

            End If
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            'interpolate between Cruise Alt 10000 and 15000
            n = (CruiseAlt - 10000) / 5000
            If GrossWeight = 18 Then
                ' At 11,000 ft n is 0.2. At 18,000 lb this gives 1.01 + (1.35 - 1.01) * 0.2 =
                ' 1.078.
                ABFuelIndex = C(0) + (D(0) - C(0)) * n

            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' At 12,500 ft and 19,000 lb, Interpolate receives 1.01 and 1.35 for the 18,000 lb
                ' column and 1.3 and 1.72 for the 20,000 lb column, with n = 0.5.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 C(0), D(0), C(1), D(1), n)
            ElseIf GrossWeight = 20 Then
                ' At 12,500 ft and 20,000 lb: 1.3 + (1.72 - 1.3) * 0.5 = 1.51.
                ABFuelIndex = C(1) + (D(1) - C(1)) * n

            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 C(1), D(1), C(2), D(2), n)
            ElseIf GrossWeight = 22 Then
                ' At 14,000 ft n is 0.8. At 22,000 lb this gives 1.55 + (2.12 - 1.55) * 0.8 =
                ' 2.006.
                ABFuelIndex = C(2) + (D(2) - C(2)) * n

            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 C(2), D(2), C(3), D(3), n)
            ElseIf GrossWeight = 24 Then
                ' At 12,500 ft and 24,000 lb: 1.78 + (2.45 - 1.78) * 0.5 = 2.115.
                ABFuelIndex = C(3) + (D(3) - C(3)) * n

            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 C(3), D(3), C(4), D(4), n)
            ElseIf GrossWeight = 26 Then
                ' At 11,000 ft n is 0.2. At 26,000 lb this gives 1.92 + (2.68 - 1.92) * 0.2 =
                ' 2.072.
                ABFuelIndex = C(4) + (D(4) - C(4)) * n

            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 C(4), D(4), C(5), D(5), n)
            ElseIf GrossWeight = 28 Then
                ' At 12,500 ft and 28,000 lb: 2.08 + (2.85 - 2.08) * 0.5 = 2.465.
                ABFuelIndex = C(5) + (D(5) - C(5)) * n

            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 C(5), D(5), C(6), D(6), n)
            ElseIf GrossWeight = 30 Then
                ' At 13,000 ft n is 0.6. At 30,000 lb this gives 2.2 + (3.0 - 2.2) * 0.6 = 2.68.
                ABFuelIndex = C(6) + (D(6) - C(6)) * n

            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 C(6), D(6), C(7), D(7), n)
            ElseIf GrossWeight = 32 Then
                ' At 12,500 ft and 32,000 lb: 2.33 + (3.2 - 2.33) * 0.5 = 2.765.
                ABFuelIndex = C(7) + (D(7) - C(7)) * n

            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 C(7), D(7), C(8), D(8), n)
            ElseIf GrossWeight = 34 Then
                ' At 14,500 ft n is 0.9. At 34,000 lb this gives 2.48 + (3.4 - 2.48) * 0.9 =
                ' 3.308.
                ABFuelIndex = C(8) + (D(8) - C(8)) * n

            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 C(8), D(8), C(9), D(9), n)
            ElseIf GrossWeight = 36 Then
                ' At 12,500 ft and 36,000 lb: 2.62 + (3.6 - 2.62) * 0.5 = 3.11.
                ABFuelIndex = C(9) + (D(9) - C(9)) * n

            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 C(9), D(9), C(10), D(10), n)
            ElseIf GrossWeight = 38 Then
                ' At 10,001 ft n is 0.0002. At 38,000 lb this gives 2.8 + 1.02 * 0.0002 =
                ' 2.800204.
                ABFuelIndex = C(10) + (D(10) - C(10)) * n

            End If
        ElseIf CruiseAlt = 15000 Then
            'Cruise Alt = 15000
            If GrossWeight = 18 Then
                ABFuelIndex = D(0)

            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                n = (GrossWeight - 18) / 2
                ' At 15,000 ft and 19,000 lb: 1.35 - (1.35 - 1.72) * 0.5 = 1.535.
                ABFuelIndex = D(0) - (D(0) - D(1)) * n
            ElseIf GrossWeight = 20 Then
                ABFuelIndex = D(1)

            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 1.72 - (1.72 - 2.12) * 0.5 = 1.92.
                ABFuelIndex = D(1) - (D(1) - D(2)) * n
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = D(2)

            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 2.12 - (2.12 - 2.45) * 0.5 = 2.285.
                ABFuelIndex = D(2) - (D(2) - D(3)) * n
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = D(3)

            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 2.45 - (2.45 - 2.68) * 0.5 = 2.565.
                ABFuelIndex = D(3) - (D(3) - D(4)) * n
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = D(4)

            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 2.68 - (2.68 - 2.85) * 0.5 = 2.765.
                ABFuelIndex = D(4) - (D(4) - D(5)) * n
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = D(5)

            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 2.85 - (2.85 - 3.0) * 0.5 = 2.925.
                ABFuelIndex = D(5) - (D(5) - D(6)) * n
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = D(6)

            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 3.0 - (3.0 - 3.2) * 0.5 = 3.1.
                ABFuelIndex = D(6) - (D(6) - D(7)) * n
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = D(7)

            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 3.2 - (3.2 - 3.4) * 0.5 = 3.3.
                ABFuelIndex = D(7) - (D(7) - D(8)) * n
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = D(8)

            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 3.4 - (3.4 - 3.6) * 0.5 = 3.5.
                ABFuelIndex = D(8) - (D(8) - D(9)) * n
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = D(9)

            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 3.6 - (3.6 - 3.82) * 0.5 = 3.71.
                ABFuelIndex = D(9) - (D(9) - D(10)) * n
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = D(10)

            End If
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            'interpolate between Alts 15000 and 20000
            n = (CruiseAlt - 15000) / 5000
            If GrossWeight = 18 Then
                ' At 16,000 ft n is 0.2. At 18,000 lb this gives 1.35 + (1.8 - 1.35) * 0.2 = 1.44.
                ABFuelIndex = D(0) + (E(0) - D(0)) * n
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                ' From this block on, each comparison sits in parentheses. That changes nothing,
                ' because comparisons bind tighter than And. And evaluates both sides, which is
                ' harmless here since neither side has a side effect.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                  D(0), E(0), D(1), E(1), n)
            ElseIf (GrossWeight = 20) Then
                ' At 17,500 ft and 20,000 lb: 1.72 + (2.25 - 1.72) * 0.5 = 1.985.
                ABFuelIndex = D(1) + (E(1) - D(1)) * n
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                  D(1), E(1), D(2), E(2), n)
            ElseIf (GrossWeight = 22) Then
                ' At 17,500 ft and 22,000 lb: 2.12 + (2.7 - 2.12) * 0.5 = 2.41.
                ABFuelIndex = D(2) + (E(2) - D(2)) * n
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                  D(2), E(2), D(3), E(3), n)
            ElseIf (GrossWeight = 24) Then
                ' At 19,000 ft n is 0.8. At 24,000 lb this gives 2.45 + (3.08 - 2.45) * 0.8 =
                ' 2.954.
                ABFuelIndex = D(3) + (E(3) - D(3)) * n
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                  D(3), E(3), D(4), E(4), n)
            ElseIf (GrossWeight = 26) Then
                ' At 17,500 ft and 26,000 lb: 2.68 + (3.38 - 2.68) * 0.5 = 3.03.
                ABFuelIndex = D(4) + (E(4) - D(4)) * n
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                  D(4), E(4), D(5), E(5), n)
            ElseIf (GrossWeight = 28) Then
                ' At 17,500 ft and 28,000 lb: 2.85 + (3.6 - 2.85) * 0.5 = 3.225.
                ABFuelIndex = D(5) + (E(5) - D(5)) * n
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                  D(5), E(5), D(6), E(6), n)
            ElseIf (GrossWeight = 30) Then
                ' At 16,000 ft n is 0.2. At 30,000 lb this gives 3.0 + (3.8 - 3.0) * 0.2 = 3.16.
                ABFuelIndex = D(6) + (E(6) - D(6)) * n
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                  D(6), E(6), D(7), E(7), n)
            ElseIf (GrossWeight = 32) Then
                ' At 17,500 ft and 32,000 lb: 3.2 + (4.08 - 3.2) * 0.5 = 3.64.
                ABFuelIndex = D(7) + (E(7) - D(7)) * n
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 D(7), E(7), D(8), E(8), n)
            ElseIf (GrossWeight = 34) Then
                ' At 17,500 ft and 34,000 lb: 3.4 + (4.3 - 3.4) * 0.5 = 3.85.
                ABFuelIndex = D(8) + (E(8) - D(8)) * n
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 D(8), E(8), D(9), E(9), n)
            ElseIf (GrossWeight = 36) Then
                ' At 17,500 ft and 36,000 lb: 3.6 + (4.6 - 3.6) * 0.5 = 4.1.
                ABFuelIndex = D(9) + (E(9) - D(9)) * n
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 D(9), E(9), D(10), E(10), n)
            ElseIf (GrossWeight = 38) Then
                ' At 17,500 ft and 38,000 lb: 3.82 + (4.88 - 3.82) * 0.5 = 4.35.
                ABFuelIndex = D(10) + (E(10) - D(10)) * n
            End If
        ElseIf (CruiseAlt = 20000) Then
            'Cruise Alt = 20000
            If (GrossWeight = 18) Then
                ABFuelIndex = E(0)
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                n = (GrossWeight - 18) / 2
                ' At 20,000 ft and 19,000 lb: 1.8 - (1.8 - 2.25) * 0.5 = 2.025.
                ABFuelIndex = E(0) - (E(0) - E(1)) * n
            ElseIf (GrossWeight = 20) Then
                ABFuelIndex = E(1)
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 2.25 - (2.25 - 2.7) * 0.5 = 2.475.
                ABFuelIndex = E(1) - (E(1) - E(2)) * n
            ElseIf (GrossWeight = 22) Then
                ABFuelIndex = E(2)
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 2.7 - (2.7 - 3.08) * 0.5 = 2.89.
                ABFuelIndex = E(2) - (E(2) - E(3)) * n
            ElseIf (GrossWeight = 24) Then
                ABFuelIndex = E(3)
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 3.08 - (3.08 - 3.38) * 0.5 = 3.23.
                ABFuelIndex = E(3) - (E(3) - E(4)) * n
            ElseIf (GrossWeight = 26) Then
                ABFuelIndex = E(4)
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 3.38 - (3.38 - 3.6) * 0.5 = 3.49.
                ABFuelIndex = E(4) - (E(4) - E(5)) * n
            ElseIf (GrossWeight = 28) Then
                ABFuelIndex = E(5)
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 3.6 - (3.6 - 3.8) * 0.5 = 3.7.
                ABFuelIndex = E(5) - (E(5) - E(6)) * n
            ElseIf (GrossWeight = 30) Then
                ABFuelIndex = E(6)
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 3.8 - (3.8 - 4.08) * 0.5 = 3.94.
                ABFuelIndex = E(6) - (E(6) - E(7)) * n
            ElseIf (GrossWeight = 32) Then
                ABFuelIndex = E(7)
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 4.08 - (4.08 - 4.3) * 0.5 = 4.19.
                ABFuelIndex = E(7) - (E(7) - E(8)) * n
            ElseIf (GrossWeight = 34) Then
                ABFuelIndex = E(8)
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 4.3 - (4.3 - 4.6) * 0.5 = 4.45.
                ABFuelIndex = E(8) - (E(8) - E(9)) * n
            ElseIf (GrossWeight = 36) Then
                ABFuelIndex = E(9)
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 4.6 - (4.6 - 4.88) * 0.5 = 4.74.
                ABFuelIndex = E(9) - (E(9) - E(10)) * n
            ElseIf (GrossWeight = 38) Then
                ABFuelIndex = E(10)
            End If
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            'interpolate between cruise alts of 20000 and 25000
            n = (CruiseAlt - 20000) / 5000
            If GrossWeight = 18 Then
                ' At 22,500 ft n is 0.5. At 18,000 lb this gives 1.8 + (2.28 - 1.8) * 0.5 = 2.04.
                ABFuelIndex = E(0) + (f(0) - E(0)) * n
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                ' At 22,500 ft and 19,000 lb, Interpolate receives 1.8 and 2.28 for the 18,000 lb
                ' column and 2.25 and 2.8 for the 20,000 lb column, with n = 0.5.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 E(0), f(0), E(1), f(1), n)
            ElseIf (GrossWeight = 20) Then
                ' At 22,500 ft and 20,000 lb: 2.25 + (2.8 - 2.25) * 0.5 = 2.525.
                ABFuelIndex = E(1) + (f(1) - E(1)) * n
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 E(1), f(1), E(2), f(2), n)
            ElseIf (GrossWeight = 22) Then
                ' At 24,000 ft n is 0.8. At 22,000 lb this gives 2.7 + (3.3 - 2.7) * 0.8 = 3.18.
                ABFuelIndex = E(2) + (f(2) - E(2)) * n
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 E(2), f(2), E(3), f(3), n)
            ElseIf (GrossWeight = 24) Then
                ' At 22,500 ft and 24,000 lb: 3.08 + (3.7 - 3.08) * 0.5 = 3.39.
                ABFuelIndex = E(3) + (f(3) - E(3)) * n
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 E(3), f(3), E(4), f(4), n)
            ElseIf (GrossWeight = 26) Then
                ' At 22,500 ft and 26,000 lb: 3.38 + (4.02 - 3.38) * 0.5 = 3.7.
                ABFuelIndex = E(4) + (f(4) - E(4)) * n
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 E(4), f(4), E(5), f(5), n)
            ElseIf (GrossWeight = 28) Then
                ' At 22,500 ft and 28,000 lb: 3.6 + (4.35 - 3.6) * 0.5 = 3.975.
                ABFuelIndex = E(5) + (f(5) - E(5)) * n
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 E(5), f(5), E(6), f(6), n)
            ElseIf (GrossWeight = 30) Then
                ' At 22,500 ft and 30,000 lb: 3.8 + (4.61 - 3.8) * 0.5 = 4.205.
                ABFuelIndex = E(6) + (f(6) - E(6)) * n
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 E(6), f(6), E(7), f(7), n)
            ElseIf (GrossWeight = 32) Then
                ' At 22,500 ft and 32,000 lb: 4.08 + (4.9 - 4.08) * 0.5 = 4.49.
                ABFuelIndex = E(7) + (f(7) - E(7)) * n
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 E(7), f(7), E(8), f(8), n)
            ElseIf (GrossWeight = 34) Then
                ' At 22,500 ft and 34,000 lb: 4.3 + (5.22 - 4.3) * 0.5 = 4.76.
                ABFuelIndex = E(8) + (f(8) - E(8)) * n
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 E(8), f(8), E(9), f(9), n)
            ElseIf (GrossWeight = 36) Then
                ' At 22,500 ft and 36,000 lb: 4.6 + (5.6 - 4.6) * 0.5 = 5.1.
                ABFuelIndex = E(9) + (f(9) - E(9)) * n
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 E(9), f(9), E(10), f(10), n)
            ElseIf (GrossWeight = 38) Then
                ' At 22,500 ft and 38,000 lb: 4.88 + (5.9 - 4.88) * 0.5 = 5.39.
                ABFuelIndex = E(10) + (f(10) - E(10)) * n
            End If
        ElseIf CruiseAlt = 25000 Then
            'Cruise Alt = 25000
            If GrossWeight = 18 Then
                ABFuelIndex = f(0)
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                n = (GrossWeight - 18) / 2
                ' At 25,000 ft and 19,000 lb: 2.28 - (2.28 - 2.8) * 0.5 = 2.54.
                ABFuelIndex = f(0) - (f(0) - f(1)) * n

            ElseIf (GrossWeight = 20) Then
                ABFuelIndex = f(1)
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 2.8 - (2.8 - 3.3) * 0.5 = 3.05.
                ABFuelIndex = f(1) - (f(1) - f(2)) * n

            ElseIf (GrossWeight = 22) Then
                ABFuelIndex = f(2)
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 3.3 - (3.3 - 3.7) * 0.5 = 3.5.
                ABFuelIndex = f(2) - (f(2) - f(3)) * n

            ElseIf (GrossWeight = 24) Then
                ABFuelIndex = f(3)
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 3.7 - (3.7 - 4.02) * 0.5 = 3.86.
                ABFuelIndex = f(3) - (f(3) - f(4)) * n

            ElseIf (GrossWeight = 26) Then
                ABFuelIndex = f(4)
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 4.02 - (4.02 - 4.35) * 0.5 = 4.185.
                ABFuelIndex = f(4) - (f(4) - f(5)) * n

            ElseIf (GrossWeight = 28) Then
                ABFuelIndex = f(5)
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 4.35 - (4.35 - 4.61) * 0.5 = 4.48.
                ABFuelIndex = f(5) - (f(5) - f(6)) * n

            ElseIf (GrossWeight = 30) Then
                ABFuelIndex = f(6)
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 4.61 - (4.61 - 4.9) * 0.5 = 4.755.
                ABFuelIndex = f(6) - (f(6) - f(7)) * n

            ElseIf (GrossWeight = 32) Then
                ABFuelIndex = f(7)
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 4.9 - (4.9 - 5.22) * 0.5 = 5.06.
                ABFuelIndex = f(7) - (f(7) - f(8)) * n

            ElseIf (GrossWeight = 34) Then
                ABFuelIndex = f(8)
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 5.22 - (5.22 - 5.6) * 0.5 = 5.41.
                ABFuelIndex = f(8) - (f(8) - f(9)) * n

            ElseIf (GrossWeight = 36) Then
                ABFuelIndex = f(9)
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 5.6 - (5.6 - 5.9) * 0.5 = 5.75.
                ABFuelIndex = f(9) - (f(9) - f(10)) * n

            ElseIf (GrossWeight = 38) Then
                ABFuelIndex = f(10)
            End If
        ElseIf (CruiseAlt > 25000) And (CruiseAlt < 30000) Then
            'between cruise alt of 25000 and 30000
            n = (CruiseAlt - 25000) / 5000
            If (GrossWeight = 18) Then
                ' At 27,000 ft n is 0.4. At 18,000 lb this gives 2.28 + (2.72 - 2.28) * 0.4 =
                ' 2.456.
                ABFuelIndex = f(0) + (g(0) - f(0)) * n
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                ' At 27,500 ft and 19,000 lb, Interpolate receives 2.28 and 2.72 for the 18,000 lb
                ' column and 2.8 and 3.3 for the 20,000 lb column, with n = 0.5.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 f(0), g(0), f(1), g(1), n)
            ElseIf (GrossWeight = 20) Then
                ' At 27,500 ft and 20,000 lb: 2.8 + (3.3 - 2.8) * 0.5 = 3.05.
                ABFuelIndex = f(1) + (g(1) - f(1)) * n
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 f(1), g(1), f(2), g(2), n)
            ElseIf (GrossWeight = 22) Then
                ' At 27,500 ft and 22,000 lb: 3.3 + (3.83 - 3.3) * 0.5 = 3.565.
                ABFuelIndex = f(2) + (g(2) - f(2)) * n
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 f(2), g(2), f(3), g(3), n)
            ElseIf (GrossWeight = 24) Then
                ' At 26,000 ft n is 0.2. At 24,000 lb this gives 3.7 + (4.3 - 3.7) * 0.2 = 3.82.
                ABFuelIndex = f(3) + (g(3) - f(3)) * n
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 f(3), g(3), f(4), g(4), n)
            ElseIf (GrossWeight = 26) Then
                ' At 27,500 ft and 26,000 lb: 4.02 + (4.7 - 4.02) * 0.5 = 4.36.
                ABFuelIndex = f(4) + (g(4) - f(4)) * n
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 f(4), g(4), f(5), g(5), n)
            ElseIf (GrossWeight = 28) Then
                ' At 27,500 ft and 28,000 lb: 4.35 + (5.05 - 4.35) * 0.5 = 4.7.
                ABFuelIndex = f(5) + (g(5) - f(5)) * n
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 f(5), g(5), f(6), g(6), n)
            ElseIf (GrossWeight = 30) Then
                ' At 27,500 ft and 30,000 lb: 4.61 + (5.4 - 4.61) * 0.5 = 5.005.
                ABFuelIndex = f(6) + (g(6) - f(6)) * n
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 f(6), g(6), f(7), g(7), n)
            ElseIf (GrossWeight = 32) Then
                ' At 27,500 ft and 32,000 lb: 4.9 + (5.75 - 4.9) * 0.5 = 5.325.
                ABFuelIndex = f(7) + (g(7) - f(7)) * n
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 f(7), g(7), f(8), g(8), n)
            ElseIf (GrossWeight = 34) Then
                ' At 27,500 ft and 34,000 lb: 5.22 + (6.15 - 5.22) * 0.5 = 5.685.
                ABFuelIndex = f(8) + (g(8) - f(8)) * n
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 f(8), g(8), f(9), g(9), n)
            ElseIf (GrossWeight = 36) Then
                ' At 27,500 ft and 36,000 lb: 5.6 + (6.58 - 5.6) * 0.5 = 6.09.
                ABFuelIndex = f(9) + (g(9) - f(9)) * n
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 f(9), g(9), f(10), g(10), n)
            ElseIf (GrossWeight = 38) Then
                ' At 27,500 ft and 38,000 lb: 5.9 + (7.0 - 5.9) * 0.5 = 6.45.
                ABFuelIndex = f(10) + (g(10) - f(10)) * n
            End If
        ElseIf (CruiseAlt = 30000) Then
            'Cruise Alt = 30000
            If (GrossWeight = 18) Then
                ABFuelIndex = g(0)
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                n = (GrossWeight - 18) / 2
                ' At 30,000 ft and 19,000 lb: 2.72 - (2.72 - 3.3) * 0.5 = 3.01.
                ABFuelIndex = g(0) - (g(0) - g(1)) * n

            ElseIf (GrossWeight = 20) Then
                ABFuelIndex = g(1)
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 3.3 - (3.3 - 3.83) * 0.5 = 3.565.
                ABFuelIndex = g(1) - (g(1) - g(2)) * n

            ElseIf (GrossWeight = 22) Then
                ABFuelIndex = g(2)
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 3.83 - (3.83 - 4.3) * 0.5 = 4.065.
                ABFuelIndex = g(2) - (g(2) - g(3)) * n

            ElseIf (GrossWeight = 24) Then
                ABFuelIndex = g(3)
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 4.3 - (4.3 - 4.7) * 0.5 = 4.5.
                ABFuelIndex = g(3) - (g(3) - g(4)) * n

            ElseIf (GrossWeight = 26) Then
                ABFuelIndex = g(4)
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 4.7 - (4.7 - 5.05) * 0.5 = 4.875.
                ABFuelIndex = g(4) - (g(4) - g(5)) * n

            ElseIf (GrossWeight = 28) Then
                ABFuelIndex = g(5)
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 5.05 - (5.05 - 5.4) * 0.5 = 5.225.
                ABFuelIndex = g(5) - (g(5) - g(6)) * n

            ElseIf (GrossWeight = 30) Then
                ABFuelIndex = g(6)
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 5.4 - (5.4 - 5.75) * 0.5 = 5.575.
                ABFuelIndex = g(6) - (g(6) - g(7)) * n

            ElseIf (GrossWeight = 32) Then
                ABFuelIndex = g(7)
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 5.75 - (5.75 - 6.15) * 0.5 = 5.95.
                ABFuelIndex = g(7) - (g(7) - g(8)) * n

            ElseIf (GrossWeight = 34) Then
                ABFuelIndex = g(8)
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 6.15 - (6.15 - 6.58) * 0.5 = 6.365.
                ABFuelIndex = g(8) - (g(8) - g(9)) * n

            ElseIf (GrossWeight = 36) Then
                ABFuelIndex = g(9)
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 6.58 - (6.58 - 7.0) * 0.5 = 6.79.
                ABFuelIndex = g(9) - (g(9) - g(10)) * n

            ElseIf (GrossWeight = 38) Then
                ABFuelIndex = g(10)

            End If
        ElseIf (CruiseAlt > 30000) And (CruiseAlt < 35000) Then
            'interpolates between cruise alts of 30000 and 35000
            n = (CruiseAlt - 30000) / 5000
            If (GrossWeight = 18) Then
                ' At 32,500 ft n is 0.5. At 18,000 lb this gives 2.72 + (3.19 - 2.72) * 0.5 =
                ' 2.955.
                ABFuelIndex = g(0) + (h(0) - g(0)) * n

            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                ' At 32,500 ft and 19,000 lb, Interpolate receives 2.72 and 3.19 for the 18,000 lb
                ' column and 3.3 and 3.8 for the 20,000 lb column, with n = 0.5.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 g(0), h(0), g(1), h(1), n)
            ElseIf (GrossWeight = 20) Then
                ' At 32,500 ft and 20,000 lb: 3.3 + (3.8 - 3.3) * 0.5 = 3.55.
                ABFuelIndex = g(1) + (h(1) - g(1)) * n

            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 g(1), h(1), g(2), h(2), n)
            ElseIf (GrossWeight = 22) Then
                ' At 32,500 ft and 22,000 lb: 3.83 + (4.4 - 3.83) * 0.5 = 4.115.
                ABFuelIndex = g(2) + (h(2) - g(2)) * n

            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 g(2), h(2), g(3), h(3), n)
            ElseIf (GrossWeight = 24) Then
                ' At 32,500 ft and 24,000 lb: 4.3 + (4.9 - 4.3) * 0.5 = 4.6.
                ABFuelIndex = g(3) + (h(3) - g(3)) * n

            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 g(3), h(3), g(4), h(4), n)
            ElseIf (GrossWeight = 26) Then
                ' At 32,500 ft and 26,000 lb: 4.7 + (5.4 - 4.7) * 0.5 = 5.05.
                ABFuelIndex = g(4) + (h(4) - g(4)) * n

            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 g(4), h(4), g(5), h(5), n)
            ElseIf (GrossWeight = 28) Then
                ' At 32,500 ft and 28,000 lb: 5.05 + (5.8 - 5.05) * 0.5 = 5.425.
                ABFuelIndex = g(5) + (h(5) - g(5)) * n

            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 g(5), h(5), g(6), h(6), n)
            ElseIf (GrossWeight = 30) Then
                ' At 32,500 ft and 30,000 lb: 5.4 + (6.2 - 5.4) * 0.5 = 5.8.
                ABFuelIndex = g(6) + (h(6) - g(6)) * n

            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 g(6), h(6), g(7), h(7), n)
            ElseIf (GrossWeight = 32) Then
                ' At 32,500 ft and 32,000 lb: 5.75 + (6.62 - 5.75) * 0.5 = 6.185.
                ABFuelIndex = g(7) + (h(7) - g(7)) * n

            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 g(7), h(7), g(8), h(8), n)
            ElseIf (GrossWeight = 34) Then
                ' At 32,500 ft and 34,000 lb: 6.15 + (7.1 - 6.15) * 0.5 = 6.625.
                ABFuelIndex = g(8) + (h(8) - g(8)) * n

            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 g(8), h(8), g(9), h(9), n)
            ElseIf (GrossWeight = 36) Then
                ' At 32,500 ft and 36,000 lb: 6.58 + (7.59 - 6.58) * 0.5 = 7.085.
                ABFuelIndex = g(9) + (h(9) - g(9)) * n

            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 g(9), h(9), g(10), h(10), n)
            ElseIf (GrossWeight = 38) Then
                ' At 32,500 ft and 38,000 lb: 7.0 + (8.1 - 7.0) * 0.5 = 7.55.
                ABFuelIndex = g(10) + (h(10) - g(10)) * n

            End If
        ElseIf (CruiseAlt = 35000) Then
            'Cruise Alt = 35000
            If (GrossWeight = 18) Then
                ABFuelIndex = h(0)
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                n = (GrossWeight - 18) / 2
                ' At 35,000 ft and 19,000 lb: 3.19 - (3.19 - 3.8) * 0.5 = 3.495.
                ABFuelIndex = h(0) - (h(0) - h(1)) * n

            ElseIf (GrossWeight = 20) Then
                ABFuelIndex = h(1)
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 3.8 - (3.8 - 4.4) * 0.5 = 4.1.
                ABFuelIndex = h(1) - (h(1) - h(2)) * n

            ElseIf (GrossWeight = 22) Then
                ABFuelIndex = h(2)
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 4.4 - (4.4 - 4.9) * 0.5 = 4.65.
                ABFuelIndex = h(2) - (h(2) - h(3)) * n

            ElseIf (GrossWeight = 24) Then
                ABFuelIndex = h(3)
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 4.9 - (4.9 - 5.4) * 0.5 = 5.15.
                ABFuelIndex = h(3) - (h(3) - h(4)) * n

            ElseIf (GrossWeight = 26) Then
                ABFuelIndex = h(4)
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 5.4 - (5.4 - 5.8) * 0.5 = 5.6.
                ABFuelIndex = h(4) - (h(4) - h(5)) * n

            ElseIf (GrossWeight = 28) Then
                ABFuelIndex = h(5)
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 5.8 - (5.8 - 6.2) * 0.5 = 6.0.
                ABFuelIndex = h(5) - (h(5) - h(6)) * n

            ElseIf (GrossWeight = 30) Then
                ABFuelIndex = h(6)
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 6.2 - (6.2 - 6.62) * 0.5 = 6.41.
                ABFuelIndex = h(6) - (h(6) - h(7)) * n

            ElseIf (GrossWeight = 32) Then
                ABFuelIndex = h(7)
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 6.62 - (6.62 - 7.1) * 0.5 = 6.86.
                ABFuelIndex = h(7) - (h(7) - h(8)) * n

            ElseIf (GrossWeight = 34) Then
                ABFuelIndex = h(8)
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 7.1 - (7.1 - 7.59) * 0.5 = 7.345.
                ABFuelIndex = h(8) - (h(8) - h(9)) * n

            ElseIf (GrossWeight = 36) Then
                ABFuelIndex = h(9)
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 7.59 - (7.59 - 8.1) * 0.5 = 7.845.
                ABFuelIndex = h(9) - (h(9) - h(10)) * n

            ElseIf (GrossWeight = 38) Then
                ABFuelIndex = h(10)
            End If
        ElseIf (CruiseAlt > 35000) And (CruiseAlt < 40000) Then
            'interpolates between cruise alts of 35000 and 40000
            n = (CruiseAlt - 35000) / 5000
            If (GrossWeight = 18) Then
                ' At 36,000 ft n is 0.2. At 18,000 lb this gives 3.19 + (3.68 - 3.19) * 0.2 =
                ' 3.288.
                ABFuelIndex = h(0) + (i(0) - h(0)) * n
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                ' At 37,500 ft and 19,000 lb, Interpolate receives 3.19 and 3.68 for the 18,000 lb
                ' column and 3.8 and 4.38 for the 20,000 lb column, with n = 0.5.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 h(0), i(0), h(1), i(1), n)
            ElseIf (GrossWeight = 20) Then
                ' At 37,500 ft and 20,000 lb: 3.8 + (4.38 - 3.8) * 0.5 = 4.09.
                ABFuelIndex = h(1) + (i(1) - h(1)) * n
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 h(1), i(1), h(2), i(2), n)
            ElseIf (GrossWeight = 22) Then
                ' At 37,500 ft and 22,000 lb: 4.4 + (5.02 - 4.4) * 0.5 = 4.71.
                ABFuelIndex = h(2) + (i(2) - h(2)) * n
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 h(2), i(2), h(3), i(3), n)
            ElseIf (GrossWeight = 24) Then
                ' At 37,500 ft and 24,000 lb: 4.9 + (5.62 - 4.9) * 0.5 = 5.26.
                ABFuelIndex = h(3) + (i(3) - h(3)) * n
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 h(3), i(3), h(4), i(4), n)
            ElseIf (GrossWeight = 26) Then
                ' At 37,500 ft and 26,000 lb: 5.4 + (6.18 - 5.4) * 0.5 = 5.79.
                ABFuelIndex = h(4) + (i(4) - h(4)) * n
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 h(4), i(4), h(5), i(5), n)
            ElseIf (GrossWeight = 28) Then
                ' At 37,500 ft and 28,000 lb: 5.8 + (6.68 - 5.8) * 0.5 = 6.24.
                ABFuelIndex = h(5) + (i(5) - h(5)) * n
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 h(5), i(5), h(6), i(6), n)
            ElseIf (GrossWeight = 30) Then
                ' At 37,500 ft and 30,000 lb: 6.2 + (7.2 - 6.2) * 0.5 = 6.7.
                ABFuelIndex = h(6) + (i(6) - h(6)) * n
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 h(6), i(6), h(7), i(7), n)
            ElseIf (GrossWeight = 32) Then
                ' At 37,500 ft and 32,000 lb: 6.62 + (7.7 - 6.62) * 0.5 = 7.16.
                ABFuelIndex = h(7) + (i(7) - h(7)) * n
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 h(7), i(7), h(8), i(8), n)
            ElseIf (GrossWeight = 34) Then
                ' At 37,500 ft and 34,000 lb: 7.1 + (8.28 - 7.1) * 0.5 = 7.69.
                ABFuelIndex = h(8) + (i(8) - h(8)) * n
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 h(8), i(8), h(9), i(9), n)
            ElseIf (GrossWeight = 36) Then
                ' At 37,500 ft and 36,000 lb: 7.59 + (8.9 - 7.59) * 0.5 = 8.245.
                ABFuelIndex = h(9) + (i(9) - h(9)) * n
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 h(9), i(9), h(10), i(10), n)
            ElseIf (GrossWeight = 38) Then
                ' At 37,500 ft and 38,000 lb: 8.1 + (9.5 - 8.1) * 0.5 = 8.8.
                ABFuelIndex = h(10) + (i(10) - h(10)) * n

            End If
        ElseIf (CruiseAlt = 40000) Then
            'Cruise Alt = 40000
            If (GrossWeight = 18) Then
                ABFuelIndex = i(0)
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                n = (GrossWeight - 18) / 2
                ' At 40,000 ft and 19,000 lb: 3.68 - (3.68 - 4.38) * 0.5 = 4.03.
                ABFuelIndex = i(0) - (i(0) - i(1)) * n

            ElseIf (GrossWeight = 20) Then
                ABFuelIndex = i(1)
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 4.38 - (4.38 - 5.02) * 0.5 = 4.7.
                ABFuelIndex = i(1) - (i(1) - i(2)) * n

            ElseIf (GrossWeight = 22) Then
                ABFuelIndex = i(2)
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 5.02 - (5.02 - 5.62) * 0.5 = 5.32.
                ABFuelIndex = i(2) - (i(2) - i(3)) * n

            ElseIf (GrossWeight = 24) Then
                ABFuelIndex = i(3)
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 5.62 - (5.62 - 6.18) * 0.5 = 5.9.
                ABFuelIndex = i(3) - (i(3) - i(4)) * n

            ElseIf (GrossWeight = 26) Then
                ABFuelIndex = i(4)
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 6.18 - (6.18 - 6.68) * 0.5 = 6.43.
                ABFuelIndex = i(4) - (i(4) - i(5)) * n

            ElseIf (GrossWeight = 28) Then
                ABFuelIndex = i(5)
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 6.68 - (6.68 - 7.2) * 0.5 = 6.94.
                ABFuelIndex = i(5) - (i(5) - i(6)) * n

            ElseIf (GrossWeight = 30) Then
                ABFuelIndex = i(6)
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 7.2 - (7.2 - 7.7) * 0.5 = 7.45.
                ABFuelIndex = i(6) - (i(6) - i(7)) * n

            ElseIf (GrossWeight = 32) Then
                ABFuelIndex = i(7)
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 7.7 - (7.7 - 8.28) * 0.5 = 7.99.
                ABFuelIndex = i(7) - (i(7) - i(8)) * n

            ElseIf (GrossWeight = 34) Then
                ABFuelIndex = i(8)
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 8.28 - (8.28 - 8.9) * 0.5 = 8.59.
                ABFuelIndex = i(8) - (i(8) - i(9)) * n

            ElseIf (GrossWeight = 36) Then
                ABFuelIndex = i(9)
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 8.9 - (8.9 - 9.5) * 0.5 = 9.2.
                ABFuelIndex = i(9) - (i(9) - i(10)) * n

            ElseIf (GrossWeight = 38) Then
                ABFuelIndex = i(10)
            End If
        ElseIf (CruiseAlt > 40000) And (CruiseAlt < 45000) Then
            'interpolates between cruise alts of 40000 and 45000
            n = (CruiseAlt - 40000) / 5000
            If (GrossWeight = 18) Then
                ' At 42,500 ft n is 0.5. At 18,000 lb this gives 3.68 + (4.22 - 3.68) * 0.5 =
                ' 3.95.
                ABFuelIndex = i(0) + (j(0) - i(0)) * n
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                ' At 42,500 ft and 19,000 lb, Interpolate receives 3.68 and 4.22 for the 18,000 lb
                ' column and 4.38 and 5.0 for the 20,000 lb column, with n = 0.5.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 i(0), j(0), i(1), j(1), n)
            ElseIf (GrossWeight = 20) Then
                ' At 42,500 ft and 20,000 lb: 4.38 + (5.0 - 4.38) * 0.5 = 4.69.
                ABFuelIndex = i(1) + (j(1) - i(1)) * n
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 i(1), j(1), i(2), j(2), n)
            ElseIf (GrossWeight = 22) Then
                ' At 42,500 ft and 22,000 lb: 5.02 + (5.7 - 5.02) * 0.5 = 5.36.
                ABFuelIndex = i(2) + (j(2) - i(2)) * n
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 i(2), j(2), i(3), j(3), n)
            ElseIf (GrossWeight = 24) Then
                ' At 42,500 ft and 24,000 lb: 5.62 + (6.45 - 5.62) * 0.5 = 6.035.
                ABFuelIndex = i(3) + (j(3) - i(3)) * n
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 i(3), j(3), i(4), j(4), n)
            ElseIf (GrossWeight = 26) Then
                ' At 42,500 ft and 26,000 lb: 6.18 + (7.08 - 6.18) * 0.5 = 6.63.
                ABFuelIndex = i(4) + (j(4) - i(4)) * n
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 i(4), j(4), i(5), j(5), n)
            ElseIf (GrossWeight = 28) Then
                ' At 42,500 ft and 28,000 lb: 6.68 + (7.7 - 6.68) * 0.5 = 7.19.
                ABFuelIndex = i(5) + (j(5) - i(5)) * n
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 i(5), j(5), i(6), j(6), n)
            ElseIf (GrossWeight = 30) Then
                ' At 42,500 ft and 30,000 lb: 7.2 + (8.33 - 7.2) * 0.5 = 7.765.
                ABFuelIndex = i(6) + (j(6) - i(6)) * n
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 i(6), j(6), i(7), j(7), n)
            ElseIf (GrossWeight = 32) Then
                ' At 42,500 ft and 32,000 lb: 7.7 + (9.05 - 7.7) * 0.5 = 8.375.
                ABFuelIndex = i(7) + (j(7) - i(7)) * n
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 i(7), j(7), i(8), j(8), n)
            ElseIf (GrossWeight = 34) Then
                ' At 42,500 ft and 34,000 lb: 8.28 + (9.87 - 8.28) * 0.5 = 9.075.
                ABFuelIndex = i(8) + (j(8) - i(8)) * n
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 i(8), j(8), i(9), j(9), n)
            ElseIf (GrossWeight = 36) Then
                ' At 42,500 ft and 36,000 lb: 8.9 + (10.9 - 8.9) * 0.5 = 9.9.
                ABFuelIndex = i(9) + (j(9) - i(9)) * n
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 i(9), j(9), i(10), j(10), n)
            ElseIf (GrossWeight = 38) Then
                ' At 42,500 ft and 38,000 lb: 9.5 + (12.0 - 9.5) * 0.5 = 10.75. The 2.5 gap
                ' between rows here is the widest of any altitude band.
                ABFuelIndex = i(10) + (j(10) - i(10)) * n
            End If
        ElseIf (CruiseAlt = 45000) Then
            'Cruise Alt = 45000
            If (GrossWeight = 18) Then
                ABFuelIndex = j(0)
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                n = (GrossWeight - 18) / 2
                ' At 45,000 ft and 19,000 lb: 4.22 - (4.22 - 5.0) * 0.5 = 4.61.
                ABFuelIndex = j(0) - (j(0) - j(1)) * n

            ElseIf (GrossWeight = 20) Then
                ABFuelIndex = j(1)
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 5.0 - (5.0 - 5.7) * 0.5 = 5.35.
                ABFuelIndex = j(1) - (j(1) - j(2)) * n

            ElseIf (GrossWeight = 22) Then
                ABFuelIndex = j(2)
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 5.7 - (5.7 - 6.45) * 0.5 = 6.075.
                ABFuelIndex = j(2) - (j(2) - j(3)) * n

            ElseIf (GrossWeight = 24) Then
                ABFuelIndex = j(3)
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 6.45 - (6.45 - 7.08) * 0.5 = 6.765.
                ABFuelIndex = j(3) - (j(3) - j(4)) * n

            ElseIf (GrossWeight = 26) Then
                ABFuelIndex = j(4)
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 7.08 - (7.08 - 7.7) * 0.5 = 7.39.
                ABFuelIndex = j(4) - (j(4) - j(5)) * n

            ElseIf (GrossWeight = 28) Then
                ABFuelIndex = j(5)
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 7.7 - (7.7 - 8.33) * 0.5 = 8.015.
                ABFuelIndex = j(5) - (j(5) - j(6)) * n

            ElseIf (GrossWeight = 30) Then
                ABFuelIndex = j(6)
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                n = (GrossWeight - 30) / 2
                ' At 31,000 lb: 8.33 - (8.33 - 9.05) * 0.5 = 8.69.
                ABFuelIndex = j(6) - (j(6) - j(7)) * n

            ElseIf (GrossWeight = 32) Then
                ABFuelIndex = j(7)
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                n = (GrossWeight - 32) / 2
                ' At 33,000 lb: 9.05 - (9.05 - 9.87) * 0.5 = 9.46.
                ABFuelIndex = j(7) - (j(7) - j(8)) * n

            ElseIf (GrossWeight = 34) Then
                ABFuelIndex = j(8)
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                n = (GrossWeight - 34) / 2
                ' At 35,000 lb: 9.87 - (9.87 - 10.9) * 0.5 = 10.385.
                ABFuelIndex = j(8) - (j(8) - j(9)) * n

            ElseIf (GrossWeight = 36) Then
                ABFuelIndex = j(9)
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                n = (GrossWeight - 36) / 2
                ' At 37,000 lb: 10.9 - (10.9 - 12.0) * 0.5 = 11.45.
                ABFuelIndex = j(9) - (j(9) - j(10)) * n

            ElseIf (GrossWeight = 38) Then
                ABFuelIndex = j(10)

            End If
        ElseIf (CruiseAlt > 45000) And (CruiseAlt < 50000) Then
            'interpolates between cruise alts of 45000 and 50000 feet
            n = (CruiseAlt - 45000) / 5000
            If (GrossWeight = 18) Then
                ' At 47,500 ft n is 0.5. At 18,000 lb this gives 4.22 + (4.82 - 4.22) * 0.5 =
                ' 4.52.
                ABFuelIndex = j(0) + (k(0) - j(0)) * n
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                ' At 47,500 ft and 19,000 lb, Interpolate receives 4.22 and 4.82 for the 18,000 lb
                ' column and 5.0 and 5.75 for the 20,000 lb column, with n = 0.5.
                ABFuelIndex = Interpolate(18, 2, GrossWeight, _
                 j(0), k(0), j(1), k(1), n)
            ElseIf (GrossWeight = 20) Then
                ' At 47,500 ft and 20,000 lb: 5.0 + (5.75 - 5.0) * 0.5 = 5.375.
                ABFuelIndex = j(1) + (k(1) - j(1)) * n
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, _
                 j(1), k(1), j(2), k(2), n)
            ElseIf (GrossWeight = 22) Then
                ' At 47,500 ft and 22,000 lb: 5.7 + (6.65 - 5.7) * 0.5 = 6.175.
                ABFuelIndex = j(2) + (k(2) - j(2)) * n
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, _
                 j(2), k(2), j(3), k(3), n)
            ElseIf (GrossWeight = 24) Then
                ' At 47,500 ft and 24,000 lb: 6.45 + (7.42 - 6.45) * 0.5 = 6.935.
                ABFuelIndex = j(3) + (k(3) - j(3)) * n
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, _
                 j(3), k(3), j(4), k(4), n)
            ElseIf (GrossWeight = 26) Then
                ' At 47,500 ft and 26,000 lb: 7.08 + (8.2 - 7.08) * 0.5 = 7.64.
                ABFuelIndex = j(4) + (k(4) - j(4)) * n
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, _
                 j(4), k(4), j(5), k(5), n)
            ElseIf (GrossWeight = 28) Then
                ' At 47,500 ft and 28,000 lb: 7.7 + (9.22 - 7.7) * 0.5 = 8.46.
                ABFuelIndex = j(5) + (k(5) - j(5)) * n
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, _
                 j(5), k(5), j(6), k(6), n)
            ElseIf (GrossWeight = 30) Then
                ' At 47,500 ft and 30,000 lb: 8.33 + (10.85 - 8.33) * 0.5 = 9.59.
                ABFuelIndex = j(6) + (k(6) - j(6)) * n
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                ' Both 50,000 ft cells passed here, k(6) and k(7), are 10.85. Only the 45,000 ft
                ' cells, 8.33 and 9.05, differ between the two weight columns.
                ABFuelIndex = Interpolate(30, 2, GrossWeight, _
                 j(6), k(6), j(7), k(7), n)
            ElseIf (GrossWeight = 32) Then
                ' At 47,500 ft and 32,000 lb: 9.05 + (10.85 - 9.05) * 0.5 = 9.95.
                ABFuelIndex = j(7) + (k(7) - j(7)) * n
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, _
                 j(7), k(7), j(8), k(8), n)
            ElseIf (GrossWeight = 34) Then
                ' At 47,500 ft and 34,000 lb: 9.87 + (10.85 - 9.87) * 0.5 = 10.36.
                ABFuelIndex = j(8) + (k(8) - j(8)) * n
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, _
                 j(8), k(8), j(9), k(9), n)
            ElseIf (GrossWeight = 36) Then
                ' At 47,500 ft and 36,000 lb: 10.9 + (10.85 - 10.9) * 0.5 = 10.875. A weight this
                ' heavy gives a slightly lower result at 47,500 ft than at 45,000 ft.
                ABFuelIndex = j(9) + (k(9) - j(9)) * n
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                ' For 37,000 lb the 50,000 ft cells passed, k(9) and k(10), are both 10.85. They
                ' sit below the 45,000 ft cells, 10.9 and 12.0, so the upper row carries the
                ' smaller values.
                ABFuelIndex = Interpolate(36, 2, GrossWeight, _
                 j(9), k(9), j(10), k(10), n)
            ElseIf (GrossWeight = 38) Then
                ' Here the upper row is the lower value. At 47,500 ft, 12.0 + (10.85 - 12.0) * 0.5
                ' = 11.425, which is less than the 12.0 read at exactly 45,000 ft.
                ABFuelIndex = j(10) + (k(10) - j(10)) * n

            End If
        ElseIf (CruiseAlt = 50000) Then
            'Cruise Alt = 50000
            If (GrossWeight = 18) Then
                ABFuelIndex = k(0)
            ElseIf (GrossWeight > 18) And (GrossWeight < 20) Then
                n = (GrossWeight - 18) / 2
                ' At 50,000 ft and 19,000 lb: 4.82 - (4.82 - 5.75) * 0.5 = 5.285.
                ABFuelIndex = k(0) - (k(0) - k(1)) * n

            ElseIf (GrossWeight = 20) Then
                ABFuelIndex = k(1)
            ElseIf (GrossWeight > 20) And (GrossWeight < 22) Then
                n = (GrossWeight - 20) / 2
                ' At 21,000 lb: 5.75 - (5.75 - 6.65) * 0.5 = 6.2.
                ABFuelIndex = k(1) - (k(1) - k(2)) * n

            ElseIf (GrossWeight = 22) Then
                ABFuelIndex = k(2)
            ElseIf (GrossWeight > 22) And (GrossWeight < 24) Then
                n = (GrossWeight - 22) / 2
                ' At 23,000 lb: 6.65 - (6.65 - 7.42) * 0.5 = 7.035.
                ABFuelIndex = k(2) - (k(2) - k(3)) * n

            ElseIf (GrossWeight = 24) Then
                ABFuelIndex = k(3)
            ElseIf (GrossWeight > 24) And (GrossWeight < 26) Then
                n = (GrossWeight - 24) / 2
                ' At 25,000 lb: 7.42 - (7.42 - 8.2) * 0.5 = 7.81.
                ABFuelIndex = k(3) - (k(3) - k(4)) * n

            ElseIf (GrossWeight = 26) Then
                ABFuelIndex = k(4)
            ElseIf (GrossWeight > 26) And (GrossWeight < 28) Then
                n = (GrossWeight - 26) / 2
                ' At 27,000 lb: 8.2 - (8.2 - 9.22) * 0.5 = 8.71.
                ABFuelIndex = k(4) - (k(4) - k(5)) * n

            ElseIf (GrossWeight = 28) Then
                ABFuelIndex = k(5)
            ElseIf (GrossWeight > 28) And (GrossWeight < 30) Then
                n = (GrossWeight - 28) / 2
                ' At 29,000 lb: 9.22 - (9.22 - 10.85) * 0.5 = 10.035. This is the last blend on
                ' this row whose two cells differ.
                ABFuelIndex = k(5) - (k(5) - k(6)) * n

            ElseIf (GrossWeight = 30) Then
                ABFuelIndex = k(6)
            ElseIf (GrossWeight > 30) And (GrossWeight < 32) Then
                n = (GrossWeight - 30) / 2
                ' k(6) and k(7) are both 10.85, so at 31,000 lb the blend is 10.85 - 0 * 0.5 =
                ' 10.85. Every weight from 30,000 to 38,000 lb gives 10.85 at this altitude.
                ABFuelIndex = k(6) - (k(6) - k(7)) * n

            ElseIf (GrossWeight = 32) Then
                ABFuelIndex = k(7)
            ElseIf (GrossWeight > 32) And (GrossWeight < 34) Then
                n = (GrossWeight - 32) / 2
                ABFuelIndex = k(7) - (k(7) - k(8)) * n

            ElseIf (GrossWeight = 34) Then
                ABFuelIndex = k(8)
            ElseIf (GrossWeight > 34) And (GrossWeight < 36) Then
                n = (GrossWeight - 34) / 2
                ABFuelIndex = k(8) - (k(8) - k(9)) * n

            ElseIf (GrossWeight = 36) Then
                ABFuelIndex = k(9)
            ElseIf (GrossWeight > 36) And (GrossWeight < 38) Then
                n = (GrossWeight - 36) / 2
                ABFuelIndex = k(9) - (k(9) - k(10)) * n

            ElseIf (GrossWeight = 38) Then
                ' The top corner of the grid, 50,000 ft and 38,000 lb, reads 10.85, the same value
                ' as 30,000 lb at this altitude. A higher altitude or weight drops to 0 instead of
                ' holding this value.
                ABFuelIndex = k(10)

            End If
        Else
            'Cruise Alt > 50000 the altitude limit for PW-220
            ABFuelIndex = 0.0
        End If
    End Function
End Class
