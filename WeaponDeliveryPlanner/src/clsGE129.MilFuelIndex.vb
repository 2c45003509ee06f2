Option Strict Off
Option Explicit On

Partial Public Class clsGE129

    ''' <summary>
    ''' Returns a fuel flow index read from an 11-row by 15-column chart. Rows sit at every 5,000 ft
    ''' of CruiseAlt from 0 to 50,000, and columns at every 2,000 lb of GrossWeight from 20,000 to
    ''' 48,000. Points between rows or columns are blended linearly from their neighbours. The
    ''' result is 0 when CruiseAlt is 0, negative or above 50,000, and also when GrossWeight rounds
    ''' to fewer than 20 or more than 48 thousand pounds. Every chart value is held in local arrays
    ''' filled on each call, so this method itself reads and writes no field of the class.
    ''' </summary>
    Function MilFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        ' Fraction of the 5,000 ft band above the lower chart row, computed as (CruiseAlt - lower
        ' row altitude) / 5000. It is set only in the between-row branches, where it always lies
        ' strictly between 0 and 1. For 12,000 ft it is 2000 / 5000 = 0.4.
        Dim x As Double
        ' Fraction of the 2,000 lb step above the lower chart column. GrossWeight is in whole
        ' thousands after the scaling below, so the between-column branches only ever see odd
        ' thousands and y is always 1 / 2 = 0.5.
        Dim y As Double
        ' Each row has 15 entries, indices 0 to 14, because Dim with (14) sets the upper bound
        ' rather than the count. Index i belongs to gross weight 20 + 2 * i thousand pounds, so
        ' index 7 is 34,000 lb and index 14 is 48,000 lb. WB5 is the row read on its own at
        ' exactly 5,000 ft, WB10 at 10,000 ft, and so on up to WB50 at 50,000 ft.
        Dim WB0(14) As Double
        ' WB5 through WB50 hold ten more rows shaped like WB0. The eleven arrays make 165 chart
        ' cells. Every one is assigned below before the first test on CruiseAlt, so even a call
        ' that ends up returning 0 fills the whole chart first.
        Dim WB5(14) As Double
        ' Every row shares upper bound 14, so a given index means the same weight column in every
        ' array. Each blended formula below reads one index from two different rows. A row with a
        ' smaller bound would misalign the columns, or raise an index-out-of-range error at the
        ' heavy end.
        Dim WB10(14) As Double
        Dim WB15(14) As Double
        Dim WB20(14) As Double
        Dim WB25(14) As Double
        ' WB30 serves two bands. It is the upper row for 25,001 to 29,999 ft and the lower row for
        ' 30,001 to 34,999 ft. A change to one of its entries therefore moves results on both
        ' sides of 30,000 ft as well as at 30,000 ft itself.
        Dim WB30(14) As Double
        Dim WB35(14) As Double
        Dim WB40(14) As Double
        Dim WB45(14) As Double
        ' WB50 is the highest row, and no array sits above it. So 50,000 ft has no band above it,
        ' and altitudes over 50,000 fall through to the final Else. They are not extended along
        ' the WB45 to WB50 slope.
        Dim WB50(14) As Double

        ' Option Strict Off lets the Double from / go back into the Integer parameter. That
        ' conversion rounds to the nearest whole number, and halves go to the even neighbour. So
        ' 33,400 lb becomes 33, 33,500 becomes 34 and 34,500 also becomes 34. At the edges, 19,500
        ' becomes 20 and is accepted, while 48,501 becomes 49 and matches no weight branch. Every
        ' weight test below compares whole thousands, so anything finer than a thousand pounds is
        ' dropped here. Integer division with \ would truncate instead, turning 33,900 into 33
        ' rather than 34.
        GrossWeight = GrossWeight / 1000

        ' All-zero row used as the lower row for altitudes 1 to 4,999 ft, so the index climbs
        ' linearly from 0 toward the 5,000 ft row. Altitude 0 itself never reads this row, because
        ' it returns 0 before the lookup.
        WB0(0) = 0
        ' Visual Basic already sets every element of a new Double array to 0, so after these
        ' writes WB0 still matches its starting contents. The explicit list keeps the row in the
        ' same index-by-index form as the rows that follow.
        WB0(1) = 0
        WB0(2) = 0
        WB0(3) = 0
        WB0(4) = 0
        WB0(5) = 0
        WB0(6) = 0
        WB0(7) = 0
        ' WB0(7) is the 34,000 lb column. Because the whole row is zero, the lowest-band result at
        ' any column reduces to the WB5 entry times x. For example, 34,000 lb at 2,000 ft gives 1
        ' * 0.4 = 0.4.
        WB0(8) = 0
        WB0(9) = 0
        WB0(10) = 0
        WB0(11) = 0
        WB0(12) = 0
        WB0(13) = 0
        ' WB0(14) pairs with WB5(14) = 1.45 at 48,000 lb. At 4,000 ft x is 0.8, so the lowest band
        ' gives 0 + 1.45 * 0.8 = 1.16.
        WB0(14) = 0

        ' Read on its own at exactly 5,000 ft. It is the upper row for 1 to 4,999 ft and the lower
        ' row for 5,001 to 9,999 ft. Values run from 0.6 at 20,000 lb to 1.45 at 48,000 lb and
        ' never fall as weight rises.
        WB5(0) = 0.6
        ' WB5(0) is the 20,000 lb column. At 2,500 ft the lowest band gives 0.6 * 0.5 = 0.3. At
        ' exactly 5,000 ft this value is returned unchanged as 0.6.
        WB5(1) = 0.65
        WB5(2) = 0.7
        WB5(3) = 0.75
        WB5(4) = 0.8
        ' The step from 0.8 to 0.88 is 0.08, larger than the 0.05 steps before it. At exactly
        ' 5,000 ft, 29,000 lb gives 0.8 - (0.8 - 0.88) * 0.5 = 0.84.
        WB5(5) = 0.88
        WB5(6) = 0.95
        ' At exactly 5,000 ft and 34,000 lb the method returns this 1 directly, with no blending
        ' in either direction.
        WB5(7) = 1
        WB5(8) = 1.08
        WB5(9) = 1.15
        WB5(10) = 1.2
        WB5(11) = 1.25
        ' WB5(12) at 44,000 lb is 0.10 above WB5(11), twice the neighbouring steps. So 43,000 lb
        ' at 5,000 ft gives 1.25 - (1.25 - 1.35) * 0.5 = 1.3.
        WB5(12) = 1.35
        WB5(13) = 1.4
        ' WB5(14) is the last column, and there is no index 15. The weight chains stop at
        ' GrossWeight = 48, so no between-column branch reads past this entry in any row.
        WB5(14) = 1.45

        ' Read on its own at exactly 10,000 ft, running from 1.18 at 20,000 lb to 3.0 at 48,000
        ' lb. It is the upper row for 5,001 to 9,999 ft and the lower row for 10,001 to 14,999 ft.
        WB10(0) = 1.18
        ' From WB5(1) = 0.65 to WB10(1) = 1.3 the value doubles. At 7,500 ft and 22,000 lb the
        ' band formula gives 0.65 + (1.3 - 0.65) * 0.5 = 0.975.
        WB10(1) = 1.3
        WB10(2) = 1.4
        WB10(3) = 1.5
        WB10(4) = 1.65
        WB10(5) = 1.78
        WB10(6) = 1.9
        WB10(7) = 2.02
        WB10(8) = 2.15
        WB10(9) = 2.3
        WB10(10) = 2.41
        ' WB10(10) = 2.41 at 40,000 lb. At exactly 10,000 ft, 41,000 lb gives 2.41 - (2.41 - 2.55)
        ' * 0.5 = 2.48. 39,000 lb gives 2.3 - (2.3 - 2.41) * 0.5 = 2.355.
        WB10(11) = 2.55
        WB10(12) = 2.7
        WB10(13) = 2.85
        ' WB10(14) = 3 at 48,000 lb, about double WB5(14) = 1.45. At 6,000 ft x is 0.2, so 48,000
        ' lb gives 1.45 + (3 - 1.45) * 0.2 = 1.76.
        WB10(14) = 3

        ' Read on its own at exactly 15,000 ft, running from 1.75 at 20,000 lb to 4.5 at 48,000
        ' lb. It is the upper row for 10,001 to 14,999 ft and the lower row for 15,001 to 19,999
        ' ft.
        WB15(0) = 1.75
        ' WB15(1) = 1.92 at 22,000 lb. At 12,500 ft x is 0.5, so the band from WB10 gives 1.3 +
        ' (1.92 - 1.3) * 0.5 = 1.61.
        WB15(1) = 1.92
        WB15(2) = 2.1
        WB15(3) = 2.3
        WB15(4) = 2.5
        WB15(5) = 2.65
        WB15(6) = 2.85
        ' WB15(7) = 3.05 at 34,000 lb. At 14,000 ft x is 0.8, giving 2.02 + (3.05 - 2.02) * 0.8 =
        ' 2.844.
        WB15(7) = 3.05
        WB15(8) = 3.22
        WB15(9) = 3.45
        WB15(10) = 3.65
        WB15(11) = 3.85
        WB15(12) = 4.1
        WB15(13) = 4.3
        ' WB15(14) = 4.5. At 17,500 ft and 48,000 lb the band up to WB20 gives 4.5 + (5.62 - 4.5)
        ' * 0.5 = 5.06.
        WB15(14) = 4.5

        ' Read on its own at exactly 20,000 ft, running from 2.15 at 20,000 lb to 5.62 at 48,000
        ' lb. It is the upper row for 15,001 to 19,999 ft and the lower row for 20,001 to 24,999
        ' ft.
        WB20(0) = 2.15
        ' WB20(1) = 2.38. At exactly 20,000 ft, 21,000 lb gives 2.15 - (2.15 - 2.38) * 0.5 =
        ' 2.265.
        WB20(1) = 2.38
        WB20(2) = 2.6
        WB20(3) = 2.8
        WB20(4) = 3.05
        WB20(5) = 3.28
        WB20(6) = 3.5
        WB20(7) = 3.75
        WB20(8) = 4
        WB20(9) = 4.25
        WB20(10) = 4.5
        WB20(11) = 4.75
        ' WB20(12) = 5.1 is 0.35 above WB20(11), where the earlier steps are about 0.25. So 43,000
        ' lb at 20,000 ft gives 4.75 - (4.75 - 5.1) * 0.5 = 4.925.
        WB20(12) = 5.1
        WB20(13) = 5.35
        ' WB20(14) = 5.62 at 48,000 lb. At exactly 20,000 ft, 47,000 lb gives 5.35 - (5.35 - 5.62)
        ' * 0.5 = 5.485.
        WB20(14) = 5.62

        ' Read on its own at exactly 25,000 ft, running from 2.55 at 20,000 lb to 6.9 at 48,000
        ' lb. It is the upper row for 20,001 to 24,999 ft and the lower row for 25,001 to 29,999
        ' ft.
        WB25(0) = 2.55
        ' WB25(1) = 2.8. At 21,000 ft x is 0.2, so 22,000 lb gives 2.38 + (2.8 - 2.38) * 0.2 =
        ' 2.464.
        WB25(1) = 2.8
        WB25(2) = 3.1
        WB25(3) = 3.35
        WB25(4) = 3.62
        WB25(5) = 3.9
        WB25(6) = 4.2
        WB25(7) = 4.5
        WB25(8) = 4.8
        WB25(9) = 5.1
        ' WB25(10) = 5.45 at 40,000 lb. At 24,000 ft x is 0.8, giving 4.5 + (5.45 - 4.5) * 0.8 =
        ' 5.26.
        WB25(10) = 5.45
        WB25(11) = 5.8
        WB25(12) = 6.15
        WB25(13) = 6.5
        ' WB25(14) = 6.9 is a step of 0.4 over WB25(13). At exactly 25,000 ft, 47,000 lb gives 6.5
        ' - (6.5 - 6.9) * 0.5 = 6.7.
        WB25(14) = 6.9

        ' Read on its own at exactly 30,000 ft, running from 2.9 at 20,000 lb to 8.55 at 48,000
        ' lb. It is the upper row for 25,001 to 29,999 ft and the lower row for 30,001 to 34,999
        ' ft.
        WB30(0) = 2.9
        ' WB30(1) = 3.28. At 27,500 ft and 22,000 lb the band from WB25 gives 2.8 + (3.28 - 2.8) *
        ' 0.5 = 3.04.
        WB30(1) = 3.28
        WB30(2) = 3.6
        WB30(3) = 3.9
        WB30(4) = 4.25
        WB30(5) = 4.6
        WB30(6) = 4.95
        WB30(7) = 5.3
        WB30(8) = 5.7
        WB30(9) = 6.1
        WB30(10) = 6.52
        ' WB30(11) = 7 at 42,000 lb. At exactly 30,000 ft, 41,000 lb gives 6.52 - (6.52 - 7) * 0.5
        ' = 6.76.
        WB30(11) = 7
        WB30(12) = 7.45
        WB30(13) = 8
        ' WB30(14) = 8.55. At 26,000 ft x is 0.2, so 48,000 lb gives 6.9 + (8.55 - 6.9) * 0.2 =
        ' 7.23.
        WB30(14) = 8.55

        ' Read on its own at exactly 35,000 ft, running from 3.4 at 20,000 lb to 13 at 48,000 lb.
        ' The steps widen at the heavy end: 9.9 at 44,000 lb, 11.4 at 46,000 lb and 13 at 48,000
        ' lb. As a result, blends between these three columns move much more per thousand pounds
        ' than at light weights.
        WB35(0) = 3.4
        ' WB35(1) = 3.75. At 32,500 ft and 22,000 lb the band from WB30 gives 3.28 + (3.75 - 3.28)
        ' * 0.5 = 3.515.
        WB35(1) = 3.75
        WB35(2) = 4.15
        WB35(3) = 4.5
        WB35(4) = 4.95
        WB35(5) = 5.38
        WB35(6) = 5.82
        WB35(7) = 6.3
        ' WB35(8) = 6.83 at 36,000 lb. At 34,000 ft x is 0.8, giving 5.7 + (6.83 - 5.7) * 0.8 =
        ' 6.604.
        WB35(8) = 6.83
        WB35(9) = 7.4
        WB35(10) = 8.1
        WB35(11) = 8.95
        ' At 31,000 ft x is 0.2, so 44,000 lb gives 7.45 + (9.9 - 7.45) * 0.2 = 7.94. The same
        ' column reaches 9.9 exactly at 35,000 ft.
        WB35(12) = 9.9
        WB35(13) = 11.4
        ' WB35(14) = 13 is the largest value anywhere in the chart. WB40 shares it from index 10
        ' onward, and no row above 40,000 ft comes back up to it.
        WB35(14) = 13

        ' Read on its own at exactly 40,000 ft. Values rise from 3.95 at 20,000 lb to 13 at 40,000
        ' lb (index 10) and then hold 13 through index 14. Any rounded weight of 40,000 lb or more
        ' therefore reads 13 from this row, and blends among those columns stay at 13.
        WB40(0) = 3.95
        ' WB40(1) = 4.38. At 37,500 ft and 22,000 lb the band from WB35 gives 3.75 + (4.38 - 3.75)
        ' * 0.5 = 4.065.
        WB40(1) = 4.38
        WB40(2) = 4.82
        WB40(3) = 5.35
        WB40(4) = 5.9
        WB40(5) = 6.5
        WB40(6) = 7.3
        WB40(7) = 8.3
        ' WB40(7) = 8.3 lies 2 above WB35(7) = 6.3 and 3.3 below WB45(7) = 11.6. So the 34,000 lb
        ' column climbs faster between 40,000 and 45,000 ft than between 35,000 and 40,000 ft.
        WB40(8) = 9.65
        ' WB40(9) = 11.3 rises 1.65 over WB40(8) and is only 0.3 below WB45(9) = 11.6. Between
        ' 40,000 and 45,000 ft the 38,000 lb column therefore climbs by just 0.3 across the whole
        ' band.
        WB40(9) = 11.3
        ' WB40(10) = 13 begins the plateau and sits 1.4 above WB45(10) = 11.6. That makes 40,000
        ' lb the lightest column whose result falls as altitude rises above 40,000 ft.
        WB40(10) = 13
        WB40(11) = 13
        WB40(12) = 13
        WB40(13) = 13
        ' WB40(14) = 13. At 44,000 ft x is 0.8, so 48,000 lb gives 13 + (11.6 - 13) * 0.8 = 11.88.
        WB40(14) = 13

        ' Read on its own at exactly 45,000 ft. Values rise from 4.58 at 20,000 lb to 11.6 at
        ' 32,000 lb (index 6) and then hold 11.6. From 40,000 lb up these entries are lower than
        ' the 40,000 ft row (11.6 against 13). So for heavy weights the result between 40,000 and
        ' 45,000 ft falls as altitude rises.
        WB45(0) = 4.58
        ' WB45(1) = 5.15. At exactly 45,000 ft, 21,000 lb gives 4.58 - (4.58 - 5.15) * 0.5 =
        ' 4.865.
        WB45(1) = 5.15
        WB45(2) = 5.85
        WB45(3) = 6.8
        WB45(4) = 8
        ' WB45(4) = 8 at 28,000 lb is 2.1 above WB40(4) = 5.9. So at that weight the 40,001 to
        ' 44,999 ft band rises about 0.42 per 1,000 ft.
        WB45(5) = 9.7
        ' The step from WB45(5) = 9.7 to WB45(6) = 11.6 is 1.9, the widest step in this row before
        ' it turns flat.
        WB45(6) = 11.6
        WB45(7) = 11.6
        WB45(8) = 11.6
        WB45(9) = 11.6
        WB45(10) = 11.6
        WB45(11) = 11.6
        WB45(12) = 11.6
        WB45(13) = 11.6
        ' WB45(14) = 11.6 sits 0.2 above WB50(14) = 11.4. So across 45,001 to 49,999 ft the 48,000
        ' lb result drifts down from 11.6 toward 11.4. At 46,000 ft, where x is 0.2, it is 11.56.
        WB45(14) = 11.6

        ' Read on its own at exactly 50,000 ft and used as the upper row only for 45,001 to 49,999
        ' ft. Values go 5.62, 6.84 and 9 for the first three columns, then hold 11.4 from 26,000
        ' lb (index 3) onward.
        WB50(0) = 5.62
        ' WB50(0) = 5.62 at 20,000 lb. At 46,000 ft x is 0.2, so the band from WB45 gives 4.58 +
        ' (5.62 - 4.58) * 0.2 = 4.788.
        WB50(1) = 6.84
        WB50(2) = 9
        ' WB50(3) = 11.4 lies well above WB45(3) = 6.8. So at 26,000 lb the result climbs steeply
        ' across 45,001 to 49,999 ft: 47,500 ft gives 6.8 + (11.4 - 6.8) * 0.5 = 9.1.
        WB50(3) = 11.4
        WB50(4) = 11.4
        WB50(5) = 11.4
        WB50(6) = 11.4
        WB50(7) = 11.4
        WB50(8) = 11.4
        WB50(9) = 11.4
        WB50(10) = 11.4
        WB50(11) = 11.4
        WB50(12) = 11.4
        WB50(13) = 11.4
        ' This is the last chart cell written. Every statement from here on only reads the arrays,
        ' so the chart is fixed before any branch runs.
        WB50(14) = 11.4

        ' Altitude 0 returns 0 straight away without touching the weight tests. Removing this
        ' would not change the result: 0 fails every band test below and reaches the final Else,
        ' which also returns 0.
        If CruiseAlt = 0 Then
            ' By this point all eleven rows have already been written, so returning early skips
            ' only the branch tests, not the table setup. Assigning to the function name sets the
            ' value that Exit Function hands back.
            MilFuelIndex = 0
            Exit Function
        End If

        ' The altitude chain alternates open bands, with both ends excluded, and exact multiples
        ' of 5,000. A multiple reads one row on its own, so an altitude sitting on a chart row
        ' never blends with the row above. Because CruiseAlt is Integer, this first band is 1 to
        ' 4,999 ft.
        If CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' / on two integers yields a Double in Visual Basic, so x keeps its fraction: 2,500 ft
            ' gives 0.5. With \ it would always be 0 inside a band, and every band would read only
            ' its lower row.
            x = (CruiseAlt - 0) / 5000
            ' This weight chain repeats in every altitude block. The equality tests land on a
            ' chart column and need only the altitude blend. The between tests catch the odd
            ' thousands and also blend across columns. There is no Else, so a rounded weight below
            ' 20 or above 48 assigns nothing, and the Double result keeps its default 0.
            If GrossWeight = 20 Then
                ' On a column only the altitude blend is needed. At 34,000 lb and 2,500 ft this
                ' gives 0 + (1 - 0) * 0.5 = 0.5.
                MilFuelIndex = WB0(0) + (WB5(0) - WB0(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Interpolate receives, in order: the lower column weight (20), the column spacing
                ' (2), and the weight (always 21 here). Next come the lower-row and upper-row
                ' values for the lower column, then the same pair for the next column, then x.
                ' Every between-column call below follows this order, with the lower column's pair
                ' first and, within each pair, the lower altitude row first.
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB0(0), WB5(0), WB0(1), WB5(1), x)
            ElseIf GrossWeight = 22 Then
                ' GrossWeight is passed ByVal, so the scaling to thousands changes only this local
                ' copy, and the caller's pound value is left as it was. Here 22,000 lb at 1,000
                ' ft, where x is 0.2, gives 0 + 0.65 * 0.2 = 0.13.
                MilFuelIndex = WB0(1) + (WB5(1) - WB0(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' For 23,000 lb at 2,500 ft this passes 22, 2 and 23. Then come 0 and 0.65 for the
                ' 22,000 lb column, 0 and 0.7 for the 24,000 lb column, and x = 0.5.
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB0(1), WB5(1), WB0(2), WB5(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB0(2) + (WB5(2) - WB0(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB0(2), WB5(2), WB0(3), WB5(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB0(3) + (WB5(3) - WB0(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB0(3), WB5(3), WB0(4), WB5(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB0(4) + (WB5(4) - WB0(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB0(4), WB5(4), WB0(5), WB5(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB0(5) + (WB5(5) - WB0(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB0(5), WB5(5), WB0(6), WB5(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB0(6) + (WB5(6) - WB0(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ' At 33,000 lb and 3,000 ft the arguments are 32, 2, 33, 0, 0.95, 0, 1 and 0.6.
                ' Both lower-row values are 0 because WB0 is the lower row throughout this band.
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB0(6), WB5(6), WB0(7), WB5(7), x)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB0(7) + (WB5(7) - WB0(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB0(7), WB5(7), WB0(8), WB5(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB0(8) + (WB5(8) - WB0(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB0(8), WB5(8), WB0(9), WB5(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB0(9) + (WB5(9) - WB0(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB0(9), WB5(9), WB0(10), WB5(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB0(10) + (WB5(10) - WB0(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB0(10), WB5(10), WB0(11), WB5(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB0(11) + (WB5(11) - WB0(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB0(11), WB5(11), WB0(12), WB5(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB0(12) + (WB5(12) - WB0(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB0(12), WB5(12), WB0(13), WB5(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB0(13) + (WB5(13) - WB0(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' For 47,000 lb this is the last between-column branch. It blends the 46,000 and
                ' 48,000 lb columns, WB5(13) = 1.4 and WB5(14) = 1.45, each paired with a zero
                ' below it.
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB0(13), WB5(13), WB0(14), WB5(14), x)
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb is the last column, so there is no column above it to blend with.
                MilFuelIndex = WB0(14) + (WB5(14) - WB0(14)) * x
            End If
        ElseIf CruiseAlt = 5000 Then
            ' At exactly 5,000 ft the row WB5 is read on its own, so only weight may need
            ' blending.
            If GrossWeight = 20 Then
                ' At 5,000 ft and 20,000 lb this returns 0.6 directly. An input of 19,500 lb also
                ' lands here, because it rounds to 20.
                MilFuelIndex = WB5(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only odd thousands reach this branch, so y is 0.5. WB5(0) - (WB5(0) - WB5(1)) *
                ' y is the same straight line as WB5(0) + (WB5(1) - WB5(0)) * y. At 21,000 lb it
                ' gives 0.6 - (0.6 - 0.65) * 0.5 = 0.625.
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB5(0) - (WB5(0) - WB5(1)) * y
            ElseIf GrossWeight = 22 Then
                ' 22,000 lb at 5,000 ft returns 0.65 with no arithmetic, because both the altitude
                ' and the weight land on chart points.
                MilFuelIndex = WB5(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                ' At 23,000 lb, y = (23 - 22) / 2 = 0.5, and the result is 0.65 - (0.65 - 0.7) *
                ' 0.5 = 0.675.
                MilFuelIndex = WB5(1) - (WB5(1) - WB5(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB5(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB5(2) - (WB5(2) - WB5(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB5(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB5(3) - (WB5(3) - WB5(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB5(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB5(4) - (WB5(4) - WB5(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB5(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB5(5) - (WB5(5) - WB5(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB5(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                ' At 33,000 lb, y is 0.5, giving 0.95 - (0.95 - 1) * 0.5 = 0.975.
                MilFuelIndex = WB5(6) - (WB5(6) - WB5(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB5(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB5(7) - (WB5(7) - WB5(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB5(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB5(8) - (WB5(8) - WB5(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB5(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB5(9) - (WB5(9) - WB5(10)) * y
            ElseIf GrossWeight = 40 Then
                ' 40,000 lb at 5,000 ft returns WB5(10) = 1.2. An input of 40,400 lb also lands
                ' here, because it rounds to 40 before any test.
                MilFuelIndex = WB5(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB5(10) - (WB5(10) - WB5(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB5(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB5(11) - (WB5(11) - WB5(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB5(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB5(12) - (WB5(12) - WB5(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB5(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                ' 47,000 lb gives 1.4 - (1.4 - 1.45) * 0.5 = 1.425, the largest between-column
                ' value at this altitude.
                MilFuelIndex = WB5(13) - (WB5(13) - WB5(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 1.45. An input of 48,500 lb rounds to the even neighbour 48
                ' and also lands here.
                MilFuelIndex = WB5(14)
            End If
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' 5,001 to 9,999 ft, blending from WB5 up to WB10. At 7,500 ft x is 0.5, so 20,000 lb
            ' gives 0.6 + (1.18 - 0.6) * 0.5 = 0.89.
            x = (CruiseAlt - 5000) / 5000
            ' The weight chain below mirrors the lowest band, with WB5 now the lower row. At a
            ' column the result moves from the WB5 value toward the WB10 value as x grows. x never
            ' reaches 1, because 10,000 ft itself takes the next branch.
            If GrossWeight = 20 Then
                ' 20,000 lb at 6,000 ft: x is 0.2, giving 0.6 + (1.18 - 0.6) * 0.2 = 0.716.
                MilFuelIndex = WB5(0) + (WB10(0) - WB5(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Same argument order as the lowest band: WB5 before WB10 in each pair, lower
                ' column pair first.
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB5(0), WB10(0), WB5(1), WB10(1), x)
            ElseIf GrossWeight = 22 Then
                ' 22,000 lb at 9,000 ft: x is 0.8, giving 0.65 + (1.3 - 0.65) * 0.8 = 1.17.
                MilFuelIndex = WB5(1) + (WB10(1) - WB5(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB5(1), WB10(1), WB5(2), WB10(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB5(2) + (WB10(2) - WB5(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB5(2), WB10(2), WB5(3), WB10(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB5(3) + (WB10(3) - WB5(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB5(3), WB10(3), WB5(4), WB10(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB5(4) + (WB10(4) - WB5(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB5(4), WB10(4), WB5(5), WB10(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB5(5) + (WB10(5) - WB5(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB5(5), WB10(5), WB5(6), WB10(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB5(6) + (WB10(6) - WB5(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB5(6), WB10(6), WB5(7), WB10(7), x)
            ElseIf GrossWeight = 34 Then
                ' 34,000 lb at 7,500 ft gives 1 + (2.02 - 1) * 0.5 = 1.51.
                MilFuelIndex = WB5(7) + (WB10(7) - WB5(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB5(7), WB10(7), WB5(8), WB10(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB5(8) + (WB10(8) - WB5(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB5(8), WB10(8), WB5(9), WB10(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB5(9) + (WB10(9) - WB5(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB5(9), WB10(9), WB5(10), WB10(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB5(10) + (WB10(10) - WB5(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB5(10), WB10(10), WB5(11), WB10(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB5(11) + (WB10(11) - WB5(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB5(11), WB10(11), WB5(12), WB10(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB5(12) + (WB10(12) - WB5(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB5(12), WB10(12), WB5(13), WB10(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB5(13) + (WB10(13) - WB5(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' 47,000 lb at 8,000 ft passes 46, 2 and 47. Then come WB5(13) = 1.4 and WB10(13)
                ' = 2.85, then WB5(14) = 1.45 and WB10(14) = 3, and finally x = 0.6.
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB5(13), WB10(13), WB5(14), WB10(14), x)
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at 9,999 ft: x is 0.9998, giving 1.45 + 1.55 * 0.9998 = 2.99969. That
                ' is just under the 3 returned at exactly 10,000 ft, so the band joins the
                ' exact-row value without a jump.
                MilFuelIndex = WB5(14) + (WB10(14) - WB5(14)) * x
            End If
        ElseIf CruiseAlt = 10000 Then
            ' At exactly 10,000 ft WB10 is read on its own. For example, 21,000 lb gives 1.18 -
            ' (1.18 - 1.3) * 0.5 = 1.24.
            If GrossWeight = 20 Then
                ' At 10,000 ft and 20,000 lb this returns 1.18. That is the value the band below
                ' approaches as CruiseAlt nears 10,000.
                MilFuelIndex = WB10(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB10(0) - (WB10(0) - WB10(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB10(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB10(1) - (WB10(1) - WB10(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB10(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB10(2) - (WB10(2) - WB10(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB10(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB10(3) - (WB10(3) - WB10(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB10(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                ' At 29,000 lb, y is 0.5, giving 1.65 - (1.65 - 1.78) * 0.5 = 1.715.
                MilFuelIndex = WB10(4) - (WB10(4) - WB10(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB10(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB10(5) - (WB10(5) - WB10(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB10(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB10(6) - (WB10(6) - WB10(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB10(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB10(7) - (WB10(7) - WB10(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB10(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB10(8) - (WB10(8) - WB10(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB10(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB10(9) - (WB10(9) - WB10(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB10(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB10(10) - (WB10(10) - WB10(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB10(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB10(11) - (WB10(11) - WB10(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB10(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB10(12) - (WB10(12) - WB10(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB10(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB10(13) - (WB10(13) - WB10(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 3. The band below approaches this value from 1.45, and the
                ' band above starts from it toward 4.5.
                MilFuelIndex = WB10(14)
            End If
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' 10,001 to 14,999 ft, blending from WB10 up to WB15. At 12,000 ft x is 0.4, so 30,000
            ' lb gives 1.78 + (2.65 - 1.78) * 0.4 = 2.128.
            x = (CruiseAlt - 10000) / 5000
            ' At 10,001 ft x is 0.0002, so results begin almost exactly at the WB10 values. For
            ' example, 20,000 lb gives 1.18 + 0.57 * 0.0002 = 1.180114.
            If GrossWeight = 20 Then
                MilFuelIndex = WB10(0) + (WB15(0) - WB10(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' 21,000 lb at 11,000 ft passes 20, 2 and 21. Then come 1.18 and 1.75, then 1.3
                ' and 1.92, and x = 0.2.
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB10(0), WB15(0), WB10(1), WB15(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB10(1) + (WB15(1) - WB10(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB10(1), WB15(1), WB10(2), WB15(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB10(2) + (WB15(2) - WB10(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB10(2), WB15(2), WB10(3), WB15(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB10(3) + (WB15(3) - WB10(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB10(3), WB15(3), WB10(4), WB15(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB10(4) + (WB15(4) - WB10(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB10(4), WB15(4), WB10(5), WB15(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB10(5) + (WB15(5) - WB10(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB10(5), WB15(5), WB10(6), WB15(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB10(6) + (WB15(6) - WB10(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB10(6), WB15(6), WB10(7), WB15(7), x)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB10(7) + (WB15(7) - WB10(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB10(7), WB15(7), WB10(8), WB15(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB10(8) + (WB15(8) - WB10(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB10(8), WB15(8), WB10(9), WB15(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB10(9) + (WB15(9) - WB10(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB10(9), WB15(9), WB10(10), WB15(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB10(10) + (WB15(10) - WB10(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB10(10), WB15(10), WB10(11), WB15(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB10(11) + (WB15(11) - WB10(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB10(11), WB15(11), WB10(12), WB15(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB10(12) + (WB15(12) - WB10(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB10(12), WB15(12), WB10(13), WB15(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB10(13) + (WB15(13) - WB10(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' 47,000 lb at 13,000 ft passes 46, 2, 47, 2.85, 4.3, 3, 4.5 and x = 0.6.
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB10(13), WB15(13), WB10(14), WB15(14), x)
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = WB10(14) + (WB15(14) - WB10(14)) * x
            End If
        ElseIf CruiseAlt = 15000 Then
            ' At exactly 15,000 ft WB15 is read on its own. For example, 29,000 lb gives 2.5 -
            ' (2.5 - 2.65) * 0.5 = 2.575.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 15,000 ft returns 1.75. That is 0.57 above the 10,000 ft
                ' value and 0.4 below the 20,000 ft value for the same column.
                MilFuelIndex = WB15(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB15(0) - (WB15(0) - WB15(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB15(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB15(1) - (WB15(1) - WB15(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB15(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB15(2) - (WB15(2) - WB15(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB15(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB15(3) - (WB15(3) - WB15(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB15(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB15(4) - (WB15(4) - WB15(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB15(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB15(5) - (WB15(5) - WB15(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB15(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB15(6) - (WB15(6) - WB15(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB15(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB15(7) - (WB15(7) - WB15(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB15(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                ' At 37,000 lb, y is 0.5, giving 3.22 - (3.22 - 3.45) * 0.5 = 3.335.
                MilFuelIndex = WB15(8) - (WB15(8) - WB15(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB15(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB15(9) - (WB15(9) - WB15(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB15(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB15(10) - (WB15(10) - WB15(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB15(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB15(11) - (WB15(11) - WB15(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB15(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB15(12) - (WB15(12) - WB15(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB15(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB15(13) - (WB15(13) - WB15(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 4.5. The same column reads 3 at 10,000 ft and 5.62 at 20,000
                ' ft, so the steps on either side are 1.5 and 1.12.
                MilFuelIndex = WB15(14)
            End If
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' 15,001 to 19,999 ft, blending from WB15 up to WB20. At 16,000 ft x is 0.2, so 40,000
            ' lb gives 3.65 + (4.5 - 3.65) * 0.2 = 3.82.
            x = (CruiseAlt - 15000) / 5000
            ' This band runs from WB15 up to WB20. At 19,000 ft x is 0.8.
            If GrossWeight = 20 Then
                ' 20,000 lb at 19,000 ft gives 1.75 + (2.15 - 1.75) * 0.8 = 2.07.
                MilFuelIndex = WB15(0) + (WB20(0) - WB15(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB15(0), WB20(0), WB15(1), WB20(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB15(1) + (WB20(1) - WB15(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB15(1), WB20(1), WB15(2), WB20(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB15(2) + (WB20(2) - WB15(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB15(2), WB20(2), WB15(3), WB20(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB15(3) + (WB20(3) - WB15(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB15(3), WB20(3), WB15(4), WB20(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB15(4) + (WB20(4) - WB15(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB15(4), WB20(4), WB15(5), WB20(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB15(5) + (WB20(5) - WB15(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB15(5), WB20(5), WB15(6), WB20(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB15(6) + (WB20(6) - WB15(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB15(6), WB20(6), WB15(7), WB20(7), x)
            ElseIf GrossWeight = 34 Then
                ' 34,000 lb at 17,500 ft gives 3.05 + (3.75 - 3.05) * 0.5 = 3.4.
                MilFuelIndex = WB15(7) + (WB20(7) - WB15(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB15(7), WB20(7), WB15(8), WB20(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB15(8) + (WB20(8) - WB15(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB15(8), WB20(8), WB15(9), WB20(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB15(9) + (WB20(9) - WB15(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB15(9), WB20(9), WB15(10), WB20(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB15(10) + (WB20(10) - WB15(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB15(10), WB20(10), WB15(11), WB20(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB15(11) + (WB20(11) - WB15(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB15(11), WB20(11), WB15(12), WB20(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB15(12) + (WB20(12) - WB15(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB15(12), WB20(12), WB15(13), WB20(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB15(13) + (WB20(13) - WB15(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB15(13), WB20(13), WB15(14), WB20(14), x)
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at 18,000 ft: x is 0.6, giving 4.5 + (5.62 - 4.5) * 0.6 = 5.172.
                MilFuelIndex = WB15(14) + (WB20(14) - WB15(14)) * x
            End If
        ElseIf CruiseAlt = 20000 Then
            ' At exactly 20,000 ft WB20 is read on its own. For example, 35,000 lb gives 3.75 -
            ' (3.75 - 4) * 0.5 = 3.875.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 20,000 ft returns 2.15. The band below reaches 2.07 at
                ' 19,000 ft on its way here.
                MilFuelIndex = WB20(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB20(0) - (WB20(0) - WB20(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB20(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB20(1) - (WB20(1) - WB20(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB20(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB20(2) - (WB20(2) - WB20(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB20(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB20(3) - (WB20(3) - WB20(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB20(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB20(4) - (WB20(4) - WB20(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB20(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB20(5) - (WB20(5) - WB20(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB20(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB20(6) - (WB20(6) - WB20(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB20(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB20(7) - (WB20(7) - WB20(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB20(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB20(8) - (WB20(8) - WB20(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB20(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                ' At 39,000 lb, y is 0.5, giving 4.25 - (4.25 - 4.5) * 0.5 = 4.375.
                MilFuelIndex = WB20(9) - (WB20(9) - WB20(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB20(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB20(10) - (WB20(10) - WB20(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB20(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB20(11) - (WB20(11) - WB20(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB20(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB20(12) - (WB20(12) - WB20(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB20(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB20(13) - (WB20(13) - WB20(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 5.62. The band above starts from this value, and the band
                ' below ends at it.
                MilFuelIndex = WB20(14)
            End If
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' 20,001 to 24,999 ft, blending from WB20 up to WB25. At 22,500 ft x is 0.5, so 48,000
            ' lb gives 5.62 + (6.9 - 5.62) * 0.5 = 6.26.
            x = (CruiseAlt - 20000) / 5000
            ' This band runs from WB20 up to WB25. At 21,000 ft x is 0.2, and at 24,000 ft it is
            ' 0.8.
            If GrossWeight = 20 Then
                ' 20,000 lb at 24,000 ft gives 2.15 + (2.55 - 2.15) * 0.8 = 2.47.
                MilFuelIndex = WB20(0) + (WB25(0) - WB20(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB20(0), WB25(0), WB20(1), WB25(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB20(1) + (WB25(1) - WB20(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB20(1), WB25(1), WB20(2), WB25(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB20(2) + (WB25(2) - WB20(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB20(2), WB25(2), WB20(3), WB25(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB20(3) + (WB25(3) - WB20(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB20(3), WB25(3), WB20(4), WB25(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB20(4) + (WB25(4) - WB20(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB20(4), WB25(4), WB20(5), WB25(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB20(5) + (WB25(5) - WB20(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB20(5), WB25(5), WB20(6), WB25(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB20(6) + (WB25(6) - WB20(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB20(6), WB25(6), WB20(7), WB25(7), x)
            ElseIf GrossWeight = 34 Then
                ' 34,000 lb at 21,000 ft gives 3.75 + (4.5 - 3.75) * 0.2 = 3.9.
                MilFuelIndex = WB20(7) + (WB25(7) - WB20(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB20(7), WB25(7), WB20(8), WB25(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB20(8) + (WB25(8) - WB20(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB20(8), WB25(8), WB20(9), WB25(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB20(9) + (WB25(9) - WB20(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB20(9), WB25(9), WB20(10), WB25(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB20(10) + (WB25(10) - WB20(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB20(10), WB25(10), WB20(11), WB25(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB20(11) + (WB25(11) - WB20(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB20(11), WB25(11), WB20(12), WB25(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB20(12) + (WB25(12) - WB20(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB20(12), WB25(12), WB20(13), WB25(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB20(13) + (WB25(13) - WB20(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB20(13), WB25(13), WB20(14), WB25(14), x)
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = WB20(14) + (WB25(14) - WB20(14)) * x
            End If
        ElseIf CruiseAlt = 25000 Then
            ' At exactly 25,000 ft WB25 is read on its own. For example, 43,000 lb gives 5.8 -
            ' (5.8 - 6.15) * 0.5 = 5.975.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 25,000 ft returns 2.55.
                MilFuelIndex = WB25(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB25(0) - (WB25(0) - WB25(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB25(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB25(1) - (WB25(1) - WB25(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB25(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB25(2) - (WB25(2) - WB25(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB25(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB25(3) - (WB25(3) - WB25(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB25(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB25(4) - (WB25(4) - WB25(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB25(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB25(5) - (WB25(5) - WB25(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB25(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB25(6) - (WB25(6) - WB25(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB25(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                ' At 35,000 lb, y is 0.5, giving 4.5 - (4.5 - 4.8) * 0.5 = 4.65.
                MilFuelIndex = WB25(7) - (WB25(7) - WB25(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB25(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB25(8) - (WB25(8) - WB25(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB25(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB25(9) - (WB25(9) - WB25(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB25(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB25(10) - (WB25(10) - WB25(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB25(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB25(11) - (WB25(11) - WB25(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB25(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB25(12) - (WB25(12) - WB25(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB25(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB25(13) - (WB25(13) - WB25(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 6.9. It is 1.28 above the 20,000 ft value for this column.
                MilFuelIndex = WB25(14)
            End If
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' 25,001 to 29,999 ft, blending from WB25 up to WB30. At 27,000 ft x is 0.4, so 24,000
            ' lb gives 3.1 + (3.6 - 3.1) * 0.4 = 3.3.
            x = (CruiseAlt - 25000) / 5000
            ' This band runs from WB25 up to WB30. At 29,000 ft x is 0.8.
            If GrossWeight = 20 Then
                ' 20,000 lb at 29,000 ft gives 2.55 + (2.9 - 2.55) * 0.8 = 2.83.
                MilFuelIndex = WB25(0) + (WB30(0) - WB25(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB25(0), WB30(0), WB25(1), WB30(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB25(1) + (WB30(1) - WB25(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB25(1), WB30(1), WB25(2), WB30(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB25(2) + (WB30(2) - WB25(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB25(2), WB30(2), WB25(3), WB30(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB25(3) + (WB30(3) - WB25(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB25(3), WB30(3), WB25(4), WB30(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB25(4) + (WB30(4) - WB25(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB25(4), WB30(4), WB25(5), WB30(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB25(5) + (WB30(5) - WB25(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB25(5), WB30(5), WB25(6), WB30(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB25(6) + (WB30(6) - WB25(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB25(6), WB30(6), WB25(7), WB30(7), x)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB25(7) + (WB30(7) - WB25(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB25(7), WB30(7), WB25(8), WB30(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB25(8) + (WB30(8) - WB25(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB25(8), WB30(8), WB25(9), WB30(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB25(9) + (WB30(9) - WB25(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB25(9), WB30(9), WB25(10), WB30(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB25(10) + (WB30(10) - WB25(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB25(10), WB30(10), WB25(11), WB30(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB25(11) + (WB30(11) - WB25(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB25(11), WB30(11), WB25(12), WB30(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB25(12) + (WB30(12) - WB25(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB25(12), WB30(12), WB25(13), WB30(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB25(13) + (WB30(13) - WB25(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB25(13), WB30(13), WB25(14), WB30(14), x)
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at 27,500 ft gives 6.9 + (8.55 - 6.9) * 0.5 = 7.725.
                MilFuelIndex = WB25(14) + (WB30(14) - WB25(14)) * x
            End If
        ElseIf CruiseAlt = 30000 Then
            ' At exactly 30,000 ft WB30 is read on its own. For example, 47,000 lb gives 8 - (8 -
            ' 8.55) * 0.5 = 8.275.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 30,000 ft returns 2.9.
                MilFuelIndex = WB30(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB30(0) - (WB30(0) - WB30(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB30(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB30(1) - (WB30(1) - WB30(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB30(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB30(2) - (WB30(2) - WB30(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB30(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB30(3) - (WB30(3) - WB30(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB30(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB30(4) - (WB30(4) - WB30(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB30(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB30(5) - (WB30(5) - WB30(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB30(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB30(6) - (WB30(6) - WB30(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB30(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB30(7) - (WB30(7) - WB30(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB30(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB30(8) - (WB30(8) - WB30(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB30(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                ' At 39,000 lb, y is 0.5, giving 6.1 - (6.1 - 6.52) * 0.5 = 6.31.
                MilFuelIndex = WB30(9) - (WB30(9) - WB30(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB30(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB30(10) - (WB30(10) - WB30(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB30(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB30(11) - (WB30(11) - WB30(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB30(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB30(12) - (WB30(12) - WB30(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB30(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB30(13) - (WB30(13) - WB30(14)) * y
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = WB30(14)
            End If
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' 30,001 to 34,999 ft, blending from WB30 up to WB35. At 33,000 ft x is 0.6, so 46,000
            ' lb gives 8 + (11.4 - 8) * 0.6 = 10.04.
            x = (CruiseAlt - 30000) / 5000
            ' The gap between WB30 and WB35 widens sharply at the heavy end: 0.5 at 20,000 lb but
            ' 4.45 at 48,000 lb. The same change in x therefore moves heavy results about nine
            ' times as much as light ones.
            If GrossWeight = 20 Then
                ' 20,000 lb at 32,500 ft gives 2.9 + (3.4 - 2.9) * 0.5 = 3.15.
                MilFuelIndex = WB30(0) + (WB35(0) - WB30(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB30(0), WB35(0), WB30(1), WB35(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB30(1) + (WB35(1) - WB30(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB30(1), WB35(1), WB30(2), WB35(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB30(2) + (WB35(2) - WB30(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB30(2), WB35(2), WB30(3), WB35(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB30(3) + (WB35(3) - WB30(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB30(3), WB35(3), WB30(4), WB35(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB30(4) + (WB35(4) - WB30(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB30(4), WB35(4), WB30(5), WB35(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB30(5) + (WB35(5) - WB30(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB30(5), WB35(5), WB30(6), WB35(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB30(6) + (WB35(6) - WB30(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB30(6), WB35(6), WB30(7), WB35(7), x)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB30(7) + (WB35(7) - WB30(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB30(7), WB35(7), WB30(8), WB35(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB30(8) + (WB35(8) - WB30(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB30(8), WB35(8), WB30(9), WB35(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB30(9) + (WB35(9) - WB30(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB30(9), WB35(9), WB30(10), WB35(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB30(10) + (WB35(10) - WB30(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB30(10), WB35(10), WB30(11), WB35(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB30(11) + (WB35(11) - WB30(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB30(11), WB35(11), WB30(12), WB35(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB30(12) + (WB35(12) - WB30(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB30(12), WB35(12), WB30(13), WB35(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB30(13) + (WB35(13) - WB30(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB30(13), WB35(13), WB30(14), WB35(14), x)
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at 32,500 ft gives 8.55 + (13 - 8.55) * 0.5 = 10.775.
                MilFuelIndex = WB30(14) + (WB35(14) - WB30(14)) * x
            End If
        ElseIf CruiseAlt = 35000 Then
            ' At exactly 35,000 ft WB35 is read on its own. For example, 45,000 lb gives 9.9 -
            ' (9.9 - 11.4) * 0.5 = 10.65.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 35,000 ft returns 3.4.
                MilFuelIndex = WB35(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB35(0) - (WB35(0) - WB35(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB35(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB35(1) - (WB35(1) - WB35(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB35(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB35(2) - (WB35(2) - WB35(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB35(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB35(3) - (WB35(3) - WB35(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB35(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB35(4) - (WB35(4) - WB35(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB35(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB35(5) - (WB35(5) - WB35(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB35(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB35(6) - (WB35(6) - WB35(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB35(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB35(7) - (WB35(7) - WB35(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB35(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB35(8) - (WB35(8) - WB35(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB35(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB35(9) - (WB35(9) - WB35(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB35(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB35(10) - (WB35(10) - WB35(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB35(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                ' At 43,000 lb, y is 0.5, giving 8.95 - (8.95 - 9.9) * 0.5 = 9.425.
                MilFuelIndex = WB35(11) - (WB35(11) - WB35(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB35(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB35(12) - (WB35(12) - WB35(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB35(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB35(13) - (WB35(13) - WB35(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 13, the same as at 40,000 ft for this column.
                MilFuelIndex = WB35(14)
            End If
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' 35,001 to 39,999 ft, blending from WB35 up to WB40. At 37,500 ft x is 0.5, so 40,000
            ' lb gives 8.1 + (13 - 8.1) * 0.5 = 10.55. At 48,000 lb both rows hold 13, so the
            ' result stays 13 across the whole band.
            x = (CruiseAlt - 35000) / 5000
            ' This band runs from WB35 up to WB40. At 39,000 ft x is 0.8.
            If GrossWeight = 20 Then
                ' 20,000 lb at 39,000 ft gives 3.4 + (3.95 - 3.4) * 0.8 = 3.84.
                MilFuelIndex = WB35(0) + (WB40(0) - WB35(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB35(0), WB40(0), WB35(1), WB40(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB35(1) + (WB40(1) - WB35(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB35(1), WB40(1), WB35(2), WB40(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB35(2) + (WB40(2) - WB35(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB35(2), WB40(2), WB35(3), WB40(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB35(3) + (WB40(3) - WB35(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB35(3), WB40(3), WB35(4), WB40(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB35(4) + (WB40(4) - WB35(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB35(4), WB40(4), WB35(5), WB40(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB35(5) + (WB40(5) - WB35(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB35(5), WB40(5), WB35(6), WB40(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB35(6) + (WB40(6) - WB35(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB35(6), WB40(6), WB35(7), WB40(7), x)
            ElseIf GrossWeight = 34 Then
                ' 34,000 lb at 36,000 ft: x is 0.2, giving 6.3 + (8.3 - 6.3) * 0.2 = 6.7.
                MilFuelIndex = WB35(7) + (WB40(7) - WB35(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB35(7), WB40(7), WB35(8), WB40(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB35(8) + (WB40(8) - WB35(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB35(8), WB40(8), WB35(9), WB40(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB35(9) + (WB40(9) - WB35(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB35(9), WB40(9), WB35(10), WB40(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB35(10) + (WB40(10) - WB35(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB35(10), WB40(10), WB35(11), WB40(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB35(11) + (WB40(11) - WB35(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB35(11), WB40(11), WB35(12), WB40(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB35(12) + (WB40(12) - WB35(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB35(12), WB40(12), WB35(13), WB40(13), x)
            ElseIf GrossWeight = 46 Then
                ' 46,000 lb at 37,500 ft gives 11.4 + (13 - 11.4) * 0.5 = 12.2.
                MilFuelIndex = WB35(13) + (WB40(13) - WB35(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB35(13), WB40(13), WB35(14), WB40(14), x)
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = WB35(14) + (WB40(14) - WB35(14)) * x
            End If
        ElseIf CruiseAlt = 40000 Then
            ' At exactly 40,000 ft WB40 is read on its own. For example, 39,000 lb gives 11.3 -
            ' (11.3 - 13) * 0.5 = 12.15. From 40,000 lb up every weight reads 13, including 41,000
            ' lb, which blends 13 with 13.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 40,000 ft returns 3.95.
                MilFuelIndex = WB40(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB40(0) - (WB40(0) - WB40(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB40(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB40(1) - (WB40(1) - WB40(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB40(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB40(2) - (WB40(2) - WB40(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB40(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB40(3) - (WB40(3) - WB40(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB40(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB40(4) - (WB40(4) - WB40(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB40(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB40(5) - (WB40(5) - WB40(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB40(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB40(6) - (WB40(6) - WB40(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB40(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB40(7) - (WB40(7) - WB40(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB40(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                ' At 37,000 lb, y is 0.5, giving 9.65 - (9.65 - 11.3) * 0.5 = 10.475.
                MilFuelIndex = WB40(8) - (WB40(8) - WB40(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB40(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB40(9) - (WB40(9) - WB40(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB40(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB40(10) - (WB40(10) - WB40(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB40(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB40(11) - (WB40(11) - WB40(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB40(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB40(12) - (WB40(12) - WB40(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB40(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB40(13) - (WB40(13) - WB40(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 13. This is the highest altitude at which the column reaches
                ' 13, because the band above slopes down to 11.6.
                MilFuelIndex = WB40(14)
            End If
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' 40,001 to 44,999 ft, blending from WB40 up to WB45. At light weights the index rises
            ' with altitude: at 42,500 ft, 20,000 lb gives 3.95 + (4.58 - 3.95) * 0.5 = 4.265. At
            ' heavy weights the upper row is lower, so it drops instead: 48,000 lb gives 13 +
            ' (11.6 - 13) * 0.5 = 12.3.
            x = (CruiseAlt - 40000) / 5000
            ' This band runs from WB40 up to WB45. At 41,000 ft x is 0.2.
            If GrossWeight = 20 Then
                ' 20,000 lb at 41,000 ft gives 3.95 + (4.58 - 3.95) * 0.2 = 4.076.
                MilFuelIndex = WB40(0) + (WB45(0) - WB40(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB40(0), WB45(0), WB40(1), WB45(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB40(1) + (WB45(1) - WB40(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB40(1), WB45(1), WB40(2), WB45(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB40(2) + (WB45(2) - WB40(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB40(2), WB45(2), WB40(3), WB45(3), x)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB40(3) + (WB45(3) - WB40(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB40(3), WB45(3), WB40(4), WB45(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB40(4) + (WB45(4) - WB40(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB40(4), WB45(4), WB40(5), WB45(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB40(5) + (WB45(5) - WB40(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB40(5), WB45(5), WB40(6), WB45(6), x)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB40(6) + (WB45(6) - WB40(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB40(6), WB45(6), WB40(7), WB45(7), x)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB40(7) + (WB45(7) - WB40(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB40(7), WB45(7), WB40(8), WB45(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB40(8) + (WB45(8) - WB40(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB40(8), WB45(8), WB40(9), WB45(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB40(9) + (WB45(9) - WB40(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ' 39,000 lb at 42,000 ft passes 38, 2 and 39. Then come 11.3 and 11.6, then 13 and
                ' 11.6, and x = 0.4. The first pair rises with altitude while the second falls.
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB40(9), WB45(9), WB40(10), WB45(10), x)
            ElseIf GrossWeight = 40 Then
                ' 40,000 lb at 42,000 ft gives 13 + (11.6 - 13) * 0.4 = 12.44.
                MilFuelIndex = WB40(10) + (WB45(10) - WB40(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB40(10), WB45(10), WB40(11), WB45(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB40(11) + (WB45(11) - WB40(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB40(11), WB45(11), WB40(12), WB45(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB40(12) + (WB45(12) - WB40(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB40(12), WB45(12), WB40(13), WB45(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB40(13) + (WB45(13) - WB40(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB40(13), WB45(13), WB40(14), WB45(14), x)
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = WB40(14) + (WB45(14) - WB40(14)) * x
            End If
        ElseIf CruiseAlt = 45000 Then
            ' At exactly 45,000 ft WB45 is read on its own. For example, 31,000 lb gives 9.7 -
            ' (9.7 - 11.6) * 0.5 = 10.65, and every weight from 32,000 lb up reads 11.6.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 45,000 ft returns 4.58.
                MilFuelIndex = WB45(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                MilFuelIndex = WB45(0) - (WB45(0) - WB45(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB45(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB45(1) - (WB45(1) - WB45(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB45(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB45(2) - (WB45(2) - WB45(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB45(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB45(3) - (WB45(3) - WB45(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB45(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                ' At 29,000 lb, y is 0.5, giving 8 - (8 - 9.7) * 0.5 = 8.85.
                MilFuelIndex = WB45(4) - (WB45(4) - WB45(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB45(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB45(5) - (WB45(5) - WB45(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB45(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB45(6) - (WB45(6) - WB45(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB45(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB45(7) - (WB45(7) - WB45(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB45(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB45(8) - (WB45(8) - WB45(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB45(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB45(9) - (WB45(9) - WB45(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB45(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB45(10) - (WB45(10) - WB45(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB45(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB45(11) - (WB45(11) - WB45(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB45(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB45(12) - (WB45(12) - WB45(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB45(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB45(13) - (WB45(13) - WB45(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 11.6, which is 1.4 below the 13 returned for the same column
                ' at 40,000 ft.
                MilFuelIndex = WB45(14)
            End If
        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' 45,001 to 49,999 ft, blending from WB45 up to WB50. At 47,500 ft x is 0.5, so 20,000
            ' lb gives 4.58 + (5.62 - 4.58) * 0.5 = 5.1. By contrast, 36,000 lb gives 11.6 + (11.4
            ' - 11.6) * 0.5 = 11.5.
            x = (CruiseAlt - 45000) / 5000
            ' This band runs from WB45 up to WB50. At 49,000 ft x is 0.8.
            If GrossWeight = 20 Then
                ' 20,000 lb at 49,000 ft gives 4.58 + (5.62 - 4.58) * 0.8 = 5.412.
                MilFuelIndex = WB45(0) + (WB50(0) - WB45(0)) * x
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                MilFuelIndex = Interpolate(20, 2, GrossWeight, WB45(0), WB50(0), WB45(1), WB50(1), x)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB45(1) + (WB50(1) - WB45(1)) * x
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilFuelIndex = Interpolate(22, 2, GrossWeight, WB45(1), WB50(1), WB45(2), WB50(2), x)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB45(2) + (WB50(2) - WB45(2)) * x
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilFuelIndex = Interpolate(24, 2, GrossWeight, WB45(2), WB50(2), WB45(3), WB50(3), x)
            ElseIf GrossWeight = 26 Then
                ' 26,000 lb at 46,000 ft gives 6.8 + (11.4 - 6.8) * 0.2 = 7.72.
                MilFuelIndex = WB45(3) + (WB50(3) - WB45(3)) * x
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilFuelIndex = Interpolate(26, 2, GrossWeight, WB45(3), WB50(3), WB45(4), WB50(4), x)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB45(4) + (WB50(4) - WB45(4)) * x
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilFuelIndex = Interpolate(28, 2, GrossWeight, WB45(4), WB50(4), WB45(5), WB50(5), x)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB45(5) + (WB50(5) - WB45(5)) * x
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilFuelIndex = Interpolate(30, 2, GrossWeight, WB45(5), WB50(5), WB45(6), WB50(6), x)
            ElseIf GrossWeight = 32 Then
                ' 32,000 lb is the lightest column where the upper row is lower. Here 11.6 + (11.4
                ' - 11.6) * x falls from 11.6 toward 11.4. At 30,000 lb it still rises, from 9.7
                ' to 11.4.
                MilFuelIndex = WB45(6) + (WB50(6) - WB45(6)) * x
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ' 33,000 lb passes 32, 2 and 33, then the pair 11.6 and 11.4 twice. The two column
                ' pairs are therefore the same values.
                MilFuelIndex = Interpolate(32, 2, GrossWeight, WB45(6), WB50(6), WB45(7), WB50(7), x)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB45(7) + (WB50(7) - WB45(7)) * x
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilFuelIndex = Interpolate(34, 2, GrossWeight, WB45(7), WB50(7), WB45(8), WB50(8), x)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB45(8) + (WB50(8) - WB45(8)) * x
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilFuelIndex = Interpolate(36, 2, GrossWeight, WB45(8), WB50(8), WB45(9), WB50(9), x)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB45(9) + (WB50(9) - WB45(9)) * x
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilFuelIndex = Interpolate(38, 2, GrossWeight, WB45(9), WB50(9), WB45(10), WB50(10), x)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB45(10) + (WB50(10) - WB45(10)) * x
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilFuelIndex = Interpolate(40, 2, GrossWeight, WB45(10), WB50(10), WB45(11), WB50(11), x)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB45(11) + (WB50(11) - WB45(11)) * x
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilFuelIndex = Interpolate(42, 2, GrossWeight, WB45(11), WB50(11), WB45(12), WB50(12), x)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB45(12) + (WB50(12) - WB45(12)) * x
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilFuelIndex = Interpolate(44, 2, GrossWeight, WB45(12), WB50(12), WB45(13), WB50(13), x)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB45(13) + (WB50(13) - WB45(13)) * x
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilFuelIndex = Interpolate(46, 2, GrossWeight, WB45(13), WB50(13), WB45(14), WB50(14), x)
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb at 49,000 ft gives 11.6 + (11.4 - 11.6) * 0.8 = 11.44.
                MilFuelIndex = WB45(14) + (WB50(14) - WB45(14)) * x
            End If
        ElseIf CruiseAlt = 50000 Then
            ' 50,000 ft is the top row and the highest altitude that yields a chart value. For
            ' example, 23,000 lb gives 6.84 - (6.84 - 9) * 0.5 = 7.92, 25,000 lb gives 9 - (9 -
            ' 11.4) * 0.5 = 10.2, and 26,000 lb and up read 11.4.
            If GrossWeight = 20 Then
                ' 20,000 lb at exactly 50,000 ft returns 5.62.
                MilFuelIndex = WB50(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                y = (GrossWeight - 20) / 2
                ' At 21,000 lb, y is 0.5, giving 5.62 - (5.62 - 6.84) * 0.5 = 6.23.
                MilFuelIndex = WB50(0) - (WB50(0) - WB50(1)) * y
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = WB50(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                y = (GrossWeight - 22) / 2
                MilFuelIndex = WB50(1) - (WB50(1) - WB50(2)) * y
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = WB50(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                y = (GrossWeight - 24) / 2
                MilFuelIndex = WB50(2) - (WB50(2) - WB50(3)) * y
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = WB50(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                y = (GrossWeight - 26) / 2
                MilFuelIndex = WB50(3) - (WB50(3) - WB50(4)) * y
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = WB50(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                y = (GrossWeight - 28) / 2
                MilFuelIndex = WB50(4) - (WB50(4) - WB50(5)) * y
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = WB50(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                y = (GrossWeight - 30) / 2
                MilFuelIndex = WB50(5) - (WB50(5) - WB50(6)) * y
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = WB50(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                y = (GrossWeight - 32) / 2
                MilFuelIndex = WB50(6) - (WB50(6) - WB50(7)) * y
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = WB50(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                y = (GrossWeight - 34) / 2
                MilFuelIndex = WB50(7) - (WB50(7) - WB50(8)) * y
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = WB50(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                y = (GrossWeight - 36) / 2
                MilFuelIndex = WB50(8) - (WB50(8) - WB50(9)) * y
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = WB50(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                y = (GrossWeight - 38) / 2
                MilFuelIndex = WB50(9) - (WB50(9) - WB50(10)) * y
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = WB50(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                y = (GrossWeight - 40) / 2
                MilFuelIndex = WB50(10) - (WB50(10) - WB50(11)) * y
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = WB50(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                y = (GrossWeight - 42) / 2
                MilFuelIndex = WB50(11) - (WB50(11) - WB50(12)) * y
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = WB50(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                y = (GrossWeight - 44) / 2
                MilFuelIndex = WB50(12) - (WB50(12) - WB50(13)) * y
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = WB50(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                y = (GrossWeight - 46) / 2
                MilFuelIndex = WB50(13) - (WB50(13) - WB50(14)) * y
            ElseIf GrossWeight = 48 Then
                ' 48,000 lb returns 11.4. The same column reads 11.6 at 45,000 ft and 13 at 40,000
                ' ft.
                MilFuelIndex = WB50(14)
            End If
        Else
            ' Reached for negative altitudes and for anything above 50,000 ft. The caller gets the
            ' same 0 as for altitude 0 or for a weight rounding outside 20 to 48 thousand pounds,
            ' so a 0 result alone does not tell these cases apart.
            MilFuelIndex = 0
            ' An altitude of 50,001 ft lands here even though it is only 1 ft beyond the top row.
            ' So the result drops from values such as 11.4 straight to 0, with no taper.
            Exit Function
        End If
    End Function

End Class
