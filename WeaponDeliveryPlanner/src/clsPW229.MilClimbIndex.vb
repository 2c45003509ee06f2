Partial Public Class clsPW229

    ''' <summary>
    ''' Returns the climb index for a gross weight in pounds and a cruise altitude in feet by
    ''' looking it up in a 10 × 15 table and interpolating between neighbouring entries. The ten
    ''' altitude rows are 5,000 ft apart, from 0 to 45,000 ft. The fifteen weight columns are 2,000
    ''' lb apart, from 20,000 to 48,000 lb. Inputs that no branch covers return 0.0: any negative
    ''' altitude, and any weight that rounds below 20 or above 48 thousand pounds. An altitude of
    ''' exactly 0 returns 0 for every weight. Altitudes above 45,000 ft are held at the 45,000 ft
    ''' row rather than extrapolated.
    ''' </summary>
    Function MilClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        ' Perc holds two kinds of fraction. In the altitude bands it is the altitude fraction, set
        ' once before the weight tests and read by every branch in that band. In the
        ' exact-altitude blocks it is overwritten with a weight fraction, but only inside the
        ' odd-weight branches. A column branch on an exact altitude never reads it. VB starts a
        ' local Double at 0.0, so an unassigned read would see 0.
        Dim Perc As Double
        ' CI keeps this 0.0 whenever no branch below matches, so out-of-range input returns 0
        ' instead of raising an error. A result of 0 therefore does not by itself mean the
        ' altitude was 0.
        Dim CI As Double = 0.0
        ' New Double(14) sets the upper bound to 14, so each row holds 15 entries, index 0 to 14.
        ' Index i is the column for 20 + 2 × i thousand pounds: index 5 is 30,000 lb and index 14
        ' is 48,000 lb. CIAltN is the row for N × 5,000 ft. Adding a column or a row means
        ' changing every row and every branch below together, because the indices are written out
        ' by hand.
        Dim CIAlt0 As Double() = New Double(14) {}
        ' The arrays are locals rebuilt on every call, so no table state carries over from one
        ' call to the next. Editing a value here changes only results computed after the edit is
        ' compiled in.
        Dim CIAlt1 As Double() = New Double(14) {}
        ' Row index N in CIAltN times 5,000 gives that row's altitude, so CIAlt2 is the 10,000 ft
        ' row. Each band block reads row N and row N + 1 for the band from N × 5,000 to (N + 1) ×
        ' 5,000 ft.
        Dim CIAlt2 As Double() = New Double(14) {}
        Dim CIAlt3 As Double() = New Double(14) {}
        Dim CIAlt4 As Double() = New Double(14) {}
        ' CIAlt5 is the 25,000 ft row. It is read by the 20,000–25,000 ft band as the upper row,
        ' by the exact 25,000 ft block, and by the 25,000–30,000 ft band as the lower row.
        Dim CIAlt5 As Double() = New Double(14) {}
        Dim CIAlt6 As Double() = New Double(14) {}
        Dim CIAlt7 As Double() = New Double(14) {}
        Dim CIAlt8 As Double() = New Double(14) {}
        ' CIAlt9 is the top row. It serves the 40,000–45,000 ft band as the upper row, the exact
        ' 45,000 ft block, and the block for every altitude above 45,000 ft.
        Dim CIAlt9 As Double() = New Double(14) {}

        ' In VB `/` always yields a Double, and storing it back into the Integer parameter rounds
        ' to the nearest whole number, with exact halves going to the even neighbour. For example,
        ' 21,400 gives 21, 21,500 gives 22, 22,500 gives 22, 19,500 gives 20 and 48,501 gives 49.
        ' From here on GrossWeight is in whole thousands of pounds. The "between columns" tests
        ' below can therefore only see odd values such as 21, which sit exactly halfway between
        ' two columns. This implicit narrowing compiles only while Option Strict is Off for this
        ' file.
        GrossWeight = GrossWeight / 1000

        '0 Ft
        CIAlt0(0) = 0.0
        ' The 0 ft row is all zeros, so in the 0–5,000 ft band the result is simply the 5,000 ft
        ' value scaled by the altitude fraction.
        CIAlt0(1) = 0.0
        ' New Double(14) already fills every slot with 0.0, so these assignments leave the row
        ' unchanged. CIAlt0 is read only in the 0–5,000 ft band. The exact 0 ft branch sets CI = 0
        ' without touching this row, so a nonzero edit here would change results between 1 and
        ' 4,999 ft but not at 0 ft.
        CIAlt0(2) = 0.0
        CIAlt0(3) = 0.0
        CIAlt0(4) = 0.0
        CIAlt0(5) = 0.0
        CIAlt0(6) = 0.0
        CIAlt0(7) = 0.0
        ' Index 6 is the 32,000 lb column. With this row at 0, a 32,000 lb weight at 2,500 ft
        ' gives 0 + (0.3 − 0) × 0.5 = 0.15.
        CIAlt0(8) = 0.0
        CIAlt0(9) = 0.0
        CIAlt0(10) = 0.0
        CIAlt0(11) = 0.0
        CIAlt0(12) = 0.0
        CIAlt0(13) = 0.0
        ' Index 14 is the 48,000 lb column, the heaviest the function accepts. Across the 0–5,000
        ' ft band this column scales linearly from 0 up to 0.5.
        CIAlt0(14) = 0.0

        '5000 Ft
        CIAlt1(0) = 0.18
        ' Like every row in this table, the 5,000 ft row never decreases from left to right. At a
        ' fixed tabulated altitude, a heavier weight therefore never gives a lower index.
        CIAlt1(1) = 0.2
        ' Index 2 is 24,000 lb. Every entry of the 5,000 ft row is read by three blocks: the
        ' 0–5,000 ft band as the upper row, the exact 5,000 ft block, and the 5,000–10,000 ft band
        ' as the lower row. Editing one entry therefore shifts results anywhere from 1 to 9,999 ft
        ' for that weight.
        CIAlt1(2) = 0.21
        CIAlt1(3) = 0.24
        CIAlt1(4) = 0.26
        CIAlt1(5) = 0.29
        CIAlt1(6) = 0.3
        CIAlt1(7) = 0.32
        ' Index 8 is 36,000 lb. At exactly 5,000 ft, a 36,000 lb weight returns this 0.35
        ' unchanged.
        CIAlt1(8) = 0.35
        CIAlt1(9) = 0.39
        CIAlt1(10) = 0.4
        CIAlt1(11) = 0.43
        CIAlt1(12) = 0.45
        CIAlt1(13) = 0.48
        ' A 48,000 lb weight at exactly 5,000 ft returns this 0.5. The 0–5,000 and 5,000–10,000 ft
        ' bands both approach 0.5 as the altitude nears 5,000 ft, so the result has no jump there.
        CIAlt1(14) = 0.5

        '10000 Ft
        CIAlt2(0) = 0.35
        ' The 10,000 ft row is the upper row of the 5,000–10,000 ft band, the exact 10,000 ft row,
        ' and the lower row of the 10,000–15,000 ft band.
        CIAlt2(1) = 0.4
        CIAlt2(2) = 0.41
        CIAlt2(3) = 0.48
        CIAlt2(4) = 0.52
        CIAlt2(5) = 0.58
        CIAlt2(6) = 0.6
        ' Index 7 is 34,000 lb. At 10,000 ft a 34,000 lb weight returns 0.6.
        CIAlt2(7) = 0.64
        CIAlt2(8) = 0.7
        CIAlt2(9) = 0.78
        CIAlt2(10) = 0.8
        CIAlt2(11) = 0.85
        CIAlt2(12) = 0.9
        CIAlt2(13) = 0.95
        ' At exactly 10,000 ft and 48,000 lb the result is 1.0, twice the 5,000 ft entry in the
        ' same column.
        CIAlt2(14) = 1.0

        '15000 Ft
        CIAlt3(0) = 0.6
        ' The 15,000 ft row is read by the 10,000–15,000 ft band, the exact 15,000 ft block and
        ' the 15,000–20,000 ft band.
        CIAlt3(1) = 0.65
        CIAlt3(2) = 0.72
        CIAlt3(3) = 0.8
        CIAlt3(4) = 0.85
        CIAlt3(5) = 0.93
        ' Index 6 is 32,000 lb. This 1.0 is the value that both neighbouring bands approach at
        ' 15,000 ft for that weight.
        CIAlt3(6) = 1.0
        CIAlt3(7) = 1.09
        CIAlt3(8) = 1.15
        CIAlt3(9) = 1.23
        CIAlt3(10) = 1.3
        CIAlt3(11) = 1.4
        CIAlt3(12) = 1.48
        CIAlt3(13) = 1.58
        ' The 48,000 lb entry here rises by only 0.04 from index 13. The 15,000 ft row has the
        ' smallest step between its last two columns of any non-zero row.
        CIAlt3(14) = 1.62

        '20000 Ft
        CIAlt4(0) = 0.8
        ' The 20,000 ft row is read by the 15,000–20,000 ft band, the exact 20,000 ft block and
        ' the 20,000–25,000 ft band.
        CIAlt4(1) = 0.88
        CIAlt4(2) = 0.95
        CIAlt4(3) = 1.05
        CIAlt4(4) = 1.18
        CIAlt4(5) = 1.28
        CIAlt4(6) = 1.35
        CIAlt4(7) = 1.48
        ' Index 8 is 36,000 lb. At exactly 20,000 ft a 36,000 lb weight returns 1.55.
        CIAlt4(8) = 1.55
        CIAlt4(9) = 1.7
        CIAlt4(10) = 1.8
        CIAlt4(11) = 1.9
        CIAlt4(12) = 2.05
        CIAlt4(13) = 2.15
        ' At 20,000 ft and 48,000 lb the result is 2.3, which is the upper corner used at 16,000
        ' ft in the existing 48,000 lb example.
        CIAlt4(14) = 2.3

        '25000 Ft
        CIAlt5(0) = 1.05
        ' The 25,000 ft row is shared by the 20,000–25,000 ft band, the exact 25,000 ft block and
        ' the 25,000–30,000 ft band.
        CIAlt5(1) = 1.15
        CIAlt5(2) = 1.28
        CIAlt5(3) = 1.42
        CIAlt5(4) = 1.52
        CIAlt5(5) = 1.65
        CIAlt5(6) = 1.8
        CIAlt5(7) = 1.95
        ' Index 8 is 36,000 lb. A 36,000 lb weight at exactly 25,000 ft returns 2.1.
        CIAlt5(8) = 2.1
        CIAlt5(9) = 2.25
        CIAlt5(10) = 2.4
        CIAlt5(11) = 2.55
        CIAlt5(12) = 2.75
        CIAlt5(13) = 2.9
        ' The 48,000 lb column grows from 2.3 at 20,000 ft to 3.1 here, so a 48,000 lb weight
        ' gains 0.8 over this 5,000 ft step.
        CIAlt5(14) = 3.1

        '30000 Ft
        CIAlt6(0) = 1.35
        ' The 30,000 ft row is shared by the 25,000–30,000 ft band, the exact 30,000 ft block and
        ' the 30,000–35,000 ft band.
        CIAlt6(1) = 1.5
        CIAlt6(2) = 1.7
        CIAlt6(3) = 1.85
        CIAlt6(4) = 2.05
        CIAlt6(5) = 2.25
        ' Index 6 is 32,000 lb, and its value has two decimals, unlike most of this row. A 31,000
        ' lb weight at 30,000 ft blends it with 2.25 to give 2.33.
        CIAlt6(6) = 2.41
        CIAlt6(7) = 2.65
        CIAlt6(8) = 2.85
        CIAlt6(9) = 3.1
        CIAlt6(10) = 3.35
        CIAlt6(11) = 3.6
        CIAlt6(12) = 3.9
        CIAlt6(13) = 4.25
        ' From here to the 35,000 ft row, the 48,000 lb column jumps from 4.7 to 10.0. That is the
        ' largest single-row step in any column of the table.
        CIAlt6(14) = 4.7

        '35000 Ft
        CIAlt7(0) = 1.8
        ' The 35,000 ft row is shared by the 30,000–35,000 ft band, the exact 35,000 ft block and
        ' the 35,000–40,000 ft band.
        CIAlt7(1) = 2.0
        CIAlt7(2) = 2.25
        CIAlt7(3) = 2.5
        CIAlt7(4) = 2.75
        CIAlt7(5) = 3.05
        CIAlt7(6) = 3.35
        CIAlt7(7) = 3.7
        CIAlt7(8) = 4.15
        CIAlt7(9) = 4.6
        ' From index 10 (40,000 lb) on, the steps along this row grow from 0.75 to 1.3 and then
        ' 1.4. Odd weights near the heavy end therefore move the result by more than 0.6 between
        ' neighbouring columns.
        CIAlt7(10) = 5.25
        CIAlt7(11) = 6.0
        CIAlt7(12) = 7.3
        CIAlt7(13) = 8.6
        ' 10.0 at 48,000 lb is the highest value in the 35,000 ft row. The 40,000 ft row at the
        ' same column is only 0.6 higher.
        CIAlt7(14) = 10.0

        '40000 Ft
        CIAlt8(0) = 2.45
        ' The 40,000 ft row is shared by the 35,000–40,000 ft band, the exact 40,000 ft block and
        ' the 40,000–45,000 ft band.
        CIAlt8(1) = 2.8
        CIAlt8(2) = 3.15
        CIAlt8(3) = 3.59
        CIAlt8(4) = 4.1
        CIAlt8(5) = 4.7
        CIAlt8(6) = 5.6
        ' Index 7 is 34,000 lb. A 33,000 lb weight at exactly 40,000 ft blends 5.6 and this 6.82
        ' to give 6.21.
        CIAlt8(7) = 6.82
        CIAlt8(8) = 8.0
        CIAlt8(9) = 9.3
        ' Index 10 is 40,000 lb. This 10.6 is the first entry of the flat run that fills the rest
        ' of the row.
        CIAlt8(10) = 10.6
        ' Indices 10 through 14 of the 40,000 ft row all hold 10.6. At this altitude the index
        ' stops growing once the weight reaches 40,000 lb.
        CIAlt8(11) = 10.6
        ' The 45,000 ft row holds 10.4 in these same columns. In the 40,000–45,000 ft band,
        ' weights from 40,000 lb up therefore get an index that falls slightly as altitude rises,
        ' from 10.6 toward 10.4, instead of rising.
        CIAlt8(12) = 10.6
        CIAlt8(13) = 10.6
        CIAlt8(14) = 10.6

        '45000 Ft
        CIAlt9(0) = 3.5
        ' The 45,000 ft row is shared by the 40,000–45,000 ft band, the exact 45,000 ft block and
        ' the block for every altitude above 45,000 ft.
        CIAlt9(1) = 4.15
        CIAlt9(2) = 5.05
        CIAlt9(3) = 6.28
        CIAlt9(4) = 7.7
        CIAlt9(5) = 9.05
        ' Index 6 is 32,000 lb. The row climbs from 3.5 at 20,000 lb to this 10.4 in six columns.
        CIAlt9(6) = 10.4
        ' From index 6 (32,000 lb) to the end, the 45,000 ft row holds 10.4. At and above 45,000
        ' ft, every weight from 32,000 lb up gives 10.4.
        CIAlt9(7) = 10.4
        ' With both sides of every gap from index 6 up equal to 10.4, the A − (A − B) × Perc blend
        ' in the 45,000 ft and above-45,000 ft blocks returns 10.4 for every weight from 32,000
        ' through 48,000 lb.
        CIAlt9(8) = 10.4
        CIAlt9(9) = 10.4
        CIAlt9(10) = 10.4
        CIAlt9(11) = 10.4
        CIAlt9(12) = 10.4
        CIAlt9(13) = 10.4
        ' 10.4 here is below 10.6 in the 40,000 ft row at index 14, so 48,000 lb gives a lower
        ' index at 45,000 ft than at 40,000 ft.
        CIAlt9(14) = 10.4

        ' Altitude is tested first. Each tabulated altitude has its own equality branch, and each
        ' band between two rows uses strict < and >, so it excludes both of its ends. If an
        ' equality branch were removed, that exact altitude would fall through every test and
        ' return 0. Negative altitudes match nothing and also return 0.
        If CruiseAlt = 0 Then
            ' At 0 ft the index is 0 for every weight, including weights outside the 20–48
            ' thousand range that return 0 anyway.
            CI = 0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' Perc is the fraction of the way from 0 to 5,000 ft. Integer / Integer with `/` gives
            ' a Double here, so 2,500 ft gives 0.5 rather than being truncated to 0. For example,
            ' 2,500 ft at 30,000 lb gives 0 + (0.29 − 0) × 0.5 = 0.145.
            Perc = (CruiseAlt - 0) / (5000)
            ' Inside every altitude block the weight chain has 29 tests: an equality test for each
            ' of the 15 columns and an open gap test for each of the 14 spaces between them,
            ' lightest first. A rounded weight of 19 or less, or 49 or more, passes every test and
            ' leaves CI at 0.
            If GrossWeight = 20 Then
                ' On a weight column only the altitude needs interpolating: take the lower row's
                ' value plus the row difference times Perc. For example, 2,500 ft at 20,000 lb
                ' gives 0 + (0.18 − 0) × 0.5 = 0.09.
                CI = CIAlt0(0) + (CIAlt1(0) - CIAlt0(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Between two weight columns both axes are fractional, so the four corner values
                ' are passed to Interpolate. The arguments are the base weight 20, the column
                ' spacing 2 and the actual weight. Next come the lower and upper altitude rows at
                ' column 0, then the same pair at column 1, and finally the altitude fraction.
                ' After the rounding above, GrossWeight can only be 21 here. Every band in this
                ' function passes the corners in this same order.
                CI = Interpolate(20, 2, GrossWeight, CIAlt0(0), CIAlt1(0), CIAlt0(1), CIAlt1(1), Perc)
            ElseIf GrossWeight = 22 Then
                ' At 1,000 ft Perc is 0.2, so 22,000 lb gives 0 + (0.2 − 0) × 0.2 = 0.04.
                CI = CIAlt0(1) + (CIAlt1(1) - CIAlt0(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Only 23 reaches this branch. The corners passed are 0 and 0.2 for the 22,000 lb
                ' column and 0 and 0.21 for the 24,000 lb column.
                CI = Interpolate(22, 2, GrossWeight, CIAlt0(1), CIAlt1(1), CIAlt0(2), CIAlt1(2), Perc)
            ElseIf GrossWeight = 24 Then
                CI = CIAlt0(2) + (CIAlt1(2) - CIAlt0(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt0(2), CIAlt1(2), CIAlt0(3), CIAlt1(3), Perc)
            ElseIf GrossWeight = 26 Then
                ' At 4,000 ft Perc is 0.8, so 26,000 lb gives 0 + (0.24 − 0) × 0.8 = 0.192.
                CI = CIAlt0(3) + (CIAlt1(3) - CIAlt0(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt0(3), CIAlt1(3), CIAlt0(4), CIAlt1(4), Perc)
            ElseIf GrossWeight = 28 Then
                CI = CIAlt0(4) + (CIAlt1(4) - CIAlt0(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt0(4), CIAlt1(4), CIAlt0(5), CIAlt1(5), Perc)
            ElseIf GrossWeight = 30 Then
                ' At 4,999 ft Perc is 0.9998, giving 0.29 × 0.9998 = 0.289942. The exact 5,000 ft
                ' block returns 0.29, so the value is continuous across that boundary.
                CI = CIAlt0(5) + (CIAlt1(5) - CIAlt0(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt0(5), CIAlt1(5), CIAlt0(6), CIAlt1(6), Perc)
            ElseIf GrossWeight = 32 Then
                CI = CIAlt0(6) + (CIAlt1(6) - CIAlt0(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt0(6), CIAlt1(6), CIAlt0(7), CIAlt1(7), Perc)
            ElseIf GrossWeight = 34 Then
                ' At 3,000 ft Perc is 0.6, so 34,000 lb gives 0.32 × 0.6 = 0.192. That equals the
                ' 26,000 lb result at 4,000 ft.
                CI = CIAlt0(7) + (CIAlt1(7) - CIAlt0(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt0(7), CIAlt1(7), CIAlt0(8), CIAlt1(8), Perc)
            ElseIf GrossWeight = 36 Then
                CI = CIAlt0(8) + (CIAlt1(8) - CIAlt0(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt0(8), CIAlt1(8), CIAlt0(9), CIAlt1(9), Perc)
            ElseIf GrossWeight = 38 Then
                ' At 2,000 ft Perc is 0.4, so 38,000 lb gives 0.39 × 0.4 = 0.156.
                CI = CIAlt0(9) + (CIAlt1(9) - CIAlt0(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt0(9), CIAlt1(9), CIAlt0(10), CIAlt1(10), Perc)
            ElseIf GrossWeight = 40 Then
                ' At 500 ft Perc is 0.1, so 40,000 lb gives 0.4 × 0.1 = 0.04.
                CI = CIAlt0(10) + (CIAlt1(10) - CIAlt0(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt0(10), CIAlt1(10), CIAlt0(11), CIAlt1(11), Perc)
            ElseIf GrossWeight = 42 Then
                CI = CIAlt0(11) + (CIAlt1(11) - CIAlt0(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt0(11), CIAlt1(11), CIAlt0(12), CIAlt1(12), Perc)
            ElseIf GrossWeight = 44 Then
                ' At 2,500 ft, 44,000 lb gives 0.45 × 0.5 = 0.225.
                CI = CIAlt0(12) + (CIAlt1(12) - CIAlt0(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt0(12), CIAlt1(12), CIAlt0(13), CIAlt1(13), Perc)
            ElseIf GrossWeight = 46 Then
                ' At 2,500 ft, 46,000 lb gives 0.48 × 0.5 = 0.24.
                CI = CIAlt0(13) + (CIAlt1(13) - CIAlt0(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Only 47 reaches this branch. The corners are 0 and 0.48 for 46,000 lb, then 0
                ' and 0.5 for 48,000 lb, with Perc still the altitude fraction.
                CI = Interpolate(46, 2, GrossWeight, CIAlt0(13), CIAlt1(13), CIAlt0(14), CIAlt1(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' 48 is the last column. A rounded weight above it matches no branch in any
                ' altitude block and leaves CI at 0.
                CI = CIAlt0(14) + (CIAlt1(14) - CIAlt0(14)) * Perc
            End If
        ElseIf CruiseAlt = 5000 Then
            ' On an exact tabulated altitude only the weight needs interpolating. Perc is reused
            ' here for the weight fraction instead of the altitude fraction.
            If GrossWeight = 20 Then
                ' The 20,000 lb column returns the stored 0.18 with no arithmetic, so rounding in
                ' the table entry is the only source of error here.
                CI = CIAlt1(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' This is the fraction of the 2,000 lb step between the two columns. Because
                ' GrossWeight is whole thousands, the step is always 1 / 2 = 0.5 here.
                Perc = (GrossWeight - 20) / 2
                ' A − (A − B) × Perc is the same as A + (B − A) × Perc, a straight-line blend from
                ' the lighter column to the heavier one. For example, 21,000 lb at 5,000 ft gives
                ' 0.18 − (0.18 − 0.2) × 0.5 = 0.19.
                CI = CIAlt1(0) - (CIAlt1(0) - CIAlt1(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt1(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Because GrossWeight is a whole number strictly between 22 and 24, it is 23, and
                ' this fraction is 1 / 2 = 0.5. Every gap branch in every exact-altitude block
                ' therefore lands at the midpoint of its two columns.
                Perc = (GrossWeight - 22) / 2
                ' For 23,000 lb at 5,000 ft the blend gives 0.2 − (0.2 − 0.21) × 0.5 = 0.205.
                CI = CIAlt1(1) - (CIAlt1(1) - CIAlt1(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt1(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 0.21 − (0.21 − 0.24) × 0.5 = 0.225.
                CI = CIAlt1(2) - (CIAlt1(2) - CIAlt1(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt1(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt1(3) - (CIAlt1(3) - CIAlt1(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt1(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                ' For 29,000 lb, 0.26 − (0.26 − 0.29) × 0.5 = 0.275.
                CI = CIAlt1(4) - (CIAlt1(4) - CIAlt1(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt1(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                CI = CIAlt1(5) - (CIAlt1(5) - CIAlt1(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt1(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                ' For 33,000 lb, 0.3 − (0.3 − 0.32) × 0.5 = 0.31.
                CI = CIAlt1(6) - (CIAlt1(6) - CIAlt1(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt1(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                CI = CIAlt1(7) - (CIAlt1(7) - CIAlt1(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt1(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                ' For 37,000 lb, 0.35 − (0.35 − 0.39) × 0.5 = 0.37.
                CI = CIAlt1(8) - (CIAlt1(8) - CIAlt1(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt1(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                CI = CIAlt1(9) - (CIAlt1(9) - CIAlt1(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt1(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                ' For 41,000 lb, 0.4 − (0.4 − 0.43) × 0.5 = 0.415.
                CI = CIAlt1(10) - (CIAlt1(10) - CIAlt1(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt1(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                CI = CIAlt1(11) - (CIAlt1(11) - CIAlt1(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt1(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                ' For 45,000 lb, 0.45 − (0.45 − 0.48) × 0.5 = 0.465.
                CI = CIAlt1(12) - (CIAlt1(12) - CIAlt1(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt1(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                ' For 47,000 lb, 0.48 − (0.48 − 0.5) × 0.5 = 0.49.
                CI = CIAlt1(13) - (CIAlt1(13) - CIAlt1(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 5,000 ft returns 0.5. A weight of 48,500 lb also lands
                ' here, because 48.5 rounds to the even 48.
                CI = CIAlt1(14)
            End If
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' This is the same scheme for 5,000–10,000 ft. At 7,500 ft, Perc = (7,500 − 5,000) /
            ' 5,000 = 0.5. At 20,000 lb that gives CI = 0.18 + (0.35 − 0.18) × 0.5 = 0.265.
            Perc = (CruiseAlt - 5000) / (10000 - 5000)
            ' The denominator is written as 10000 − 5000, which evaluates to 5,000 like the other
            ' bands. Perc runs from just above 0 at 5,001 ft to just below 1 at 9,999 ft and never
            ' reaches either end, because the band tests are strict.
            If GrossWeight = 20 Then
                CI = CIAlt1(0) + (CIAlt2(0) - CIAlt1(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The lower-weight pair (5,000 ft then 10,000 ft) comes first, then the
                ' higher-weight pair, matching every other band. Keep this order if a call is
                ' edited.
                CI = Interpolate(20, 2, GrossWeight, CIAlt1(0), CIAlt2(0), CIAlt1(1), CIAlt2(1), Perc)
            ElseIf GrossWeight = 22 Then
                ' At 7,500 ft, 22,000 lb gives 0.2 + (0.4 − 0.2) × 0.5 = 0.3.
                CI = CIAlt1(1) + (CIAlt2(1) - CIAlt1(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Only 23 reaches this branch. The corners are 0.2 and 0.4 for 22,000 lb, then
                ' 0.21 and 0.41 for 24,000 lb.
                CI = Interpolate(22, 2, GrossWeight, CIAlt1(1), CIAlt2(1), CIAlt1(2), CIAlt2(2), Perc)
            ElseIf GrossWeight = 24 Then
                ' At 6,000 ft Perc is 0.2, so 24,000 lb gives 0.21 + (0.41 − 0.21) × 0.2 = 0.25.
                CI = CIAlt1(2) + (CIAlt2(2) - CIAlt1(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt1(2), CIAlt2(2), CIAlt1(3), CIAlt2(3), Perc)
            ElseIf GrossWeight = 26 Then
                CI = CIAlt1(3) + (CIAlt2(3) - CIAlt1(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt1(3), CIAlt2(3), CIAlt1(4), CIAlt2(4), Perc)
            ElseIf GrossWeight = 28 Then
                ' At 9,000 ft Perc is 0.8, so 28,000 lb gives 0.26 + (0.52 − 0.26) × 0.8 = 0.468.
                CI = CIAlt1(4) + (CIAlt2(4) - CIAlt1(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt1(4), CIAlt2(4), CIAlt1(5), CIAlt2(5), Perc)
            ElseIf GrossWeight = 30 Then
                ' At 7,500 ft, 30,000 lb gives 0.29 + (0.58 − 0.29) × 0.5 = 0.435.
                CI = CIAlt1(5) + (CIAlt2(5) - CIAlt1(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt1(5), CIAlt2(5), CIAlt1(6), CIAlt2(6), Perc)
            ElseIf GrossWeight = 32 Then
                ' At 5,001 ft Perc is 0.0002, so 32,000 lb gives 0.3 + 0.3 × 0.0002 = 0.30006.
                ' That is just above the 0.3 returned at exactly 5,000 ft.
                CI = CIAlt1(6) + (CIAlt2(6) - CIAlt1(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt1(6), CIAlt2(6), CIAlt1(7), CIAlt2(7), Perc)
            ElseIf GrossWeight = 34 Then
                CI = CIAlt1(7) + (CIAlt2(7) - CIAlt1(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt1(7), CIAlt2(7), CIAlt1(8), CIAlt2(8), Perc)
            ElseIf GrossWeight = 36 Then
                ' At 8,000 ft Perc is 0.6, so 36,000 lb gives 0.35 + (0.7 − 0.35) × 0.6 = 0.56.
                CI = CIAlt1(8) + (CIAlt2(8) - CIAlt1(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt1(8), CIAlt2(8), CIAlt1(9), CIAlt2(9), Perc)
            ElseIf GrossWeight = 38 Then
                CI = CIAlt1(9) + (CIAlt2(9) - CIAlt1(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt1(9), CIAlt2(9), CIAlt1(10), CIAlt2(10), Perc)
            ElseIf GrossWeight = 40 Then
                ' At 7,500 ft, 40,000 lb gives 0.4 + (0.8 − 0.4) × 0.5 = 0.6.
                CI = CIAlt1(10) + (CIAlt2(10) - CIAlt1(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt1(10), CIAlt2(10), CIAlt1(11), CIAlt2(11), Perc)
            ElseIf GrossWeight = 42 Then
                CI = CIAlt1(11) + (CIAlt2(11) - CIAlt1(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt1(11), CIAlt2(11), CIAlt1(12), CIAlt2(12), Perc)
            ElseIf GrossWeight = 44 Then
                ' At 9,999 ft Perc is 0.9998, so 44,000 lb gives 0.45 + 0.45 × 0.9998 = 0.89991.
                ' This approaches the 0.9 returned at exactly 10,000 ft.
                CI = CIAlt1(12) + (CIAlt2(12) - CIAlt1(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt1(12), CIAlt2(12), CIAlt1(13), CIAlt2(13), Perc)
            ElseIf GrossWeight = 46 Then
                CI = CIAlt1(13) + (CIAlt2(13) - CIAlt1(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Only 47 reaches this branch. The corners are 0.48 and 0.95 for 46,000 lb, then
                ' 0.5 and 1.0 for 48,000 lb.
                CI = Interpolate(46, 2, GrossWeight, CIAlt1(13), CIAlt2(13), CIAlt1(14), CIAlt2(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' At 7,500 ft, 48,000 lb gives 0.5 + (1.0 − 0.5) × 0.5 = 0.75.
                CI = CIAlt1(14) + (CIAlt2(14) - CIAlt1(14)) * Perc
            End If
        ElseIf CruiseAlt = 10000 Then
            ' This block reads only CIAlt2, so its results equal the value the 5,000–10,000 ft
            ' band would give at Perc = 1 and the 10,000–15,000 ft band at Perc = 0.
            If GrossWeight = 20 Then
                CI = CIAlt2(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb at 10,000 ft, 0.35 − (0.35 − 0.4) × 0.5 = 0.375.
                CI = CIAlt2(0) - (CIAlt2(0) - CIAlt2(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt2(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                ' For 23,000 lb, 0.4 − (0.4 − 0.41) × 0.5 = 0.405.
                CI = CIAlt2(1) - (CIAlt2(1) - CIAlt2(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt2(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 0.41 − (0.41 − 0.48) × 0.5 = 0.445.
                CI = CIAlt2(2) - (CIAlt2(2) - CIAlt2(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt2(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                ' For example, 27,000 lb at 10,000 ft lies halfway between columns 3 and 4: 0.48 −
                ' (0.48 − 0.52) × 0.5 = 0.50.
                CI = CIAlt2(3) - (CIAlt2(3) - CIAlt2(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt2(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                CI = CIAlt2(4) - (CIAlt2(4) - CIAlt2(5)) * Perc
            ElseIf GrossWeight = 30 Then
                ' A 30,000 lb weight at exactly 10,000 ft returns 0.58, the same value used in the
                ' existing 12,000 ft example as the lower corner.
                CI = CIAlt2(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                ' For 31,000 lb, 0.58 − (0.58 − 0.6) × 0.5 = 0.59.
                CI = CIAlt2(5) - (CIAlt2(5) - CIAlt2(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt2(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                CI = CIAlt2(6) - (CIAlt2(6) - CIAlt2(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt2(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                ' For 35,000 lb, 0.64 − (0.64 − 0.7) × 0.5 = 0.67.
                CI = CIAlt2(7) - (CIAlt2(7) - CIAlt2(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt2(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                CI = CIAlt2(8) - (CIAlt2(8) - CIAlt2(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt2(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                ' For 39,000 lb, 0.78 − (0.78 − 0.8) × 0.5 = 0.79.
                CI = CIAlt2(9) - (CIAlt2(9) - CIAlt2(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt2(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                CI = CIAlt2(10) - (CIAlt2(10) - CIAlt2(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt2(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                ' For 43,000 lb, 0.85 − (0.85 − 0.9) × 0.5 = 0.875.
                CI = CIAlt2(11) - (CIAlt2(11) - CIAlt2(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt2(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                CI = CIAlt2(12) - (CIAlt2(12) - CIAlt2(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt2(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                ' For 47,000 lb, 0.95 − (0.95 − 1.0) × 0.5 = 0.975.
                CI = CIAlt2(13) - (CIAlt2(13) - CIAlt2(14)) * Perc
            ElseIf GrossWeight = 48 Then
                CI = CIAlt2(14)
            End If
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' The band runs from 10,000 to 15,000 ft. At 12,000 ft, Perc = (12,000 − 10,000) /
            ' 5,000 = 0.4.
            Perc = (CruiseAlt - 10000) / (15000 - 10000)
            If GrossWeight = 20 Then
                ' At 12,000 ft Perc is 0.4, so 20,000 lb gives 0.35 + (0.6 − 0.35) × 0.4 = 0.45.
                CI = CIAlt2(0) + (CIAlt3(0) - CIAlt2(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 reaches this branch. The corners are 0.35 and 0.6 for 20,000 lb, then
                ' 0.4 and 0.65 for 22,000 lb.
                CI = Interpolate(20, 2, GrossWeight, CIAlt2(0), CIAlt3(0), CIAlt2(1), CIAlt3(1), Perc)
            ElseIf GrossWeight = 22 Then
                ' At 12,000 ft, 22,000 lb gives 0.4 + (0.65 − 0.4) × 0.4 = 0.5.
                CI = CIAlt2(1) + (CIAlt3(1) - CIAlt2(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CI = Interpolate(22, 2, GrossWeight, CIAlt2(1), CIAlt3(1), CIAlt2(2), CIAlt3(2), Perc)
            ElseIf GrossWeight = 24 Then
                CI = CIAlt2(2) + (CIAlt3(2) - CIAlt2(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt2(2), CIAlt3(2), CIAlt2(3), CIAlt3(3), Perc)
            ElseIf GrossWeight = 26 Then
                ' At 14,000 ft Perc is 0.8, so 26,000 lb gives 0.48 + (0.8 − 0.48) × 0.8 = 0.736.
                CI = CIAlt2(3) + (CIAlt3(3) - CIAlt2(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt2(3), CIAlt3(3), CIAlt2(4), CIAlt3(4), Perc)
            ElseIf GrossWeight = 28 Then
                ' At 12,500 ft Perc is 0.5, so 28,000 lb gives 0.52 + (0.85 − 0.52) × 0.5 = 0.685.
                CI = CIAlt2(4) + (CIAlt3(4) - CIAlt2(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt2(4), CIAlt3(4), CIAlt2(5), CIAlt3(5), Perc)
            ElseIf GrossWeight = 30 Then
                ' For example, at 12,000 ft and 30,000 lb, CI = 0.58 + (0.93 − 0.58) × 0.4 = 0.72.
                CI = CIAlt2(5) + (CIAlt3(5) - CIAlt2(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt2(5), CIAlt3(5), CIAlt2(6), CIAlt3(6), Perc)
            ElseIf GrossWeight = 32 Then
                CI = CIAlt2(6) + (CIAlt3(6) - CIAlt2(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt2(6), CIAlt3(6), CIAlt2(7), CIAlt3(7), Perc)
            ElseIf GrossWeight = 34 Then
                ' At 11,000 ft Perc is 0.2, so 34,000 lb gives 0.64 + (1.09 − 0.64) × 0.2 = 0.73.
                CI = CIAlt2(7) + (CIAlt3(7) - CIAlt2(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt2(7), CIAlt3(7), CIAlt2(8), CIAlt3(8), Perc)
            ElseIf GrossWeight = 36 Then
                CI = CIAlt2(8) + (CIAlt3(8) - CIAlt2(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt2(8), CIAlt3(8), CIAlt2(9), CIAlt3(9), Perc)
            ElseIf GrossWeight = 38 Then
                ' At 13,000 ft Perc is 0.6, so 38,000 lb gives 0.78 + (1.23 − 0.78) × 0.6 = 1.05.
                CI = CIAlt2(9) + (CIAlt3(9) - CIAlt2(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt2(9), CIAlt3(9), CIAlt2(10), CIAlt3(10), Perc)
            ElseIf GrossWeight = 40 Then
                CI = CIAlt2(10) + (CIAlt3(10) - CIAlt2(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt2(10), CIAlt3(10), CIAlt2(11), CIAlt3(11), Perc)
            ElseIf GrossWeight = 42 Then
                ' At 12,500 ft, 42,000 lb gives 0.85 + (1.4 − 0.85) × 0.5 = 1.125.
                CI = CIAlt2(11) + (CIAlt3(11) - CIAlt2(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt2(11), CIAlt3(11), CIAlt2(12), CIAlt3(12), Perc)
            ElseIf GrossWeight = 44 Then
                CI = CIAlt2(12) + (CIAlt3(12) - CIAlt2(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt2(12), CIAlt3(12), CIAlt2(13), CIAlt3(13), Perc)
            ElseIf GrossWeight = 46 Then
                ' At 12,000 ft, 46,000 lb gives 0.95 + (1.58 − 0.95) × 0.4 = 1.202.
                CI = CIAlt2(13) + (CIAlt3(13) - CIAlt2(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Only 47 reaches this branch. The corners are 0.95 and 1.58 for 46,000 lb, then
                ' 1.0 and 1.62 for 48,000 lb.
                CI = Interpolate(46, 2, GrossWeight, CIAlt2(13), CIAlt3(13), CIAlt2(14), CIAlt3(14), Perc)
            ElseIf GrossWeight = 48 Then
                CI = CIAlt2(14) + (CIAlt3(14) - CIAlt2(14)) * Perc
            End If
        ElseIf CruiseAlt = 15000 Then
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 15,000 ft returns 0.6.
                CI = CIAlt3(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb, 0.6 − (0.6 − 0.65) × 0.5 = 0.625.
                CI = CIAlt3(0) - (CIAlt3(0) - CIAlt3(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt3(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt3(1) - (CIAlt3(1) - CIAlt3(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt3(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 0.72 − (0.72 − 0.8) × 0.5 = 0.76.
                CI = CIAlt3(2) - (CIAlt3(2) - CIAlt3(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt3(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt3(3) - (CIAlt3(3) - CIAlt3(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt3(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                ' For example, 29,000 lb at 15,000 ft gives 0.85 − (0.85 − 0.93) × 0.5 = 0.89.
                CI = CIAlt3(4) - (CIAlt3(4) - CIAlt3(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt3(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                ' For 31,000 lb, 0.93 − (0.93 − 1.0) × 0.5 = 0.965.
                CI = CIAlt3(5) - (CIAlt3(5) - CIAlt3(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt3(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                CI = CIAlt3(6) - (CIAlt3(6) - CIAlt3(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt3(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                ' For 35,000 lb, 1.09 − (1.09 − 1.15) × 0.5 = 1.12.
                CI = CIAlt3(7) - (CIAlt3(7) - CIAlt3(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt3(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                CI = CIAlt3(8) - (CIAlt3(8) - CIAlt3(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt3(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                ' For 39,000 lb, 1.23 − (1.23 − 1.3) × 0.5 = 1.265.
                CI = CIAlt3(9) - (CIAlt3(9) - CIAlt3(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt3(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                CI = CIAlt3(10) - (CIAlt3(10) - CIAlt3(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt3(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                ' For 43,000 lb, 1.4 − (1.4 − 1.48) × 0.5 = 1.44.
                CI = CIAlt3(11) - (CIAlt3(11) - CIAlt3(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt3(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                CI = CIAlt3(12) - (CIAlt3(12) - CIAlt3(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt3(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                ' For 47,000 lb, 1.58 − (1.58 − 1.62) × 0.5 = 1.6.
                CI = CIAlt3(13) - (CIAlt3(13) - CIAlt3(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 15,000 ft returns 1.62, the lower corner of the existing
                ' 16,000 ft example.
                CI = CIAlt3(14)
            End If
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' The band runs from 15,000 to 20,000 ft. At 16,000 ft, Perc = 1,000 / 5,000 = 0.2.
            Perc = (CruiseAlt - 15000) / (20000 - 15000)
            If GrossWeight = 20 Then
                ' At 17,500 ft Perc is 0.5, so 20,000 lb gives 0.6 + (0.8 − 0.6) × 0.5 = 0.7.
                CI = CIAlt3(0) + (CIAlt4(0) - CIAlt3(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CI = Interpolate(20, 2, GrossWeight, CIAlt3(0), CIAlt4(0), CIAlt3(1), CIAlt4(1), Perc)
            ElseIf GrossWeight = 22 Then
                ' At 16,000 ft Perc is 0.2, so 22,000 lb gives 0.65 + (0.88 − 0.65) × 0.2 = 0.696.
                CI = CIAlt3(1) + (CIAlt4(1) - CIAlt3(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CI = Interpolate(22, 2, GrossWeight, CIAlt3(1), CIAlt4(1), CIAlt3(2), CIAlt4(2), Perc)
            ElseIf GrossWeight = 24 Then
                CI = CIAlt3(2) + (CIAlt4(2) - CIAlt3(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt3(2), CIAlt4(2), CIAlt3(3), CIAlt4(3), Perc)
            ElseIf GrossWeight = 26 Then
                ' At 18,000 ft Perc is 0.6, so 26,000 lb gives 0.8 + (1.05 − 0.8) × 0.6 = 0.95.
                CI = CIAlt3(3) + (CIAlt4(3) - CIAlt3(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt3(3), CIAlt4(3), CIAlt3(4), CIAlt4(4), Perc)
            ElseIf GrossWeight = 28 Then
                CI = CIAlt3(4) + (CIAlt4(4) - CIAlt3(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt3(4), CIAlt4(4), CIAlt3(5), CIAlt4(5), Perc)
            ElseIf GrossWeight = 30 Then
                ' At 17,500 ft, 30,000 lb gives 0.93 + (1.28 − 0.93) × 0.5 = 1.105.
                CI = CIAlt3(5) + (CIAlt4(5) - CIAlt3(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt3(5), CIAlt4(5), CIAlt3(6), CIAlt4(6), Perc)
            ElseIf GrossWeight = 32 Then
                CI = CIAlt3(6) + (CIAlt4(6) - CIAlt3(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt3(6), CIAlt4(6), CIAlt3(7), CIAlt4(7), Perc)
            ElseIf GrossWeight = 34 Then
                ' At 19,000 ft Perc is 0.8, so 34,000 lb gives 1.09 + (1.48 − 1.09) × 0.8 = 1.402.
                CI = CIAlt3(7) + (CIAlt4(7) - CIAlt3(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt3(7), CIAlt4(7), CIAlt3(8), CIAlt4(8), Perc)
            ElseIf GrossWeight = 36 Then
                CI = CIAlt3(8) + (CIAlt4(8) - CIAlt3(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt3(8), CIAlt4(8), CIAlt3(9), CIAlt4(9), Perc)
            ElseIf GrossWeight = 38 Then
                ' At 16,000 ft, 38,000 lb gives 1.23 + (1.7 − 1.23) × 0.2 = 1.324.
                CI = CIAlt3(9) + (CIAlt4(9) - CIAlt3(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt3(9), CIAlt4(9), CIAlt3(10), CIAlt4(10), Perc)
            ElseIf GrossWeight = 40 Then
                CI = CIAlt3(10) + (CIAlt4(10) - CIAlt3(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt3(10), CIAlt4(10), CIAlt3(11), CIAlt4(11), Perc)
            ElseIf GrossWeight = 42 Then
                ' At 17,500 ft, 42,000 lb gives 1.4 + (1.9 − 1.4) × 0.5 = 1.65.
                CI = CIAlt3(11) + (CIAlt4(11) - CIAlt3(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt3(11), CIAlt4(11), CIAlt3(12), CIAlt4(12), Perc)
            ElseIf GrossWeight = 44 Then
                CI = CIAlt3(12) + (CIAlt4(12) - CIAlt3(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt3(12), CIAlt4(12), CIAlt3(13), CIAlt4(13), Perc)
            ElseIf GrossWeight = 46 Then
                ' At 18,000 ft, 46,000 lb gives 1.58 + (2.15 − 1.58) × 0.6 = 1.922.
                CI = CIAlt3(13) + (CIAlt4(13) - CIAlt3(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                CI = Interpolate(46, 2, GrossWeight, CIAlt3(13), CIAlt4(13), CIAlt3(14), CIAlt4(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' For example, at 16,000 ft and 48,000 lb, CI = 1.62 + (2.3 − 1.62) × 0.2 = 1.756.
                CI = CIAlt3(14) + (CIAlt4(14) - CIAlt3(14)) * Perc
            End If
        ElseIf CruiseAlt = 20000 Then
            ' On the exact 20,000 ft row only the weight is interpolated, with Perc holding the
            ' weight fraction.
            If GrossWeight = 20 Then
                CI = CIAlt4(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb at 20,000 ft, 0.8 − (0.8 − 0.88) × 0.5 = 0.84.
                CI = CIAlt4(0) - (CIAlt4(0) - CIAlt4(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt4(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt4(1) - (CIAlt4(1) - CIAlt4(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt4(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 0.95 − (0.95 − 1.05) × 0.5 = 1.0.
                CI = CIAlt4(2) - (CIAlt4(2) - CIAlt4(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt4(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt4(3) - (CIAlt4(3) - CIAlt4(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt4(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                ' For 29,000 lb, 1.18 − (1.18 − 1.28) × 0.5 = 1.23.
                CI = CIAlt4(4) - (CIAlt4(4) - CIAlt4(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt4(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                CI = CIAlt4(5) - (CIAlt4(5) - CIAlt4(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt4(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                ' For 33,000 lb, 1.35 − (1.35 − 1.48) × 0.5 = 1.415.
                CI = CIAlt4(6) - (CIAlt4(6) - CIAlt4(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt4(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                CI = CIAlt4(7) - (CIAlt4(7) - CIAlt4(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt4(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                ' For 37,000 lb, 1.55 − (1.55 − 1.7) × 0.5 = 1.625.
                CI = CIAlt4(8) - (CIAlt4(8) - CIAlt4(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt4(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                CI = CIAlt4(9) - (CIAlt4(9) - CIAlt4(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt4(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                ' For 41,000 lb, 1.8 − (1.8 − 1.9) × 0.5 = 1.85.
                CI = CIAlt4(10) - (CIAlt4(10) - CIAlt4(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt4(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                CI = CIAlt4(11) - (CIAlt4(11) - CIAlt4(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt4(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                ' For example, 45,000 lb at 20,000 ft gives 2.05 − (2.05 − 2.15) × 0.5 = 2.10.
                CI = CIAlt4(12) - (CIAlt4(12) - CIAlt4(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt4(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                ' For 47,000 lb, 2.15 − (2.15 − 2.3) × 0.5 = 2.225.
                CI = CIAlt4(13) - (CIAlt4(13) - CIAlt4(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 20,000 ft returns 2.3, which both neighbouring bands
                ' approach at this altitude.
                CI = CIAlt4(14)
            End If
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' The band runs from 20,000 to 25,000 ft. At 23,000 ft, Perc = 3,000 / 5,000 = 0.6.
            Perc = (CruiseAlt - 20000) / (25000 - 20000)
            If GrossWeight = 20 Then
                ' At 22,500 ft Perc is 0.5, so 20,000 lb gives 0.8 + (1.05 − 0.8) × 0.5 = 0.925.
                CI = CIAlt4(0) + (CIAlt5(0) - CIAlt4(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 reaches this branch. The corners are 0.8 and 1.05 for 20,000 lb, then
                ' 0.88 and 1.15 for 22,000 lb.
                CI = Interpolate(20, 2, GrossWeight, CIAlt4(0), CIAlt5(0), CIAlt4(1), CIAlt5(1), Perc)
            ElseIf GrossWeight = 22 Then
                CI = CIAlt4(1) + (CIAlt5(1) - CIAlt4(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CI = Interpolate(22, 2, GrossWeight, CIAlt4(1), CIAlt5(1), CIAlt4(2), CIAlt5(2), Perc)
            ElseIf GrossWeight = 24 Then
                ' At 21,000 ft Perc is 0.2, so 24,000 lb gives 0.95 + (1.28 − 0.95) × 0.2 = 1.016.
                CI = CIAlt4(2) + (CIAlt5(2) - CIAlt4(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt4(2), CIAlt5(2), CIAlt4(3), CIAlt5(3), Perc)
            ElseIf GrossWeight = 26 Then
                CI = CIAlt4(3) + (CIAlt5(3) - CIAlt4(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt4(3), CIAlt5(3), CIAlt4(4), CIAlt5(4), Perc)
            ElseIf GrossWeight = 28 Then
                ' At 24,000 ft Perc is 0.8, so 28,000 lb gives 1.18 + (1.52 − 1.18) × 0.8 = 1.452.
                CI = CIAlt4(4) + (CIAlt5(4) - CIAlt4(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt4(4), CIAlt5(4), CIAlt4(5), CIAlt5(5), Perc)
            ElseIf GrossWeight = 30 Then
                CI = CIAlt4(5) + (CIAlt5(5) - CIAlt4(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt4(5), CIAlt5(5), CIAlt4(6), CIAlt5(6), Perc)
            ElseIf GrossWeight = 32 Then
                ' At 22,500 ft, 32,000 lb gives 1.35 + (1.8 − 1.35) × 0.5 = 1.575.
                CI = CIAlt4(6) + (CIAlt5(6) - CIAlt4(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt4(6), CIAlt5(6), CIAlt4(7), CIAlt5(7), Perc)
            ElseIf GrossWeight = 34 Then
                CI = CIAlt4(7) + (CIAlt5(7) - CIAlt4(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt4(7), CIAlt5(7), CIAlt4(8), CIAlt5(8), Perc)
            ElseIf GrossWeight = 36 Then
                ' At 23,000 ft Perc is 0.6, so 36,000 lb gives 1.55 + (2.1 − 1.55) × 0.6 = 1.88.
                CI = CIAlt4(8) + (CIAlt5(8) - CIAlt4(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt4(8), CIAlt5(8), CIAlt4(9), CIAlt5(9), Perc)
            ElseIf GrossWeight = 38 Then
                CI = CIAlt4(9) + (CIAlt5(9) - CIAlt4(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt4(9), CIAlt5(9), CIAlt4(10), CIAlt5(10), Perc)
            ElseIf GrossWeight = 40 Then
                ' For example, at 23,000 ft and 40,000 lb, CI = 1.8 + (2.4 − 1.8) × 0.6 = 2.16.
                CI = CIAlt4(10) + (CIAlt5(10) - CIAlt4(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt4(10), CIAlt5(10), CIAlt4(11), CIAlt5(11), Perc)
            ElseIf GrossWeight = 42 Then
                ' At 21,000 ft, 42,000 lb gives 1.9 + (2.55 − 1.9) × 0.2 = 2.03.
                CI = CIAlt4(11) + (CIAlt5(11) - CIAlt4(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt4(11), CIAlt5(11), CIAlt4(12), CIAlt5(12), Perc)
            ElseIf GrossWeight = 44 Then
                CI = CIAlt4(12) + (CIAlt5(12) - CIAlt4(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt4(12), CIAlt5(12), CIAlt4(13), CIAlt5(13), Perc)
            ElseIf GrossWeight = 46 Then
                ' At 22,500 ft, 46,000 lb gives 2.15 + (2.9 − 2.15) × 0.5 = 2.525.
                CI = CIAlt4(13) + (CIAlt5(13) - CIAlt4(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                CI = Interpolate(46, 2, GrossWeight, CIAlt4(13), CIAlt5(13), CIAlt4(14), CIAlt5(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' At 24,000 ft, 48,000 lb gives 2.3 + (3.1 − 2.3) × 0.8 = 2.94.
                CI = CIAlt4(14) + (CIAlt5(14) - CIAlt4(14)) * Perc
            End If
        ElseIf CruiseAlt = 25000 Then
            If GrossWeight = 20 Then
                CI = CIAlt5(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb at 25,000 ft, 1.05 − (1.05 − 1.15) × 0.5 = 1.1.
                CI = CIAlt5(0) - (CIAlt5(0) - CIAlt5(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt5(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt5(1) - (CIAlt5(1) - CIAlt5(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt5(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 1.28 − (1.28 − 1.42) × 0.5 = 1.35.
                CI = CIAlt5(2) - (CIAlt5(2) - CIAlt5(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt5(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt5(3) - (CIAlt5(3) - CIAlt5(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt5(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                ' For 29,000 lb, 1.52 − (1.52 − 1.65) × 0.5 = 1.585.
                CI = CIAlt5(4) - (CIAlt5(4) - CIAlt5(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt5(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                CI = CIAlt5(5) - (CIAlt5(5) - CIAlt5(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt5(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                ' For 33,000 lb, 1.8 − (1.8 − 1.95) × 0.5 = 1.875.
                CI = CIAlt5(6) - (CIAlt5(6) - CIAlt5(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt5(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                CI = CIAlt5(7) - (CIAlt5(7) - CIAlt5(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt5(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                ' For 37,000 lb, 2.1 − (2.1 − 2.25) × 0.5 = 2.175.
                CI = CIAlt5(8) - (CIAlt5(8) - CIAlt5(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt5(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                CI = CIAlt5(9) - (CIAlt5(9) - CIAlt5(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt5(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                ' For 41,000 lb, 2.4 − (2.4 − 2.55) × 0.5 = 2.475.
                CI = CIAlt5(10) - (CIAlt5(10) - CIAlt5(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt5(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                CI = CIAlt5(11) - (CIAlt5(11) - CIAlt5(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt5(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                ' For 45,000 lb, 2.75 − (2.75 − 2.9) × 0.5 = 2.825.
                CI = CIAlt5(12) - (CIAlt5(12) - CIAlt5(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt5(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                CI = CIAlt5(13) - (CIAlt5(13) - CIAlt5(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 25,000 ft returns 3.1.
                CI = CIAlt5(14)
            End If
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' The band runs from 25,000 to 30,000 ft. At 27,500 ft, Perc = 0.5.
            Perc = (CruiseAlt - 25000) / (30000 - 25000)
            If GrossWeight = 20 Then
                ' At 27,500 ft, 20,000 lb gives 1.05 + (1.35 − 1.05) × 0.5 = 1.2.
                CI = CIAlt5(0) + (CIAlt6(0) - CIAlt5(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 reaches this branch. The corners are 1.05 and 1.35 for 20,000 lb, then
                ' 1.15 and 1.5 for 22,000 lb.
                CI = Interpolate(20, 2, GrossWeight, CIAlt5(0), CIAlt6(0), CIAlt5(1), CIAlt6(1), Perc)
            ElseIf GrossWeight = 22 Then
                CI = CIAlt5(1) + (CIAlt6(1) - CIAlt5(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CI = Interpolate(22, 2, GrossWeight, CIAlt5(1), CIAlt6(1), CIAlt5(2), CIAlt6(2), Perc)
            ElseIf GrossWeight = 24 Then
                ' At 26,000 ft Perc is 0.2, so 24,000 lb gives 1.28 + (1.7 − 1.28) × 0.2 = 1.364.
                CI = CIAlt5(2) + (CIAlt6(2) - CIAlt5(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt5(2), CIAlt6(2), CIAlt5(3), CIAlt6(3), Perc)
            ElseIf GrossWeight = 26 Then
                CI = CIAlt5(3) + (CIAlt6(3) - CIAlt5(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt5(3), CIAlt6(3), CIAlt5(4), CIAlt6(4), Perc)
            ElseIf GrossWeight = 28 Then
                ' At 28,000 ft Perc is 0.6, so 28,000 lb gives 1.52 + (2.05 − 1.52) × 0.6 = 1.838.
                CI = CIAlt5(4) + (CIAlt6(4) - CIAlt5(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt5(4), CIAlt6(4), CIAlt5(5), CIAlt6(5), Perc)
            ElseIf GrossWeight = 30 Then
                CI = CIAlt5(5) + (CIAlt6(5) - CIAlt5(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt5(5), CIAlt6(5), CIAlt5(6), CIAlt6(6), Perc)
            ElseIf GrossWeight = 32 Then
                ' At 27,500 ft, 32,000 lb gives 1.8 + (2.41 − 1.8) × 0.5 = 2.105.
                CI = CIAlt5(6) + (CIAlt6(6) - CIAlt5(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt5(6), CIAlt6(6), CIAlt5(7), CIAlt6(7), Perc)
            ElseIf GrossWeight = 34 Then
                ' For example, at 27,500 ft and 34,000 lb, CI = 1.95 + (2.65 − 1.95) × 0.5 = 2.30.
                CI = CIAlt5(7) + (CIAlt6(7) - CIAlt5(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt5(7), CIAlt6(7), CIAlt5(8), CIAlt6(8), Perc)
            ElseIf GrossWeight = 36 Then
                CI = CIAlt5(8) + (CIAlt6(8) - CIAlt5(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt5(8), CIAlt6(8), CIAlt5(9), CIAlt6(9), Perc)
            ElseIf GrossWeight = 38 Then
                ' At 29,000 ft Perc is 0.8, so 38,000 lb gives 2.25 + (3.1 − 2.25) × 0.8 = 2.93.
                CI = CIAlt5(9) + (CIAlt6(9) - CIAlt5(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt5(9), CIAlt6(9), CIAlt5(10), CIAlt6(10), Perc)
            ElseIf GrossWeight = 40 Then
                CI = CIAlt5(10) + (CIAlt6(10) - CIAlt5(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt5(10), CIAlt6(10), CIAlt5(11), CIAlt6(11), Perc)
            ElseIf GrossWeight = 42 Then
                ' At 27,500 ft, 42,000 lb gives 2.55 + (3.6 − 2.55) × 0.5 = 3.075.
                CI = CIAlt5(11) + (CIAlt6(11) - CIAlt5(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt5(11), CIAlt6(11), CIAlt5(12), CIAlt6(12), Perc)
            ElseIf GrossWeight = 44 Then
                CI = CIAlt5(12) + (CIAlt6(12) - CIAlt5(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt5(12), CIAlt6(12), CIAlt5(13), CIAlt6(13), Perc)
            ElseIf GrossWeight = 46 Then
                ' At 26,000 ft, 46,000 lb gives 2.9 + (4.25 − 2.9) × 0.2 = 3.17.
                CI = CIAlt5(13) + (CIAlt6(13) - CIAlt5(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                CI = Interpolate(46, 2, GrossWeight, CIAlt5(13), CIAlt6(13), CIAlt5(14), CIAlt6(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' At 27,500 ft, 48,000 lb gives 3.1 + (4.7 − 3.1) × 0.5 = 3.9.
                CI = CIAlt5(14) + (CIAlt6(14) - CIAlt5(14)) * Perc
            End If
        ElseIf CruiseAlt = 30000 Then
            ' On the exact 30,000 ft row only the weight is interpolated.
            If GrossWeight = 20 Then
                CI = CIAlt6(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb at 30,000 ft, 1.35 − (1.35 − 1.5) × 0.5 = 1.425.
                CI = CIAlt6(0) - (CIAlt6(0) - CIAlt6(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt6(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt6(1) - (CIAlt6(1) - CIAlt6(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt6(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 1.7 − (1.7 − 1.85) × 0.5 = 1.775.
                CI = CIAlt6(2) - (CIAlt6(2) - CIAlt6(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt6(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt6(3) - (CIAlt6(3) - CIAlt6(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt6(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                CI = CIAlt6(4) - (CIAlt6(4) - CIAlt6(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt6(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                ' For 31,000 lb, 2.25 − (2.25 − 2.41) × 0.5 = 2.33.
                CI = CIAlt6(5) - (CIAlt6(5) - CIAlt6(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt6(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                CI = CIAlt6(6) - (CIAlt6(6) - CIAlt6(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt6(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                ' For 35,000 lb, 2.65 − (2.65 − 2.85) × 0.5 = 2.75.
                CI = CIAlt6(7) - (CIAlt6(7) - CIAlt6(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt6(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                CI = CIAlt6(8) - (CIAlt6(8) - CIAlt6(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt6(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                ' For 39,000 lb, 3.1 − (3.1 − 3.35) × 0.5 = 3.225.
                CI = CIAlt6(9) - (CIAlt6(9) - CIAlt6(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt6(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                CI = CIAlt6(10) - (CIAlt6(10) - CIAlt6(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt6(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                ' For 43,000 lb, 3.6 − (3.6 − 3.9) × 0.5 = 3.75.
                CI = CIAlt6(11) - (CIAlt6(11) - CIAlt6(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt6(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                CI = CIAlt6(12) - (CIAlt6(12) - CIAlt6(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt6(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                ' For example, 47,000 lb at 30,000 ft gives 4.25 − (4.25 − 4.7) × 0.5 = 4.475.
                CI = CIAlt6(13) - (CIAlt6(13) - CIAlt6(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 30,000 ft returns 4.7. Just above 30,000 ft the next band
                ' starts from this same value.
                CI = CIAlt6(14)
            End If
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' The band runs from 30,000 to 35,000 ft. At 31,000 ft, Perc = 0.2. The gap between
            ' these two rows widens sharply at heavy weights, so a small change in altitude here
            ' moves the result a lot.
            Perc = (CruiseAlt - 30000) / (35000 - 30000)
            If GrossWeight = 20 Then
                ' At 32,500 ft, 20,000 lb gives 1.35 + (1.8 − 1.35) × 0.5 = 1.575. The row gap at
                ' this column is only 0.45.
                CI = CIAlt6(0) + (CIAlt7(0) - CIAlt6(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 reaches this branch. The corners are 1.35 and 1.8 for 20,000 lb, then
                ' 1.5 and 2.0 for 22,000 lb.
                CI = Interpolate(20, 2, GrossWeight, CIAlt6(0), CIAlt7(0), CIAlt6(1), CIAlt7(1), Perc)
            ElseIf GrossWeight = 22 Then
                CI = CIAlt6(1) + (CIAlt7(1) - CIAlt6(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CI = Interpolate(22, 2, GrossWeight, CIAlt6(1), CIAlt7(1), CIAlt6(2), CIAlt7(2), Perc)
            ElseIf GrossWeight = 24 Then
                ' At 31,000 ft, 24,000 lb gives 1.7 + (2.25 − 1.7) × 0.2 = 1.81.
                CI = CIAlt6(2) + (CIAlt7(2) - CIAlt6(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt6(2), CIAlt7(2), CIAlt6(3), CIAlt7(3), Perc)
            ElseIf GrossWeight = 26 Then
                CI = CIAlt6(3) + (CIAlt7(3) - CIAlt6(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt6(3), CIAlt7(3), CIAlt6(4), CIAlt7(4), Perc)
            ElseIf GrossWeight = 28 Then
                ' At 33,000 ft Perc is 0.6, so 28,000 lb gives 2.05 + (2.75 − 2.05) × 0.6 = 2.47.
                CI = CIAlt6(4) + (CIAlt7(4) - CIAlt6(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt6(4), CIAlt7(4), CIAlt6(5), CIAlt7(5), Perc)
            ElseIf GrossWeight = 30 Then
                CI = CIAlt6(5) + (CIAlt7(5) - CIAlt6(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt6(5), CIAlt7(5), CIAlt6(6), CIAlt7(6), Perc)
            ElseIf GrossWeight = 32 Then
                ' At 32,500 ft, 32,000 lb gives 2.41 + (3.35 − 2.41) × 0.5 = 2.88.
                CI = CIAlt6(6) + (CIAlt7(6) - CIAlt6(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt6(6), CIAlt7(6), CIAlt6(7), CIAlt7(7), Perc)
            ElseIf GrossWeight = 34 Then
                CI = CIAlt6(7) + (CIAlt7(7) - CIAlt6(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt6(7), CIAlt7(7), CIAlt6(8), CIAlt7(8), Perc)
            ElseIf GrossWeight = 36 Then
                ' At 34,000 ft Perc is 0.8, so 36,000 lb gives 2.85 + (4.15 − 2.85) × 0.8 = 3.89.
                CI = CIAlt6(8) + (CIAlt7(8) - CIAlt6(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt6(8), CIAlt7(8), CIAlt6(9), CIAlt7(9), Perc)
            ElseIf GrossWeight = 38 Then
                CI = CIAlt6(9) + (CIAlt7(9) - CIAlt6(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt6(9), CIAlt7(9), CIAlt6(10), CIAlt7(10), Perc)
            ElseIf GrossWeight = 40 Then
                ' At 32,500 ft, 40,000 lb gives 3.35 + (5.25 − 3.35) × 0.5 = 4.3.
                CI = CIAlt6(10) + (CIAlt7(10) - CIAlt6(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt6(10), CIAlt7(10), CIAlt6(11), CIAlt7(11), Perc)
            ElseIf GrossWeight = 42 Then
                CI = CIAlt6(11) + (CIAlt7(11) - CIAlt6(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt6(11), CIAlt7(11), CIAlt6(12), CIAlt7(12), Perc)
            ElseIf GrossWeight = 44 Then
                ' At 31,000 ft, 44,000 lb gives 3.9 + (7.3 − 3.9) × 0.2 = 4.58.
                CI = CIAlt6(12) + (CIAlt7(12) - CIAlt6(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt6(12), CIAlt7(12), CIAlt6(13), CIAlt7(13), Perc)
            ElseIf GrossWeight = 46 Then
                ' For example, at 31,000 ft and 46,000 lb, CI = 4.25 + (8.6 − 4.25) × 0.2 = 5.12.
                CI = CIAlt6(13) + (CIAlt7(13) - CIAlt6(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Only 47 reaches this branch. The corners are 4.25 and 8.6 for 46,000 lb, then
                ' 4.7 and 10.0 for 48,000 lb.
                CI = Interpolate(46, 2, GrossWeight, CIAlt6(13), CIAlt7(13), CIAlt6(14), CIAlt7(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' At 32,500 ft, 48,000 lb gives 4.7 + (10.0 − 4.7) × 0.5 = 7.35. Here the row gap
                ' is 5.3, against 0.45 at 20,000 lb.
                CI = CIAlt6(14) + (CIAlt7(14) - CIAlt6(14)) * Perc
            End If
        ElseIf CruiseAlt = 35000 Then
            ' On the exact 35,000 ft row only the weight is interpolated.
            If GrossWeight = 20 Then
                CI = CIAlt7(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb at 35,000 ft, 1.8 − (1.8 − 2.0) × 0.5 = 1.9.
                CI = CIAlt7(0) - (CIAlt7(0) - CIAlt7(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt7(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt7(1) - (CIAlt7(1) - CIAlt7(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt7(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 2.25 − (2.25 − 2.5) × 0.5 = 2.375.
                CI = CIAlt7(2) - (CIAlt7(2) - CIAlt7(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt7(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt7(3) - (CIAlt7(3) - CIAlt7(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt7(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                ' For 29,000 lb, 2.75 − (2.75 − 3.05) × 0.5 = 2.9.
                CI = CIAlt7(4) - (CIAlt7(4) - CIAlt7(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt7(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                CI = CIAlt7(5) - (CIAlt7(5) - CIAlt7(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt7(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                ' For 33,000 lb, 3.35 − (3.35 − 3.7) × 0.5 = 3.525.
                CI = CIAlt7(6) - (CIAlt7(6) - CIAlt7(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt7(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                CI = CIAlt7(7) - (CIAlt7(7) - CIAlt7(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt7(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                ' For 37,000 lb, 4.15 − (4.15 − 4.6) × 0.5 = 4.375.
                CI = CIAlt7(8) - (CIAlt7(8) - CIAlt7(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt7(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                CI = CIAlt7(9) - (CIAlt7(9) - CIAlt7(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt7(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                ' For 41,000 lb, 5.25 − (5.25 − 6.0) × 0.5 = 5.625.
                CI = CIAlt7(10) - (CIAlt7(10) - CIAlt7(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt7(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                ' For example, 43,000 lb at 35,000 ft gives 6.0 − (6.0 − 7.3) × 0.5 = 6.65.
                CI = CIAlt7(11) - (CIAlt7(11) - CIAlt7(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt7(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                CI = CIAlt7(12) - (CIAlt7(12) - CIAlt7(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt7(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                ' For 47,000 lb, 8.6 − (8.6 − 10.0) × 0.5 = 9.3.
                CI = CIAlt7(13) - (CIAlt7(13) - CIAlt7(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 35,000 ft returns 10.0.
                CI = CIAlt7(14)
            End If
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' The band runs from 35,000 to 40,000 ft. At 37,500 ft, Perc = 0.5.
            Perc = (CruiseAlt - 35000) / (40000 - 35000)
            If GrossWeight = 20 Then
                ' At 37,500 ft, 20,000 lb gives 1.8 + (2.45 − 1.8) × 0.5 = 2.125.
                CI = CIAlt7(0) + (CIAlt8(0) - CIAlt7(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 reaches this branch. The corners are 1.8 and 2.45 for 20,000 lb, then
                ' 2.0 and 2.8 for 22,000 lb.
                CI = Interpolate(20, 2, GrossWeight, CIAlt7(0), CIAlt8(0), CIAlt7(1), CIAlt8(1), Perc)
            ElseIf GrossWeight = 22 Then
                CI = CIAlt7(1) + (CIAlt8(1) - CIAlt7(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CI = Interpolate(22, 2, GrossWeight, CIAlt7(1), CIAlt8(1), CIAlt7(2), CIAlt8(2), Perc)
            ElseIf GrossWeight = 24 Then
                ' At 36,000 ft Perc is 0.2, so 24,000 lb gives 2.25 + (3.15 − 2.25) × 0.2 = 2.43.
                CI = CIAlt7(2) + (CIAlt8(2) - CIAlt7(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt7(2), CIAlt8(2), CIAlt7(3), CIAlt8(3), Perc)
            ElseIf GrossWeight = 26 Then
                CI = CIAlt7(3) + (CIAlt8(3) - CIAlt7(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt7(3), CIAlt8(3), CIAlt7(4), CIAlt8(4), Perc)
            ElseIf GrossWeight = 28 Then
                ' At 38,000 ft Perc is 0.6, so 28,000 lb gives 2.75 + (4.1 − 2.75) × 0.6 = 3.56.
                CI = CIAlt7(4) + (CIAlt8(4) - CIAlt7(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt7(4), CIAlt8(4), CIAlt7(5), CIAlt8(5), Perc)
            ElseIf GrossWeight = 30 Then
                CI = CIAlt7(5) + (CIAlt8(5) - CIAlt7(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt7(5), CIAlt8(5), CIAlt7(6), CIAlt8(6), Perc)
            ElseIf GrossWeight = 32 Then
                ' At 37,500 ft, 32,000 lb gives 3.35 + (5.6 − 3.35) × 0.5 = 4.475.
                CI = CIAlt7(6) + (CIAlt8(6) - CIAlt7(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt7(6), CIAlt8(6), CIAlt7(7), CIAlt8(7), Perc)
            ElseIf GrossWeight = 34 Then
                CI = CIAlt7(7) + (CIAlt8(7) - CIAlt7(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt7(7), CIAlt8(7), CIAlt7(8), CIAlt8(8), Perc)
            ElseIf GrossWeight = 36 Then
                ' At 36,000 ft, 36,000 lb gives 4.15 + (8.0 − 4.15) × 0.2 = 4.92.
                CI = CIAlt7(8) + (CIAlt8(8) - CIAlt7(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt7(8), CIAlt8(8), CIAlt7(9), CIAlt8(9), Perc)
            ElseIf GrossWeight = 38 Then
                ' For example, at 37,500 ft and 38,000 lb, CI = 4.6 + (9.3 − 4.6) × 0.5 = 6.95.
                CI = CIAlt7(9) + (CIAlt8(9) - CIAlt7(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt7(9), CIAlt8(9), CIAlt7(10), CIAlt8(10), Perc)
            ElseIf GrossWeight = 40 Then
                CI = CIAlt7(10) + (CIAlt8(10) - CIAlt7(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                CI = Interpolate(40, 2, GrossWeight, CIAlt7(10), CIAlt8(10), CIAlt7(11), CIAlt8(11), Perc)
            ElseIf GrossWeight = 42 Then
                ' At 37,500 ft, 42,000 lb gives 6.0 + (10.6 − 6.0) × 0.5 = 8.3.
                CI = CIAlt7(11) + (CIAlt8(11) - CIAlt7(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt7(11), CIAlt8(11), CIAlt7(12), CIAlt8(12), Perc)
            ElseIf GrossWeight = 44 Then
                ' At 39,000 ft Perc is 0.8, so 44,000 lb gives 7.3 + (10.6 − 7.3) × 0.8 = 9.94.
                CI = CIAlt7(12) + (CIAlt8(12) - CIAlt7(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt7(12), CIAlt8(12), CIAlt7(13), CIAlt8(13), Perc)
            ElseIf GrossWeight = 46 Then
                ' At 37,500 ft, 46,000 lb gives 8.6 + (10.6 − 8.6) × 0.5 = 9.6.
                CI = CIAlt7(13) + (CIAlt8(13) - CIAlt7(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Only 47 reaches this branch. The corners are 8.6 and 10.6 for 46,000 lb, then
                ' 10.0 and 10.6 for 48,000 lb, so both upper corners are 10.6.
                CI = Interpolate(46, 2, GrossWeight, CIAlt7(13), CIAlt8(13), CIAlt7(14), CIAlt8(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' For example, at 37,500 ft and 48,000 lb, CI = 10.0 + (10.6 − 10.0) × 0.5 = 10.3.
                CI = CIAlt7(14) + (CIAlt8(14) - CIAlt7(14)) * Perc
            End If
        ElseIf CruiseAlt = 40000 Then
            ' On the exact 40,000 ft row only the weight is interpolated. From 40,000 lb up, both
            ' neighbouring entries are 10.6, so the blend returns 10.6 unchanged.
            If GrossWeight = 20 Then
                CI = CIAlt8(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb at 40,000 ft, 2.45 − (2.45 − 2.8) × 0.5 = 2.625.
                CI = CIAlt8(0) - (CIAlt8(0) - CIAlt8(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt8(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt8(1) - (CIAlt8(1) - CIAlt8(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt8(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb, 3.15 − (3.15 − 3.59) × 0.5 = 3.37.
                CI = CIAlt8(2) - (CIAlt8(2) - CIAlt8(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt8(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt8(3) - (CIAlt8(3) - CIAlt8(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt8(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                ' For 29,000 lb, 4.1 − (4.1 − 4.7) × 0.5 = 4.4.
                CI = CIAlt8(4) - (CIAlt8(4) - CIAlt8(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt8(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                CI = CIAlt8(5) - (CIAlt8(5) - CIAlt8(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt8(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                ' For 33,000 lb, 5.6 − (5.6 − 6.82) × 0.5 = 6.21.
                CI = CIAlt8(6) - (CIAlt8(6) - CIAlt8(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt8(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                CI = CIAlt8(7) - (CIAlt8(7) - CIAlt8(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt8(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                ' For 37,000 lb, 8.0 − (8.0 − 9.3) × 0.5 = 8.65.
                CI = CIAlt8(8) - (CIAlt8(8) - CIAlt8(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt8(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                ' For example, 39,000 lb at 40,000 ft gives 9.3 − (9.3 − 10.6) × 0.5 = 9.95.
                CI = CIAlt8(9) - (CIAlt8(9) - CIAlt8(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt8(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                ' Both columns hold 10.6, so 41,000 lb at 40,000 ft gives 10.6 − 0 × 0.5 = 10.6.
                CI = CIAlt8(10) - (CIAlt8(10) - CIAlt8(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt8(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                ' Both columns hold 10.6, so 43,000 lb returns 10.6 with a zero difference term.
                CI = CIAlt8(11) - (CIAlt8(11) - CIAlt8(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt8(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                CI = CIAlt8(12) - (CIAlt8(12) - CIAlt8(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt8(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                CI = CIAlt8(13) - (CIAlt8(13) - CIAlt8(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 40,000 ft returns 10.6, which is higher than the 10.4 at
                ' 45,000 ft for the same weight.
                CI = CIAlt8(14)
            End If
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' The band runs from 40,000 to 45,000 ft. At 42,000 ft, Perc = 0.4.
            Perc = (CruiseAlt - 40000) / (45000 - 40000)
            ' Perc runs from 0.0002 at 40,001 ft to 0.9998 at 44,999 ft. In this band the weight
            ' columns from 40,000 lb up have an upper row lower than the lower row, so their
            ' results fall as altitude rises.
            If GrossWeight = 20 Then
                ' For example, at 42,000 ft and 20,000 lb, CI = 2.45 + (3.5 − 2.45) × 0.4 = 2.87.
                CI = CIAlt8(0) + (CIAlt9(0) - CIAlt8(0)) * Perc
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CI = Interpolate(20, 2, GrossWeight, CIAlt8(0), CIAlt9(0), CIAlt8(1), CIAlt9(1), Perc)
            ElseIf GrossWeight = 22 Then
                ' At 42,500 ft, 22,000 lb gives 2.8 + (4.15 − 2.8) × 0.5 = 3.475.
                CI = CIAlt8(1) + (CIAlt9(1) - CIAlt8(1)) * Perc
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CI = Interpolate(22, 2, GrossWeight, CIAlt8(1), CIAlt9(1), CIAlt8(2), CIAlt9(2), Perc)
            ElseIf GrossWeight = 24 Then
                CI = CIAlt8(2) + (CIAlt9(2) - CIAlt8(2)) * Perc
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CI = Interpolate(24, 2, GrossWeight, CIAlt8(2), CIAlt9(2), CIAlt8(3), CIAlt9(3), Perc)
            ElseIf GrossWeight = 26 Then
                ' At 41,000 ft Perc is 0.2, so 26,000 lb gives 3.59 + (6.28 − 3.59) × 0.2 = 4.128.
                CI = CIAlt8(3) + (CIAlt9(3) - CIAlt8(3)) * Perc
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CI = Interpolate(26, 2, GrossWeight, CIAlt8(3), CIAlt9(3), CIAlt8(4), CIAlt9(4), Perc)
            ElseIf GrossWeight = 28 Then
                CI = CIAlt8(4) + (CIAlt9(4) - CIAlt8(4)) * Perc
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CI = Interpolate(28, 2, GrossWeight, CIAlt8(4), CIAlt9(4), CIAlt8(5), CIAlt9(5), Perc)
            ElseIf GrossWeight = 30 Then
                ' At 42,500 ft, 30,000 lb gives 4.7 + (9.05 − 4.7) × 0.5 = 6.875.
                CI = CIAlt8(5) + (CIAlt9(5) - CIAlt8(5)) * Perc
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CI = Interpolate(30, 2, GrossWeight, CIAlt8(5), CIAlt9(5), CIAlt8(6), CIAlt9(6), Perc)
            ElseIf GrossWeight = 32 Then
                ' At 44,000 ft Perc is 0.8, so 32,000 lb gives 5.6 + (10.4 − 5.6) × 0.8 = 9.44.
                CI = CIAlt8(6) + (CIAlt9(6) - CIAlt8(6)) * Perc
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CI = Interpolate(32, 2, GrossWeight, CIAlt8(6), CIAlt9(6), CIAlt8(7), CIAlt9(7), Perc)
            ElseIf GrossWeight = 34 Then
                CI = CIAlt8(7) + (CIAlt9(7) - CIAlt8(7)) * Perc
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CI = Interpolate(34, 2, GrossWeight, CIAlt8(7), CIAlt9(7), CIAlt8(8), CIAlt9(8), Perc)
            ElseIf GrossWeight = 36 Then
                ' At 42,500 ft, 36,000 lb gives 8.0 + (10.4 − 8.0) × 0.5 = 9.2.
                CI = CIAlt8(8) + (CIAlt9(8) - CIAlt8(8)) * Perc
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CI = Interpolate(36, 2, GrossWeight, CIAlt8(8), CIAlt9(8), CIAlt8(9), CIAlt9(9), Perc)
            ElseIf GrossWeight = 38 Then
                CI = CIAlt8(9) + (CIAlt9(9) - CIAlt8(9)) * Perc
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                CI = Interpolate(38, 2, GrossWeight, CIAlt8(9), CIAlt9(9), CIAlt8(10), CIAlt9(10), Perc)
            ElseIf GrossWeight = 40 Then
                ' At 42,500 ft, 40,000 lb gives 10.6 + (10.4 − 10.6) × 0.5 = 10.5. The difference
                ' term is negative here.
                CI = CIAlt8(10) + (CIAlt9(10) - CIAlt8(10)) * Perc
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ' Only 41 reaches this branch. The corners are 10.6 and 10.4 for 40,000 lb and the
                ' same pair for 42,000 lb, so the two weight columns passed are identical.
                CI = Interpolate(40, 2, GrossWeight, CIAlt8(10), CIAlt9(10), CIAlt8(11), CIAlt9(11), Perc)
            ElseIf GrossWeight = 42 Then
                CI = CIAlt8(11) + (CIAlt9(11) - CIAlt8(11)) * Perc
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                CI = Interpolate(42, 2, GrossWeight, CIAlt8(11), CIAlt9(11), CIAlt8(12), CIAlt9(12), Perc)
            ElseIf GrossWeight = 44 Then
                ' For example, at 42,000 ft and 44,000 lb, CI = 10.6 + (10.4 − 10.6) × 0.4 =
                ' 10.52.
                CI = CIAlt8(12) + (CIAlt9(12) - CIAlt8(12)) * Perc
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                CI = Interpolate(44, 2, GrossWeight, CIAlt8(12), CIAlt9(12), CIAlt8(13), CIAlt9(13), Perc)
            ElseIf GrossWeight = 46 Then
                CI = CIAlt8(13) + (CIAlt9(13) - CIAlt8(13)) * Perc
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Only 47 reaches this branch. The corners are 10.6 and 10.4 for both 46,000 and
                ' 48,000 lb.
                CI = Interpolate(46, 2, GrossWeight, CIAlt8(13), CIAlt9(13), CIAlt8(14), CIAlt9(14), Perc)
            ElseIf GrossWeight = 48 Then
                ' At 44,000 ft, 48,000 lb gives 10.6 + (10.4 − 10.6) × 0.8 = 10.44.
                CI = CIAlt8(14) + (CIAlt9(14) - CIAlt8(14)) * Perc
            End If
        ElseIf CruiseAlt = 45000 Then
            ' On the exact 45,000 ft row only the weight is interpolated. This is the highest
            ' tabulated altitude.
            If GrossWeight = 20 Then
                CI = CIAlt9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Perc = (GrossWeight - 20) / 2
                ' For 21,000 lb at 45,000 ft, 3.5 − (3.5 − 4.15) × 0.5 = 3.825.
                CI = CIAlt9(0) - (CIAlt9(0) - CIAlt9(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt9(1) - (CIAlt9(1) - CIAlt9(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For example, 25,000 lb at 45,000 ft gives 5.05 − (5.05 − 6.28) × 0.5 = 5.665.
                CI = CIAlt9(2) - (CIAlt9(2) - CIAlt9(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                ' For 27,000 lb, 6.28 − (6.28 − 7.7) × 0.5 = 6.99.
                CI = CIAlt9(3) - (CIAlt9(3) - CIAlt9(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                CI = CIAlt9(4) - (CIAlt9(4) - CIAlt9(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                ' For 31,000 lb, 9.05 − (9.05 − 10.4) × 0.5 = 9.725. This is the last gap in this
                ' row where the result differs from 10.4.
                CI = CIAlt9(5) - (CIAlt9(5) - CIAlt9(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                ' Both columns hold 10.4, so 33,000 lb returns 10.4. Every branch below this one
                ' also returns 10.4.
                CI = CIAlt9(6) - (CIAlt9(6) - CIAlt9(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                CI = CIAlt9(7) - (CIAlt9(7) - CIAlt9(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                CI = CIAlt9(8) - (CIAlt9(8) - CIAlt9(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                CI = CIAlt9(9) - (CIAlt9(9) - CIAlt9(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                CI = CIAlt9(10) - (CIAlt9(10) - CIAlt9(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                CI = CIAlt9(11) - (CIAlt9(11) - CIAlt9(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                CI = CIAlt9(12) - (CIAlt9(12) - CIAlt9(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                CI = CIAlt9(13) - (CIAlt9(13) - CIAlt9(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at exactly 45,000 ft returns 10.4.
                CI = CIAlt9(14)
            End If
        ElseIf CruiseAlt > 45000 Then
            ' Above 45,000 ft the 45,000 ft row is used as it stands, with no extrapolation, so
            ' 50,000 ft returns the same as 45,000 ft. This block repeats the 45,000 ft block line
            ' for line. Any change to one must be made to the other, or the result will jump just
            ' above 45,000 ft.
            If GrossWeight = 20 Then
                ' For example, 20,000 lb at any altitude above 45,000 ft returns 3.5.
                CI = CIAlt9(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' As in the exact-altitude blocks, Perc here is the weight fraction, 0.5 for the
                ' odd weight 21. CruiseAlt itself plays no part in the arithmetic of this block.
                Perc = (GrossWeight - 20) / 2
                ' A 21,000 lb weight at 50,000 ft gives 3.5 − (3.5 − 4.15) × 0.5 = 3.825, the same
                ' as at 45,000 ft.
                CI = CIAlt9(0) - (CIAlt9(0) - CIAlt9(1)) * Perc
            ElseIf GrossWeight = 22 Then
                CI = CIAlt9(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Perc = (GrossWeight - 22) / 2
                CI = CIAlt9(1) - (CIAlt9(1) - CIAlt9(2)) * Perc
            ElseIf GrossWeight = 24 Then
                CI = CIAlt9(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Perc = (GrossWeight - 24) / 2
                ' For 25,000 lb at any altitude above 45,000 ft, 5.05 − (5.05 − 6.28) × 0.5 =
                ' 5.665, matching the 45,000 ft example.
                CI = CIAlt9(2) - (CIAlt9(2) - CIAlt9(3)) * Perc
            ElseIf GrossWeight = 26 Then
                CI = CIAlt9(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Perc = (GrossWeight - 26) / 2
                CI = CIAlt9(3) - (CIAlt9(3) - CIAlt9(4)) * Perc
            ElseIf GrossWeight = 28 Then
                CI = CIAlt9(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Perc = (GrossWeight - 28) / 2
                ' For 29,000 lb, 7.7 − (7.7 − 9.05) × 0.5 = 8.375, at every altitude above 45,000
                ' ft.
                CI = CIAlt9(4) - (CIAlt9(4) - CIAlt9(5)) * Perc
            ElseIf GrossWeight = 30 Then
                CI = CIAlt9(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Perc = (GrossWeight - 30) / 2
                CI = CIAlt9(5) - (CIAlt9(5) - CIAlt9(6)) * Perc
            ElseIf GrossWeight = 32 Then
                CI = CIAlt9(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Perc = (GrossWeight - 32) / 2
                ' Both columns hold 10.4, so 33,000 lb returns 10.4 here as well.
                CI = CIAlt9(6) - (CIAlt9(6) - CIAlt9(7)) * Perc
            ElseIf GrossWeight = 34 Then
                CI = CIAlt9(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Perc = (GrossWeight - 34) / 2
                CI = CIAlt9(7) - (CIAlt9(7) - CIAlt9(8)) * Perc
            ElseIf GrossWeight = 36 Then
                CI = CIAlt9(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Perc = (GrossWeight - 36) / 2
                CI = CIAlt9(8) - (CIAlt9(8) - CIAlt9(9)) * Perc
            ElseIf GrossWeight = 38 Then
                CI = CIAlt9(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Perc = (GrossWeight - 38) / 2
                CI = CIAlt9(9) - (CIAlt9(9) - CIAlt9(10)) * Perc
            ElseIf GrossWeight = 40 Then
                CI = CIAlt9(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Perc = (GrossWeight - 40) / 2
                CI = CIAlt9(10) - (CIAlt9(10) - CIAlt9(11)) * Perc
            ElseIf GrossWeight = 42 Then
                CI = CIAlt9(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Perc = (GrossWeight - 42) / 2
                CI = CIAlt9(11) - (CIAlt9(11) - CIAlt9(12)) * Perc
            ElseIf GrossWeight = 44 Then
                CI = CIAlt9(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Perc = (GrossWeight - 44) / 2
                CI = CIAlt9(12) - (CIAlt9(12) - CIAlt9(13)) * Perc
            ElseIf GrossWeight = 46 Then
                CI = CIAlt9(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Perc = (GrossWeight - 46) / 2
                CI = CIAlt9(13) - (CIAlt9(13) - CIAlt9(14)) * Perc
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 10.4 at 45,001 ft and at any higher Integer altitude. The
                ' result stays flat because this block has no altitude fraction.
                CI = CIAlt9(14)
            End If
        End If

        ' This is 0.0 for a negative altitude, for 0 ft, or for a weight that rounded outside
        ' 20–48 thousand. Otherwise it is the looked-up or interpolated table value.
        Return CI
    End Function

End Class
