Partial Public Class clsGE129

    ''' <summary>Mil Climb Index</summary>
    Public Function MilClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double

        ' GrossWeight is passed ByVal, so overwriting it here leaves the caller's value in pounds.
        ' From this line on it holds thousands of pounds. The division gives a Double, and putting
        ' it back into an Integer rounds to the nearest whole number, with exact halves going to
        ' the even number. So 20,400 becomes 20, 20,500 becomes 20, 21,500 becomes 22, and 30,700
        ' becomes 31. Only results from 20 to 48 match a Case below. That means weights from
        ' 19,500 lb to 48,500 lb inclusive get an index, and every other weight, including zero
        ' and negative weights, returns 0.
        GrossWeight = GrossWeight / 1000

        ' pct has two meanings. In the branches between two altitudes it is the fraction of the
        ' way through the 5,000 ft band, from 0 up to but never reaching 1. In the branches at an
        ' exact altitude it is the fraction between two weight columns, and there it always comes
        ' out as 0.5.
        Dim pct As Double
        ' These eleven arrays form the chart. Each one is a row for one altitude: i1 is 0 ft, i2
        ' is 5,000 ft, and so on in 5,000 ft steps up to i11 at 50,000 ft. In general, row iN
        ' belongs to (N - 1) * 5,000 ft. A bound of 14 gives 15 elements, indexed 0 to 14. Index k
        ' is the column for 20 + 2k thousand lb, so index 0 is 20,000 lb, index 5 is 30,000 lb and
        ' index 14 is 48,000 lb. Odd thousands have no column of their own and are worked out from
        ' the two even columns on either side.
        Dim i1(14) As Double
        ' Each altitude row is its own one-dimensional local array, so every branch below has to
        ' name its lower and upper row by hand. A branch that paired the wrong two rows would
        ' still compile and run. The arrays are created and filled again on every call, so the
        ' function keeps no state between calls. Each call writes all 165 cells before it looks at
        ' CruiseAlt.
        Dim i2(14) As Double
        Dim i3(14) As Double
        Dim i4(14) As Double
        Dim i5(14) As Double
        Dim i6(14) As Double
        Dim i7(14) As Double
        Dim i8(14) As Double
        Dim i9(14) As Double
        Dim i10(14) As Double
        ' i11 is the highest row that any branch reads. The largest index used anywhere is 14,
        ' reached by Case 48 and as the upper column of Case 47, so every access stays inside the
        ' bounds of 0 to 14. A heavier column would need a larger bound on all eleven arrays and
        ' new Cases in all twenty weight Selects.
        Dim i11(14) As Double
        ' The start value of 0 is the result whenever no branch or Case assigns one. That covers
        ' weights outside 20 to 48 and altitudes outside 0 to 50,000 ft.
        Dim MilClimb As Double = 0

        ' The sea-level row is all zero. So in the band from 0 to 5,000 ft an even weight gives
        ' i2(k) * pct. For example, 30,000 lb at 2,500 ft gives 0.3 * 0.5 = 0.15.
        i1(0) = 0.0
        ' Because every sea-level cell is zero, the Interpolate calls in the 0 to 5,000 ft band
        ' receive 0.0 as both lower-altitude values. Only the 5,000 ft row supplies non-zero chart
        ' data there.
        i1(1) = 0.0
        i1(2) = 0.0
        i1(3) = 0.0
        i1(4) = 0.0
        i1(5) = 0.0
        i1(6) = 0.0
        i1(7) = 0.0
        i1(8) = 0.0
        i1(9) = 0.0
        i1(10) = 0.0
        i1(11) = 0.0
        i1(12) = 0.0
        i1(13) = 0.0
        i1(14) = 0.0
        ' The 5,000 ft row rises steadily with weight, from 0.2 at 20,000 lb to 0.53 at 48,000 lb.
        ' Every row above it also rises with weight until it levels off.
        i2(0) = 0.2
        i2(1) = 0.21
        i2(2) = 0.23
        i2(3) = 0.25
        i2(4) = 0.28
        ' Index 5 is the 30,000 lb column. Along this row the steps between columns are 0.01 to
        ' 0.03 per 2,000 lb. At exactly 5,000 ft, 31,000 lb therefore lands on (0.3 + 0.33) / 2 =
        ' 0.315.
        i2(5) = 0.3
        i2(6) = 0.33
        i2(7) = 0.35
        i2(8) = 0.38
        i2(9) = 0.4
        i2(10) = 0.43
        i2(11) = 0.45
        i2(12) = 0.48
        i2(13) = 0.5
        i2(14) = 0.53
        ' The 10,000 ft row rises by exactly 0.05 per column from index 3 (26,000 lb) to index 14.
        ' So at exactly 10,000 ft, any rounded weight w from 26 to 48 returns 0.5 + 0.025 * (w -
        ' 26). For example, 31 gives 0.625, the midpoint of 0.6 and 0.65.
        i3(0) = 0.39
        i3(1) = 0.41
        i3(2) = 0.45
        i3(3) = 0.5
        i3(4) = 0.55
        i3(5) = 0.6
        i3(6) = 0.65
        i3(7) = 0.7
        i3(8) = 0.75
        i3(9) = 0.8
        i3(10) = 0.85
        i3(11) = 0.9
        i3(12) = 0.95
        i3(13) = 1.0
        i3(14) = 1.05
        ' The 15,000 ft row is the upper row of the 10,000 to 15,000 ft band and the lower row of
        ' the next band up. For 30,000 lb at 12,500 ft the first band gives 0.6 + (1.0 - 0.6) *
        ' 0.5 = 0.8. At exactly 15,000 ft the same weight returns i4(5) = 1.0.
        i4(0) = 0.62
        i4(1) = 0.7
        i4(2) = 0.79
        i4(3) = 0.85
        i4(4) = 0.92
        i4(5) = 1.0
        i4(6) = 1.08
        i4(7) = 1.15
        i4(8) = 1.22
        i4(9) = 1.3
        i4(10) = 1.4
        i4(11) = 1.48
        i4(12) = 1.55
        i4(13) = 1.62
        i4(14) = 1.73
        ' In the 20,000 ft row, light weights change least with altitude. At index 0 the value
        ' climbs from 0.62 at 15,000 ft to 0.81 here, a rise of 0.19. At index 14 it climbs from
        ' 1.73 to 2.3, a rise of 0.57. A 48,000 lb result therefore moves three times as fast
        ' through the 15,000 to 20,000 ft band as a 20,000 lb result.
        i5(0) = 0.81
        i5(1) = 0.92
        i5(2) = 1.01
        i5(3) = 1.1
        i5(4) = 1.21
        i5(5) = 1.3
        i5(6) = 1.41
        i5(7) = 1.52
        i5(8) = 1.61
        i5(9) = 1.72
        i5(10) = 1.83
        i5(11) = 1.95
        i5(12) = 2.1
        i5(13) = 2.2
        i5(14) = 2.3
        ' This is the 25,000 ft row. At exactly 25,000 ft, 39,000 lb falls between index 9 (2.3)
        ' and index 10 (2.42) and returns their midpoint, 2.36.
        i6(0) = 1.1
        i6(1) = 1.2
        i6(2) = 1.32
        i6(3) = 1.45
        i6(4) = 1.59
        i6(5) = 1.72
        i6(6) = 1.85
        i6(7) = 2.0
        i6(8) = 2.12
        i6(9) = 2.3
        i6(10) = 2.42
        i6(11) = 2.6
        i6(12) = 2.78
        i6(13) = 2.95
        i6(14) = 3.1
        ' The 30,000 ft row is the upper row of the 25,000 to 30,000 ft band and the lower row of
        ' the 30,000 to 35,000 ft band. At exactly 30,000 ft, 45,000 lb returns the midpoint of
        ' 3.82 and 4.15, which is 3.985.
        i7(0) = 1.4
        i7(1) = 1.55
        i7(2) = 1.7
        i7(3) = 1.9
        i7(4) = 2.08
        i7(5) = 2.25
        i7(6) = 2.45
        i7(7) = 2.65
        i7(8) = 2.85
        i7(9) = 3.05
        i7(10) = 3.3
        i7(11) = 3.55
        i7(12) = 3.82
        i7(13) = 4.15
        i7(14) = 4.45
        ' The 35,000 ft row climbs faster at the heavy end. The last two columns, 44,000 lb and
        ' 46,000 lb, differ by 1.3, and 46,000 lb and 48,000 lb differ by 1.4. Interpolated
        ' results near the top of this row therefore change quickly with weight.
        i8(0) = 1.8
        i8(1) = 2.02
        i8(2) = 2.28
        i8(3) = 2.5
        i8(4) = 2.75
        i8(5) = 3.0
        i8(6) = 3.3
        i8(7) = 3.62
        i8(8) = 3.95
        i8(9) = 4.4
        i8(10) = 4.85
        i8(11) = 5.58
        i8(12) = 6.3
        i8(13) = 7.6
        i8(14) = 9.0
        ' The 40,000 ft row rises steeply before it levels off. The step from index 8 (36,000 lb,
        ' 7.5) to index 9 (38,000 lb, 9.0) is 1.5. So at exactly 40,000 ft, 37,000 lb returns (7.5
        ' + 9.0) / 2 = 8.25.
        i9(0) = 2.45
        i9(1) = 2.8
        i9(2) = 3.1
        i9(3) = 3.5
        i9(4) = 3.95
        i9(5) = 4.45
        i9(6) = 5.15
        i9(7) = 6.1
        i9(8) = 7.5
        i9(9) = 9.0
        ' From index 10 (40,000 lb) through index 14 this row holds one repeated value. Any weight
        ' from 40 to 48 thousand at exactly 40,000 ft, odd or even, returns 10.6.
        i9(10) = 10.6 'max lb Thrust
        i9(11) = 10.6 'max lb Thrust
        i9(12) = 10.6 'max lb Thrust
        i9(13) = 10.6 'max lb Thrust
        i9(14) = 10.6 'max lb Thrust
        ' From index 6 (32,000 lb) upward the 45,000 ft row stays at 10.1. Its level value is
        ' below the 10.6 that the 40,000 ft row reaches from index 10. So in the band from 40,000
        ' to 45,000 ft, weights from 40,000 lb up give results that fall as altitude rises.
        i10(0) = 3.45
        i10(1) = 4.0
        i10(2) = 4.65
        ' The steepest part of the 45,000 ft row lies between index 3 (26,000 lb, 5.7) and index 6
        ' (32,000 lb, 10.1). At exactly 45,000 ft, 29,000 lb returns (7.2 + 8.6) / 2 = 7.9.
        i10(3) = 5.7
        i10(4) = 7.2
        i10(5) = 8.6
        i10(6) = 10.1
        i10(7) = 10.1
        i10(8) = 10.1
        i10(9) = 10.1
        i10(10) = 10.1
        i10(11) = 10.1
        i10(12) = 10.1
        i10(13) = 10.1
        i10(14) = 10.1
        ' From index 3 (26,000 lb) upward the 50,000 ft row stays at 11.8. Every weight from 26 to
        ' 48 thousand at exactly 50,000 ft returns 11.8.
        i11(0) = 5.45
        ' The 50,000 ft row holds the largest values in the chart and reaches its level value of
        ' 11.8 within three columns. At exactly 50,000 ft, 21,000 lb returns (5.45 + 7.3) / 2 =
        ' 6.375.
        i11(1) = 7.3
        i11(2) = 9.5
        i11(3) = 11.8
        i11(4) = 11.8
        i11(5) = 11.8
        i11(6) = 11.8
        i11(7) = 11.8
        i11(8) = 11.8
        i11(9) = 11.8
        i11(10) = 11.8
        i11(11) = 11.8
        i11(12) = 11.8
        i11(13) = 11.8
        i11(14) = 11.8

        ' Altitudes are tested in ascending order. Each band test excludes both of its ends, so
        ' every exact multiple of 5,000 ft is handled only by its own equality branch and never by
        ' the band next to it. Sea level returns 0 before any weight check, so an out-of-range
        ' weight at 0 ft gives the same 0 as an in-range one.
        If CruiseAlt = 0 Then 'sea level
            ' Returning 0 here matches the band above at its lower end. With pct at 0 and row i1
            ' all zero, every even-weight formula in the 0 to 5,000 ft band would also give 0. So
            ' even weights move smoothly from 0 ft to 1 ft, where pct is only 0.0002.
            MilClimb = 0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then 'sea level to 5k
            ' CruiseAlt is an Integer, but / always divides in floating point, so pct keeps its
            ' fraction. For example, 2,500 ft gives 0.5 and 1,000 ft gives 0.2. Using \ here would
            ' make pct 0 for every altitude in the band.
            pct = (CruiseAlt - 0) / 5000

            ' This Select has no Case Else. A weight outside 20 to 48 leaves MilClimb at 0, and
            ' the same holds for every weight Select below.
            Select Case GrossWeight
                ' The Cases run from 20 to 48 one at a time. Even values read one column directly,
                ' and odd values go through Interpolate. No two Cases share a value, so their
                ' order does not change any result. A weight that had no Case would fall back to
                ' the 0 default.
                Case 20
                    ' For even weights, each band uses the same straight-line form, low + (high -
                    ' low) * pct, within one column. For 20,000 lb at 2,500 ft this is 0 + (0.2 -
                    ' 0) * 0.5 = 0.1.
                    MilClimb = i1(0) + (i2(0) - i1(0)) * pct
                Case 21
                    ' For odd weights, each band passes the lower even weight, the column spacing
                    ' of 2 and the weight to Interpolate. It then passes the lower and upper
                    ' altitude values for the column below, the same pair for the column above,
                    ' and the altitude fraction. The result therefore depends on four chart
                    ' values, not two. The first argument and the column indices must stay
                    ' matched, always the even weight just below with columns k and k + 1.
                    MilClimb = Interpolate(20, 2, GrossWeight, i1(0), i2(0), i1(1), i2(1), pct)
                ' Because exact halves round to even, Case 22 receives every gross weight from
                ' 21,500 lb to 22,500 lb inclusive. An odd Case such as 21 receives only the
                ' weights strictly between, from 20,501 lb to 21,499 lb. Each even column
                ' therefore covers 1,001 pounds and each odd one 999.
                Case 22
                    ' For 22,000 lb at 4,000 ft, pct is 0.8 and the result is 0 + (0.21 - 0) * 0.8
                    ' = 0.168.
                    MilClimb = i1(1) + (i2(1) - i1(1)) * pct
                Case 23
                    ' The GrossWeight that reaches Interpolate is the rounded value in thousands,
                    ' here 23. It is on the same scale as the 22 and the spacing of 2 passed
                    ' before it. The weight in pounds would lie far outside the 22 to 24 span
                    ' those two arguments describe.
                    MilClimb = Interpolate(22, 2, GrossWeight, i1(1), i2(1), i1(2), i2(2), pct)
                Case 24
                    MilClimb = i1(2) + (i2(2) - i1(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i1(2), i2(2), i1(3), i2(3), pct)
                Case 26
                    MilClimb = i1(3) + (i2(3) - i1(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i1(3), i2(3), i1(4), i2(4), pct)
                Case 28
                    MilClimb = i1(4) + (i2(4) - i1(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i1(4), i2(4), i1(5), i2(5), pct)
                Case 30
                    MilClimb = i1(5) + (i2(5) - i1(5)) * pct
                Case 31
                    ' For 31,000 lb at 2,500 ft, the call receives 30, 2 and 31. It then gets 0
                    ' and 0.3 for the 30,000 lb column, 0 and 0.33 for the 32,000 lb column, and
                    ' pct 0.5.
                    MilClimb = Interpolate(30, 2, GrossWeight, i1(5), i2(5), i1(6), i2(6), pct)
                Case 32
                    MilClimb = i1(6) + (i2(6) - i1(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i1(6), i2(6), i1(7), i2(7), pct)
                Case 34
                    MilClimb = i1(7) + (i2(7) - i1(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i1(7), i2(7), i1(8), i2(8), pct)
                Case 36
                    MilClimb = i1(8) + (i2(8) - i1(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i1(8), i2(8), i1(9), i2(9), pct)
                Case 38
                    MilClimb = i1(9) + (i2(9) - i1(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i1(9), i2(9), i1(10), i2(10), pct)
                Case 40
                    ' For 40,000 lb at 1,000 ft, pct is 0.2 and the result is 0 + (0.43 - 0) * 0.2
                    ' = 0.086.
                    MilClimb = i1(10) + (i2(10) - i1(10)) * pct
                Case 41
                    MilClimb = Interpolate(40, 2, GrossWeight, i1(10), i2(10), i1(11), i2(11), pct)
                Case 42
                    MilClimb = i1(11) + (i2(11) - i1(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i1(11), i2(11), i1(12), i2(12), pct)
                Case 44
                    MilClimb = i1(12) + (i2(12) - i1(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i1(12), i2(12), i1(13), i2(13), pct)
                Case 46
                    ' For 46,000 lb at 4,999 ft, pct is 0.9998 and the result is 0.5 * 0.9998 =
                    ' 0.4999. That is just under the 0.5 returned at exactly 5,000 ft, so the two
                    ' branches meet with no jump.
                    MilClimb = i1(13) + (i2(13) - i1(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i1(13), i2(13), i1(14), i2(14), pct)
                Case 48
                    ' 48,500 lb still rounds to 48 and reads column 14, giving 0.53 * 0.5 = 0.265
                    ' at 2,500 ft. 48,501 lb rounds to 49, misses every Case and returns 0, so one
                    ' extra pound drops the result to the default.
                    MilClimb = i1(14) + (i2(14) - i1(14)) * pct
            End Select
        ElseIf CruiseAlt = 5000 Then '5k
            ' At exactly 5,000 ft no altitude blending is needed. Even weights read row i2
            ' directly, and odd weights blend only between two columns of that row.
            Select Case GrossWeight
                Case 20
                    MilClimb = i2(0)
                Case 21
                    ' For every odd weight, the distance to the even column below is 1 and the
                    ' spacing is 2, so pct is always 0.5. The same holds for every odd Case in all
                    ' the exact-altitude branches.
                    pct = (GrossWeight - 20) / 2
                    ' a - (a - b) * pct is the same as a + (b - a) * pct. With pct at 0.5 it gives
                    ' the midpoint of the two columns, which are 0.2 and 0.21 here, giving 0.205.
                    ' The same form is used in every odd Case at an exact altitude.
                    MilClimb = i2(0) - (i2(0) - i2(1)) * pct
                Case 22
                    MilClimb = i2(1)
                Case 23
                    ' Nothing earlier in this branch sets pct, so even Cases never read it, and
                    ' each odd Case has to set it before its own formula. Without this assignment
                    ' pct would stay 0, and the odd weight would return the lower column, i2(1),
                    ' unchanged.
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i2(1) - (i2(1) - i2(2)) * pct
                Case 24
                    MilClimb = i2(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i2(2) - (i2(2) - i2(3)) * pct
                Case 26
                    MilClimb = i2(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i2(3) - (i2(3) - i2(4)) * pct
                Case 28
                    MilClimb = i2(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i2(4) - (i2(4) - i2(5)) * pct
                Case 30
                    ' 30,000 lb returns 0.3. So does 30,400 lb, because it also rounds to 30. At
                    ' an exact altitude the result changes with weight only when the weight
                    ' crosses a rounding boundary.
                    MilClimb = i2(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i2(5) - (i2(5) - i2(6)) * pct
                Case 32
                    MilClimb = i2(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i2(6) - (i2(6) - i2(7)) * pct
                Case 34
                    MilClimb = i2(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i2(7) - (i2(7) - i2(8)) * pct
                Case 36
                    MilClimb = i2(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i2(8) - (i2(8) - i2(9)) * pct
                Case 38
                    MilClimb = i2(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i2(9) - (i2(9) - i2(10)) * pct
                Case 40
                    MilClimb = i2(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i2(10) - (i2(10) - i2(11)) * pct
                Case 42
                    MilClimb = i2(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i2(11) - (i2(11) - i2(12)) * pct
                Case 44
                    MilClimb = i2(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i2(12) - (i2(12) - i2(13)) * pct
                Case 46
                    MilClimb = i2(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    ' For 47,000 lb this gives 0.5 - (0.5 - 0.53) * 0.5 = 0.515. The value in
                    ' brackets is negative wherever the row rises, and the minus sign in front
                    ' turns it into an increase over the lower column.
                    MilClimb = i2(13) - (i2(13) - i2(14)) * pct
                Case 48
                    MilClimb = i2(14)
            End Select
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then '5k-10k
            ' This band runs from 5,001 to 9,999 ft. At 5,001 ft, pct is 0.0002, so even weights
            ' start almost exactly on the 5,000 ft values and join up with the branch above.
            pct = (CruiseAlt - 5000) / 5000

            ' pct is set just above from CruiseAlt before any Case runs, so every Case in this
            ' Select uses the same altitude fraction. Each Case pairs row i2 as the lower altitude
            ' with row i3 as the upper.
            Select Case GrossWeight
                Case 20
                    ' For example, 20,000 lb at 7,500 ft gives pct 0.5, and 0.2 + (0.39 - 0.2) *
                    ' 0.5 = 0.295.
                    MilClimb = i2(0) + (i3(0) - i2(0)) * pct
                Case 21
                    ' For 21,000 lb at 7,500 ft, the call receives 20, 2 and 21. It then gets 0.2
                    ' and 0.39 for the 20,000 lb column, 0.21 and 0.41 for the 22,000 lb column,
                    ' and pct 0.5.
                    MilClimb = Interpolate(20, 2, GrossWeight, i2(0), i3(0), i2(1), i3(1), pct)
                Case 22
                    MilClimb = i2(1) + (i3(1) - i2(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i2(1), i3(1), i2(2), i3(2), pct)
                Case 24
                    MilClimb = i2(2) + (i3(2) - i2(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i2(2), i3(2), i2(3), i3(3), pct)
                Case 26
                    MilClimb = i2(3) + (i3(3) - i2(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i2(3), i3(3), i2(4), i3(4), pct)
                Case 28
                    ' For 28,000 lb at 6,000 ft, pct is 0.2 and the result is 0.28 + (0.55 - 0.28)
                    ' * 0.2 = 0.334.
                    MilClimb = i2(4) + (i3(4) - i2(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i2(4), i3(4), i2(5), i3(5), pct)
                Case 30
                    ' For example, 30,000 lb at 7,500 ft gives 0.3 + (0.6 - 0.3) * 0.5 = 0.45.
                    MilClimb = i2(5) + (i3(5) - i2(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i2(5), i3(5), i2(6), i3(6), pct)
                Case 32
                    MilClimb = i2(6) + (i3(6) - i2(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i2(6), i3(6), i2(7), i3(7), pct)
                Case 34
                    MilClimb = i2(7) + (i3(7) - i2(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i2(7), i3(7), i2(8), i3(8), pct)
                Case 36
                    MilClimb = i2(8) + (i3(8) - i2(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i2(8), i3(8), i2(9), i3(9), pct)
                Case 38
                    MilClimb = i2(9) + (i3(9) - i2(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i2(9), i3(9), i2(10), i3(10), pct)
                Case 40
                    MilClimb = i2(10) + (i3(10) - i2(10)) * pct
                Case 41
                    MilClimb = Interpolate(40, 2, GrossWeight, i2(10), i3(10), i2(11), i3(11), pct)
                Case 42
                    MilClimb = i2(11) + (i3(11) - i2(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i2(11), i3(11), i2(12), i3(12), pct)
                Case 44
                    MilClimb = i2(12) + (i3(12) - i2(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i2(12), i3(12), i2(13), i3(13), pct)
                Case 46
                    MilClimb = i2(13) + (i3(13) - i2(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i2(13), i3(13), i2(14), i3(14), pct)
                Case 48
                    ' For 48,000 lb at 9,000 ft, pct is 0.8 and the result is 0.53 + (1.05 - 0.53)
                    ' * 0.8 = 0.946. That is already close to the 1.05 returned at exactly 10,000
                    ' ft.
                    MilClimb = i2(14) + (i3(14) - i2(14)) * pct
            End Select
        ElseIf CruiseAlt = 10000 Then '10k
            ' At exactly 10,000 ft, even weights return row i3 as it stands. For example, 36,000
            ' lb returns 0.75.
            Select Case GrossWeight
                Case 20
                    ' At exactly 10,000 ft the lightest weight returns 0.39. In the band just
                    ' below, 9,999 ft gives pct 0.9998 and 0.2 + 0.19 * 0.9998, which is about
                    ' 0.39 as well.
                    MilClimb = i3(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    ' With pct at 0.5, 21,000 lb at 10,000 ft gives 0.39 - (0.39 - 0.41) * 0.5 =
                    ' 0.40.
                    MilClimb = i3(0) - (i3(0) - i3(1)) * pct
                Case 22
                    MilClimb = i3(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i3(1) - (i3(1) - i3(2)) * pct
                Case 24
                    MilClimb = i3(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i3(2) - (i3(2) - i3(3)) * pct
                Case 26
                    MilClimb = i3(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i3(3) - (i3(3) - i3(4)) * pct
                Case 28
                    MilClimb = i3(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i3(4) - (i3(4) - i3(5)) * pct
                Case 30
                    MilClimb = i3(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i3(5) - (i3(5) - i3(6)) * pct
                Case 32
                    MilClimb = i3(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i3(6) - (i3(6) - i3(7)) * pct
                Case 34
                    MilClimb = i3(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i3(7) - (i3(7) - i3(8)) * pct
                Case 36
                    MilClimb = i3(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i3(8) - (i3(8) - i3(9)) * pct
                Case 38
                    MilClimb = i3(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i3(9) - (i3(9) - i3(10)) * pct
                Case 40
                    MilClimb = i3(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i3(10) - (i3(10) - i3(11)) * pct
                Case 42
                    MilClimb = i3(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i3(11) - (i3(11) - i3(12)) * pct
                Case 44
                    MilClimb = i3(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i3(12) - (i3(12) - i3(13)) * pct
                Case 46
                    MilClimb = i3(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    ' For 47,000 lb this gives 1.0 - (1.0 - 1.05) * 0.5 = 1.025. That matches the
                    ' 0.5 + 0.025 * (47 - 26) pattern of this row.
                    MilClimb = i3(13) - (i3(13) - i3(14)) * pct
                Case 48
                    MilClimb = i3(14)
            End Select
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then '10k-15k
            ' For example, 12,000 ft gives (12,000 - 10,000) / 5,000 = 0.4.
            pct = (CruiseAlt - 10000) / 5000

            ' Each Case here pairs row i3 (10,000 ft) with row i4 (15,000 ft). For 25,000 lb at
            ' 12,000 ft, the Interpolate call receives 0.45 and 0.79 for the 24,000 lb column, 0.5
            ' and 0.85 for the 26,000 lb column, and pct 0.4.
            Select Case GrossWeight
                Case 20
                    ' For 20,000 lb at 14,000 ft, pct is 0.8 and the result is 0.39 + (0.62 -
                    ' 0.39) * 0.8 = 0.574.
                    MilClimb = i3(0) + (i4(0) - i3(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i3(0), i4(0), i3(1), i4(1), pct)
                Case 22
                    MilClimb = i3(1) + (i4(1) - i3(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i3(1), i4(1), i3(2), i4(2), pct)
                Case 24
                    ' For example, 24,000 lb at 12,000 ft gives 0.45 + (0.79 - 0.45) * 0.4 =
                    ' 0.586.
                    MilClimb = i3(2) + (i4(2) - i3(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i3(2), i4(2), i3(3), i4(3), pct)
                Case 26
                    MilClimb = i3(3) + (i4(3) - i3(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i3(3), i4(3), i3(4), i4(4), pct)
                Case 28
                    MilClimb = i3(4) + (i4(4) - i3(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i3(4), i4(4), i3(5), i4(5), pct)
                Case 30
                    MilClimb = i3(5) + (i4(5) - i3(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i3(5), i4(5), i3(6), i4(6), pct)
                Case 32
                    MilClimb = i3(6) + (i4(6) - i3(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i3(6), i4(6), i3(7), i4(7), pct)
                Case 34
                    MilClimb = i3(7) + (i4(7) - i3(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i3(7), i4(7), i3(8), i4(8), pct)
                Case 36
                    MilClimb = i3(8) + (i4(8) - i3(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i3(8), i4(8), i3(9), i4(9), pct)
                Case 38
                    MilClimb = i3(9) + (i4(9) - i3(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i3(9), i4(9), i3(10), i4(10), pct)
                Case 40
                    ' For 40,000 lb at 12,000 ft, the result is 0.85 + (1.4 - 0.85) * 0.4 = 1.07.
                    MilClimb = i3(10) + (i4(10) - i3(10)) * pct
                Case 41
                    MilClimb = Interpolate(40, 2, GrossWeight, i3(10), i4(10), i3(11), i4(11), pct)
                Case 42
                    MilClimb = i3(11) + (i4(11) - i3(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i3(11), i4(11), i3(12), i4(12), pct)
                Case 44
                    MilClimb = i3(12) + (i4(12) - i3(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i3(12), i4(12), i3(13), i4(13), pct)
                Case 46
                    MilClimb = i3(13) + (i4(13) - i3(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i3(13), i4(13), i3(14), i4(14), pct)
                Case 48
                    ' For 48,000 lb at 11,000 ft, pct is 0.2 and the result is 1.05 + (1.73 -
                    ' 1.05) * 0.2 = 1.186.
                    MilClimb = i3(14) + (i4(14) - i3(14)) * pct
            End Select
        ElseIf CruiseAlt = 15000 Then '15k
            ' At exactly 15,000 ft, values come only from row i4. For example, 48,000 lb returns
            ' 1.73.
            Select Case GrossWeight
                Case 20
                    MilClimb = i4(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    ' For 21,000 lb this gives 0.62 - (0.62 - 0.7) * 0.5 = 0.66.
                    MilClimb = i4(0) - (i4(0) - i4(1)) * pct
                Case 22
                    MilClimb = i4(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i4(1) - (i4(1) - i4(2)) * pct
                Case 24
                    MilClimb = i4(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i4(2) - (i4(2) - i4(3)) * pct
                Case 26
                    MilClimb = i4(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i4(3) - (i4(3) - i4(4)) * pct
                Case 28
                    MilClimb = i4(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i4(4) - (i4(4) - i4(5)) * pct
                Case 30
                    MilClimb = i4(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i4(5) - (i4(5) - i4(6)) * pct
                Case 32
                    MilClimb = i4(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i4(6) - (i4(6) - i4(7)) * pct
                Case 34
                    MilClimb = i4(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i4(7) - (i4(7) - i4(8)) * pct
                Case 36
                    MilClimb = i4(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i4(8) - (i4(8) - i4(9)) * pct
                Case 38
                    MilClimb = i4(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    ' For 39,000 lb this gives 1.3 - (1.3 - 1.4) * 0.5 = 1.35.
                    MilClimb = i4(9) - (i4(9) - i4(10)) * pct
                Case 40
                    MilClimb = i4(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i4(10) - (i4(10) - i4(11)) * pct
                Case 42
                    MilClimb = i4(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i4(11) - (i4(11) - i4(12)) * pct
                Case 44
                    MilClimb = i4(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i4(12) - (i4(12) - i4(13)) * pct
                Case 46
                    MilClimb = i4(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    MilClimb = i4(13) - (i4(13) - i4(14)) * pct
                Case 48
                    MilClimb = i4(14)
            End Select
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then ' 15k-20k
            ' For example, 17,500 ft gives pct 0.5.
            pct = (CruiseAlt - 15000) / 5000

            ' Each Case pairs row i4 (15,000 ft) as the lower altitude with row i5 (20,000 ft) as
            ' the upper. For 31,000 lb at 16,000 ft, the Interpolate call receives 1.0 and 1.3 for
            ' the 30,000 lb column, 1.08 and 1.41 for the 32,000 lb column, and pct 0.2.
            Select Case GrossWeight
                Case 20
                    ' For 20,000 lb at 17,500 ft, the result is 0.62 + (0.81 - 0.62) * 0.5 =
                    ' 0.715.
                    MilClimb = i4(0) + (i5(0) - i4(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i4(0), i5(0), i4(1), i5(1), pct)
                Case 22
                    MilClimb = i4(1) + (i5(1) - i4(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i4(1), i5(1), i4(2), i5(2), pct)
                Case 24
                    MilClimb = i4(2) + (i5(2) - i4(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i4(2), i5(2), i4(3), i5(3), pct)
                Case 26
                    MilClimb = i4(3) + (i5(3) - i4(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i4(3), i5(3), i4(4), i5(4), pct)
                Case 28
                    MilClimb = i4(4) + (i5(4) - i4(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i4(4), i5(4), i4(5), i5(5), pct)
                Case 30
                    MilClimb = i4(5) + (i5(5) - i4(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i4(5), i5(5), i4(6), i5(6), pct)
                Case 32
                    MilClimb = i4(6) + (i5(6) - i4(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i4(6), i5(6), i4(7), i5(7), pct)
                Case 34
                    MilClimb = i4(7) + (i5(7) - i4(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i4(7), i5(7), i4(8), i5(8), pct)
                Case 36
                    ' For 36,000 lb at 16,000 ft, pct is 0.2 and the result is 1.22 + (1.61 -
                    ' 1.22) * 0.2 = 1.298.
                    MilClimb = i4(8) + (i5(8) - i4(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i4(8), i5(8), i4(9), i5(9), pct)
                Case 38
                    MilClimb = i4(9) + (i5(9) - i4(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i4(9), i5(9), i4(10), i5(10), pct)
                Case 40
                    MilClimb = i4(10) + (i5(10) - i4(10)) * pct
                Case 41
                    MilClimb = Interpolate(40, 2, GrossWeight, i4(10), i5(10), i4(11), i5(11), pct)
                Case 42
                    MilClimb = i4(11) + (i5(11) - i4(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i4(11), i5(11), i4(12), i5(12), pct)
                Case 44
                    MilClimb = i4(12) + (i5(12) - i4(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i4(12), i5(12), i4(13), i5(13), pct)
                Case 46
                    MilClimb = i4(13) + (i5(13) - i4(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i4(13), i5(13), i4(14), i5(14), pct)
                Case 48
                    ' For example, 48,000 lb at 17,500 ft gives 1.73 + (2.3 - 1.73) * 0.5 = 2.015.
                    MilClimb = i4(14) + (i5(14) - i4(14)) * pct
            End Select
        ElseIf CruiseAlt = 20000 Then '20k
            ' At exactly 20,000 ft, values come only from row i5. For example, 30,000 lb returns
            ' 1.3.
            Select Case GrossWeight
                Case 20
                    MilClimb = i5(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    ' For 21,000 lb this gives 0.81 - (0.81 - 0.92) * 0.5 = 0.865.
                    MilClimb = i5(0) - (i5(0) - i5(1)) * pct
                Case 22
                    MilClimb = i5(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i5(1) - (i5(1) - i5(2)) * pct
                Case 24
                    MilClimb = i5(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i5(2) - (i5(2) - i5(3)) * pct
                Case 26
                    MilClimb = i5(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i5(3) - (i5(3) - i5(4)) * pct
                Case 28
                    MilClimb = i5(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i5(4) - (i5(4) - i5(5)) * pct
                Case 30
                    MilClimb = i5(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i5(5) - (i5(5) - i5(6)) * pct
                Case 32
                    MilClimb = i5(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i5(6) - (i5(6) - i5(7)) * pct
                Case 34
                    MilClimb = i5(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i5(7) - (i5(7) - i5(8)) * pct
                Case 36
                    MilClimb = i5(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i5(8) - (i5(8) - i5(9)) * pct
                Case 38
                    MilClimb = i5(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i5(9) - (i5(9) - i5(10)) * pct
                Case 40
                    MilClimb = i5(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i5(10) - (i5(10) - i5(11)) * pct
                Case 42
                    MilClimb = i5(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i5(11) - (i5(11) - i5(12)) * pct
                Case 44
                    MilClimb = i5(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    ' For 45,000 lb this gives 2.1 - (2.1 - 2.2) * 0.5 = 2.15.
                    MilClimb = i5(12) - (i5(12) - i5(13)) * pct
                Case 46
                    MilClimb = i5(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    MilClimb = i5(13) - (i5(13) - i5(14)) * pct
                Case 48
                    ' At exactly 20,000 ft, 48,000 lb returns 2.3. That is the upper end of the
                    ' 15,000 to 20,000 ft band for this column and the lower end of the next band.
                    MilClimb = i5(14)
            End Select
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then '20k-25k
            ' For example, 22,000 ft gives pct 0.4, and 24,999 ft gives 0.9998. pct never reaches
            ' 1 here, because 25,000 ft is handled by its own branch.
            pct = (CruiseAlt - 20000) / 5000

            ' Each Case pairs row i5 (20,000 ft) with row i6 (25,000 ft). For 47,000 lb at 22,000
            ' ft, the Interpolate call receives 2.2 and 2.95 for the 46,000 lb column, 2.3 and 3.1
            ' for the 48,000 lb column, and pct 0.4.
            Select Case GrossWeight
                Case 20
                    MilClimb = i5(0) + (i6(0) - i5(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i5(0), i6(0), i5(1), i6(1), pct)
                Case 22
                    MilClimb = i5(1) + (i6(1) - i5(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i5(1), i6(1), i5(2), i6(2), pct)
                Case 24
                    MilClimb = i5(2) + (i6(2) - i5(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i5(2), i6(2), i5(3), i6(3), pct)
                Case 26
                    MilClimb = i5(3) + (i6(3) - i5(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i5(3), i6(3), i5(4), i6(4), pct)
                Case 28
                    MilClimb = i5(4) + (i6(4) - i5(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i5(4), i6(4), i5(5), i6(5), pct)
                Case 30
                    ' For example, 30,000 lb at 22,000 ft gives 1.3 + (1.72 - 1.3) * 0.4 = 1.468.
                    MilClimb = i5(5) + (i6(5) - i5(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i5(5), i6(5), i5(6), i6(6), pct)
                Case 32
                    MilClimb = i5(6) + (i6(6) - i5(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i5(6), i6(6), i5(7), i6(7), pct)
                Case 34
                    MilClimb = i5(7) + (i6(7) - i5(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i5(7), i6(7), i5(8), i6(8), pct)
                Case 36
                    MilClimb = i5(8) + (i6(8) - i5(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i5(8), i6(8), i5(9), i6(9), pct)
                Case 38
                    MilClimb = i5(9) + (i6(9) - i5(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i5(9), i6(9), i5(10), i6(10), pct)
                Case 40
                    MilClimb = i5(10) + (i6(10) - i5(10)) * pct
                Case 41
                    MilClimb = Interpolate(40, 2, GrossWeight, i5(10), i6(10), i5(11), i6(11), pct)
                Case 42
                    MilClimb = i5(11) + (i6(11) - i5(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i5(11), i6(11), i5(12), i6(12), pct)
                Case 44
                    MilClimb = i5(12) + (i6(12) - i5(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i5(12), i6(12), i5(13), i6(13), pct)
                Case 46
                    MilClimb = i5(13) + (i6(13) - i5(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i5(13), i6(13), i5(14), i6(14), pct)
                Case 48
                    ' For 48,000 lb at 24,000 ft, pct is 0.8 and the result is 2.3 + (3.1 - 2.3) *
                    ' 0.8 = 2.94.
                    MilClimb = i5(14) + (i6(14) - i5(14)) * pct
            End Select
        ElseIf CruiseAlt = 25000 Then '25k
            ' At exactly 25,000 ft, values come only from row i6. For example, 38,000 lb returns
            ' 2.3.
            Select Case GrossWeight
                Case 20
                    MilClimb = i6(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    ' For 21,000 lb this gives 1.1 - (1.1 - 1.2) * 0.5 = 1.15.
                    MilClimb = i6(0) - (i6(0) - i6(1)) * pct
                Case 22
                    MilClimb = i6(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i6(1) - (i6(1) - i6(2)) * pct
                Case 24
                    MilClimb = i6(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i6(2) - (i6(2) - i6(3)) * pct
                Case 26
                    MilClimb = i6(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i6(3) - (i6(3) - i6(4)) * pct
                Case 28
                    MilClimb = i6(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i6(4) - (i6(4) - i6(5)) * pct
                Case 30
                    MilClimb = i6(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i6(5) - (i6(5) - i6(6)) * pct
                Case 32
                    MilClimb = i6(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i6(6) - (i6(6) - i6(7)) * pct
                Case 34
                    MilClimb = i6(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i6(7) - (i6(7) - i6(8)) * pct
                Case 36
                    MilClimb = i6(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i6(8) - (i6(8) - i6(9)) * pct
                Case 38
                    MilClimb = i6(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i6(9) - (i6(9) - i6(10)) * pct
                Case 40
                    MilClimb = i6(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i6(10) - (i6(10) - i6(11)) * pct
                Case 42
                    MilClimb = i6(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i6(11) - (i6(11) - i6(12)) * pct
                Case 44
                    MilClimb = i6(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i6(12) - (i6(12) - i6(13)) * pct
                Case 46
                    MilClimb = i6(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    MilClimb = i6(13) - (i6(13) - i6(14)) * pct
                Case 48
                    MilClimb = i6(14)
            End Select
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then '25k-30k
            ' For example, 27,500 ft gives pct 0.5.
            pct = (CruiseAlt - 25000) / 5000

            ' Each Case pairs row i6 (25,000 ft) with row i7 (30,000 ft). For 33,000 lb at 27,500
            ' ft, the Interpolate call receives 1.85 and 2.45 for the 32,000 lb column, 2.0 and
            ' 2.65 for the 34,000 lb column, and pct 0.5.
            Select Case GrossWeight
                Case 20
                    ' For 20,000 lb at 26,000 ft, pct is 0.2 and the result is 1.1 + (1.4 - 1.1) *
                    ' 0.2 = 1.16.
                    MilClimb = i6(0) + (i7(0) - i6(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i6(0), i7(0), i6(1), i7(1), pct)
                Case 22
                    MilClimb = i6(1) + (i7(1) - i6(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i6(1), i7(1), i6(2), i7(2), pct)
                Case 24
                    MilClimb = i6(2) + (i7(2) - i6(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i6(2), i7(2), i6(3), i7(3), pct)
                Case 26
                    MilClimb = i6(3) + (i7(3) - i6(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i6(3), i7(3), i6(4), i7(4), pct)
                Case 28
                    MilClimb = i6(4) + (i7(4) - i6(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i6(4), i7(4), i6(5), i7(5), pct)
                Case 30
                    ' For example, 30,000 lb at 27,500 ft gives 1.72 + (2.25 - 1.72) * 0.5 =
                    ' 1.985.
                    MilClimb = i6(5) + (i7(5) - i6(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i6(5), i7(5), i6(6), i7(6), pct)
                Case 32
                    MilClimb = i6(6) + (i7(6) - i6(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i6(6), i7(6), i6(7), i7(7), pct)
                Case 34
                    MilClimb = i6(7) + (i7(7) - i6(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i6(7), i7(7), i6(8), i7(8), pct)
                Case 36
                    MilClimb = i6(8) + (i7(8) - i6(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i6(8), i7(8), i6(9), i7(9), pct)
                Case 38
                    MilClimb = i6(9) + (i7(9) - i6(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i6(9), i7(9), i6(10), i7(10), pct)
                Case 40
                    MilClimb = i6(10) + (i7(10) - i6(10)) * pct
                Case 41
                    MilClimb = Interpolate(40, 2, GrossWeight, i6(10), i7(10), i6(11), i7(11), pct)
                Case 42
                    MilClimb = i6(11) + (i7(11) - i6(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i6(11), i7(11), i6(12), i7(12), pct)
                Case 44
                    MilClimb = i6(12) + (i7(12) - i6(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i6(12), i7(12), i6(13), i7(13), pct)
                Case 46
                    MilClimb = i6(13) + (i7(13) - i6(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i6(13), i7(13), i6(14), i7(14), pct)
                Case 48
                    ' For 48,000 lb at 29,000 ft, pct is 0.8 and the result is 3.1 + (4.45 - 3.1)
                    ' * 0.8 = 4.18.
                    MilClimb = i6(14) + (i7(14) - i6(14)) * pct
            End Select
        ElseIf CruiseAlt = 30000 Then '30k
            ' At exactly 30,000 ft, values come only from row i7. For example, 46,000 lb returns
            ' 4.15.
            Select Case GrossWeight
                Case 20
                    MilClimb = i7(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    MilClimb = i7(0) - (i7(0) - i7(1)) * pct
                Case 22
                    MilClimb = i7(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i7(1) - (i7(1) - i7(2)) * pct
                Case 24
                    MilClimb = i7(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i7(2) - (i7(2) - i7(3)) * pct
                Case 26
                    MilClimb = i7(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i7(3) - (i7(3) - i7(4)) * pct
                Case 28
                    MilClimb = i7(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i7(4) - (i7(4) - i7(5)) * pct
                Case 30
                    MilClimb = i7(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i7(5) - (i7(5) - i7(6)) * pct
                Case 32
                    MilClimb = i7(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    ' For 33,000 lb this gives 2.45 - (2.45 - 2.65) * 0.5 = 2.55.
                    MilClimb = i7(6) - (i7(6) - i7(7)) * pct
                Case 34
                    MilClimb = i7(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i7(7) - (i7(7) - i7(8)) * pct
                Case 36
                    MilClimb = i7(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i7(8) - (i7(8) - i7(9)) * pct
                Case 38
                    MilClimb = i7(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i7(9) - (i7(9) - i7(10)) * pct
                Case 40
                    MilClimb = i7(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i7(10) - (i7(10) - i7(11)) * pct
                Case 42
                    MilClimb = i7(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i7(11) - (i7(11) - i7(12)) * pct
                Case 44
                    MilClimb = i7(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i7(12) - (i7(12) - i7(13)) * pct
                Case 46
                    MilClimb = i7(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    MilClimb = i7(13) - (i7(13) - i7(14)) * pct
                Case 48
                    ' At exactly 30,000 ft, 48,000 lb returns 4.45. In the next band up, this
                    ' column more than doubles, reaching 9.0 at 35,000 ft.
                    MilClimb = i7(14)
            End Select
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then '30k-35k
            ' For example, 32,000 ft gives pct 0.4.
            pct = (CruiseAlt - 30000) / 5000

            ' Each Case pairs row i7 (30,000 ft) with row i8 (35,000 ft). For 47,000 lb at 34,000
            ' ft, the Interpolate call receives 4.15 and 7.6 for the 46,000 lb column, 4.45 and
            ' 9.0 for the 48,000 lb column, and pct 0.8.
            Select Case GrossWeight
                Case 20
                    MilClimb = i7(0) + (i8(0) - i7(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i7(0), i8(0), i7(1), i8(1), pct)
                Case 22
                    MilClimb = i7(1) + (i8(1) - i7(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i7(1), i8(1), i7(2), i8(2), pct)
                Case 24
                    MilClimb = i7(2) + (i8(2) - i7(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i7(2), i8(2), i7(3), i8(3), pct)
                Case 26
                    MilClimb = i7(3) + (i8(3) - i7(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i7(3), i8(3), i7(4), i8(4), pct)
                Case 28
                    MilClimb = i7(4) + (i8(4) - i7(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i7(4), i8(4), i7(5), i8(5), pct)
                Case 30
                    ' For 30,000 lb at 32,500 ft, the result is 2.25 + (3.0 - 2.25) * 0.5 = 2.625.
                    MilClimb = i7(5) + (i8(5) - i7(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i7(5), i8(5), i7(6), i8(6), pct)
                Case 32
                    MilClimb = i7(6) + (i8(6) - i7(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i7(6), i8(6), i7(7), i8(7), pct)
                Case 34
                    MilClimb = i7(7) + (i8(7) - i7(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i7(7), i8(7), i7(8), i8(8), pct)
                Case 36
                    MilClimb = i7(8) + (i8(8) - i7(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i7(8), i8(8), i7(9), i8(9), pct)
                Case 38
                    MilClimb = i7(9) + (i8(9) - i7(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i7(9), i8(9), i7(10), i8(10), pct)
                Case 40
                    MilClimb = i7(10) + (i8(10) - i7(10)) * pct
                Case 41
                    MilClimb = Interpolate(40, 2, GrossWeight, i7(10), i8(10), i7(11), i8(11), pct)
                Case 42
                    MilClimb = i7(11) + (i8(11) - i7(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i7(11), i8(11), i7(12), i8(12), pct)
                Case 44
                    MilClimb = i7(12) + (i8(12) - i7(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i7(12), i8(12), i7(13), i8(13), pct)
                Case 46
                    ' For example, 46,000 lb at 32,000 ft gives 4.15 + (7.6 - 4.15) * 0.4 = 5.53.
                    ' The gap between rows grows quickly at heavy weights, so a few hundred feet
                    ' matter more here than at light weights.
                    MilClimb = i7(13) + (i8(13) - i7(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i7(13), i8(13), i7(14), i8(14), pct)
                Case 48
                    ' For 48,000 lb at 34,000 ft, the result is 4.45 + (9.0 - 4.45) * 0.8 = 8.09.
                    MilClimb = i7(14) + (i8(14) - i7(14)) * pct
            End Select
        ElseIf CruiseAlt = 35000 Then '35k
            ' At exactly 35,000 ft, values come only from row i8. For example, 48,000 lb returns
            ' 9.0.
            Select Case GrossWeight
                Case 20
                    MilClimb = i8(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    MilClimb = i8(0) - (i8(0) - i8(1)) * pct
                Case 22
                    MilClimb = i8(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i8(1) - (i8(1) - i8(2)) * pct
                Case 24
                    MilClimb = i8(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i8(2) - (i8(2) - i8(3)) * pct
                Case 26
                    MilClimb = i8(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i8(3) - (i8(3) - i8(4)) * pct
                Case 28
                    MilClimb = i8(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i8(4) - (i8(4) - i8(5)) * pct
                Case 30
                    MilClimb = i8(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i8(5) - (i8(5) - i8(6)) * pct
                Case 32
                    MilClimb = i8(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i8(6) - (i8(6) - i8(7)) * pct
                Case 34
                    MilClimb = i8(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i8(7) - (i8(7) - i8(8)) * pct
                Case 36
                    MilClimb = i8(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i8(8) - (i8(8) - i8(9)) * pct
                Case 38
                    MilClimb = i8(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i8(9) - (i8(9) - i8(10)) * pct
                Case 40
                    MilClimb = i8(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i8(10) - (i8(10) - i8(11)) * pct
                Case 42
                    MilClimb = i8(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    ' For 43,000 lb this gives 5.58 - (5.58 - 6.3) * 0.5 = 5.94.
                    MilClimb = i8(11) - (i8(11) - i8(12)) * pct
                Case 44
                    MilClimb = i8(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i8(12) - (i8(12) - i8(13)) * pct
                Case 46
                    MilClimb = i8(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    ' For example, 47,000 lb at 35,000 ft gives 7.6 - (7.6 - 9.0) * 0.5 = 8.3.
                    MilClimb = i8(13) - (i8(13) - i8(14)) * pct
                Case 48
                    MilClimb = i8(14)
            End Select
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then '35k-40k
            ' For example, 37,500 ft gives pct 0.5.
            pct = (CruiseAlt - 35000) / 5000

            ' Each Case pairs row i8 (35,000 ft) with row i9 (40,000 ft). At the 40,000 lb column
            ' the two rows differ by 10.6 - 4.85 = 5.75, so the result for that weight more than
            ' doubles across this band.
            Select Case GrossWeight
                Case 20
                    ' For 20,000 lb at 36,000 ft, pct is 0.2 and the result is 1.8 + (2.45 - 1.8)
                    ' * 0.2 = 1.93.
                    MilClimb = i8(0) + (i9(0) - i8(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i8(0), i9(0), i8(1), i9(1), pct)
                Case 22
                    MilClimb = i8(1) + (i9(1) - i8(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i8(1), i9(1), i8(2), i9(2), pct)
                Case 24
                    MilClimb = i8(2) + (i9(2) - i8(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i8(2), i9(2), i8(3), i9(3), pct)
                Case 26
                    MilClimb = i8(3) + (i9(3) - i8(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i8(3), i9(3), i8(4), i9(4), pct)
                Case 28
                    MilClimb = i8(4) + (i9(4) - i8(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i8(4), i9(4), i8(5), i9(5), pct)
                Case 30
                    MilClimb = i8(5) + (i9(5) - i8(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i8(5), i9(5), i8(6), i9(6), pct)
                Case 32
                    MilClimb = i8(6) + (i9(6) - i8(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i8(6), i9(6), i8(7), i9(7), pct)
                Case 34
                    MilClimb = i8(7) + (i9(7) - i8(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i8(7), i9(7), i8(8), i9(8), pct)
                Case 36
                    MilClimb = i8(8) + (i9(8) - i8(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i8(8), i9(8), i8(9), i9(9), pct)
                Case 38
                    MilClimb = i8(9) + (i9(9) - i8(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i8(9), i9(9), i8(10), i9(10), pct)
                Case 40
                    ' For example, 40,000 lb at 37,500 ft gives 4.85 + (10.6 - 4.85) * 0.5 =
                    ' 7.725.
                    MilClimb = i8(10) + (i9(10) - i8(10)) * pct
                Case 41
                    ' For 41,000 lb at 37,500 ft, the call receives 4.85 and 10.6 for the 40,000
                    ' lb column, 5.58 and 10.6 for the 42,000 lb column, and pct 0.5. Both
                    ' upper-altitude values are the same because row i9 is level there.
                    MilClimb = Interpolate(40, 2, GrossWeight, i8(10), i9(10), i8(11), i9(11), pct)
                Case 42
                    MilClimb = i8(11) + (i9(11) - i8(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i8(11), i9(11), i8(12), i9(12), pct)
                Case 44
                    MilClimb = i8(12) + (i9(12) - i8(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i8(12), i9(12), i8(13), i9(13), pct)
                Case 46
                    MilClimb = i8(13) + (i9(13) - i8(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i8(13), i9(13), i8(14), i9(14), pct)
                Case 48
                    ' For 48,000 lb at 37,500 ft, the result is 9.0 + (10.6 - 9.0) * 0.5 = 9.8.
                    MilClimb = i8(14) + (i9(14) - i8(14)) * pct
            End Select
        ElseIf CruiseAlt = 40000 Then '40k
            ' At exactly 40,000 ft, values come only from row i9. Because that row is level from
            ' index 10 on, the odd weights 41 to 47 come out as (10.6 + 10.6) / 2 = 10.6 as well.
            Select Case GrossWeight
                Case 20
                    MilClimb = i9(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    MilClimb = i9(0) - (i9(0) - i9(1)) * pct
                Case 22
                    MilClimb = i9(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i9(1) - (i9(1) - i9(2)) * pct
                Case 24
                    MilClimb = i9(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i9(2) - (i9(2) - i9(3)) * pct
                Case 26
                    MilClimb = i9(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i9(3) - (i9(3) - i9(4)) * pct
                Case 28
                    MilClimb = i9(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i9(4) - (i9(4) - i9(5)) * pct
                Case 30
                    MilClimb = i9(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i9(5) - (i9(5) - i9(6)) * pct
                Case 32
                    MilClimb = i9(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i9(6) - (i9(6) - i9(7)) * pct
                Case 34
                    MilClimb = i9(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i9(7) - (i9(7) - i9(8)) * pct
                Case 36
                    MilClimb = i9(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i9(8) - (i9(8) - i9(9)) * pct
                Case 38
                    MilClimb = i9(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    ' For 39,000 lb this gives 9.0 - (9.0 - 10.6) * 0.5 = 9.8. This is the last
                    ' odd weight at this altitude whose two columns differ.
                    MilClimb = i9(9) - (i9(9) - i9(10)) * pct
                Case 40
                    MilClimb = i9(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i9(10) - (i9(10) - i9(11)) * pct
                Case 42
                    MilClimb = i9(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i9(11) - (i9(11) - i9(12)) * pct
                Case 44
                    MilClimb = i9(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i9(12) - (i9(12) - i9(13)) * pct
                Case 46
                    MilClimb = i9(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    MilClimb = i9(13) - (i9(13) - i9(14)) * pct
                Case 48
                    MilClimb = i9(14)
            End Select
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then '40k-45k
            ' For example, 42,500 ft gives pct 0.5.
            pct = (CruiseAlt - 40000) / 5000

            ' Each Case pairs row i9 (40,000 ft) with row i10 (45,000 ft). Columns 0 to 9 rise
            ' across this band, and columns 10 to 14 fall. Case 39 therefore mixes one rising and
            ' one falling column: its call receives 9.0 and 10.1 for the 38,000 lb column and 10.6
            ' and 10.1 for the 40,000 lb column.
            Select Case GrossWeight
                Case 20
                    ' For 20,000 lb at 42,500 ft, the result is 2.45 + (3.45 - 2.45) * 0.5 = 2.95.
                    MilClimb = i9(0) + (i10(0) - i9(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i9(0), i10(0), i9(1), i10(1), pct)
                Case 22
                    MilClimb = i9(1) + (i10(1) - i9(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i9(1), i10(1), i9(2), i10(2), pct)
                Case 24
                    MilClimb = i9(2) + (i10(2) - i9(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i9(2), i10(2), i9(3), i10(3), pct)
                Case 26
                    MilClimb = i9(3) + (i10(3) - i9(3)) * pct
                Case 27
                    MilClimb = Interpolate(26, 2, GrossWeight, i9(3), i10(3), i9(4), i10(4), pct)
                Case 28
                    MilClimb = i9(4) + (i10(4) - i9(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i9(4), i10(4), i9(5), i10(5), pct)
                Case 30
                    ' For 30,000 lb at 41,000 ft, pct is 0.2 and the result is 4.45 + (8.6 - 4.45)
                    ' * 0.2 = 5.28.
                    MilClimb = i9(5) + (i10(5) - i9(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i9(5), i10(5), i9(6), i10(6), pct)
                Case 32
                    MilClimb = i9(6) + (i10(6) - i9(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i9(6), i10(6), i9(7), i10(7), pct)
                Case 34
                    MilClimb = i9(7) + (i10(7) - i9(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i9(7), i10(7), i9(8), i10(8), pct)
                Case 36
                    MilClimb = i9(8) + (i10(8) - i9(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i9(8), i10(8), i9(9), i10(9), pct)
                Case 38
                    ' For 38,000 lb at 42,500 ft, the result is 9.0 + (10.1 - 9.0) * 0.5 = 9.55.
                    ' It rises with altitude, while the 40,000 lb column next to it falls.
                    MilClimb = i9(9) + (i10(9) - i9(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i9(9), i10(9), i9(10), i10(10), pct)
                Case 40
                    ' For example, 40,000 lb at 42,500 ft gives 10.6 + (10.1 - 10.6) * 0.5 =
                    ' 10.35. The row above is lower than the row below from this column on, so the
                    ' result falls as pct grows.
                    MilClimb = i9(10) + (i10(10) - i9(10)) * pct
                Case 41
                    ' From here to Case 47, every call in this band receives 10.6 for both
                    ' lower-altitude values and 10.1 for both upper-altitude values. Only pct
                    ' differs between altitudes.
                    MilClimb = Interpolate(40, 2, GrossWeight, i9(10), i10(10), i9(11), i10(11), pct)
                Case 42
                    MilClimb = i9(11) + (i10(11) - i9(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i9(11), i10(11), i9(12), i10(12), pct)
                Case 44
                    MilClimb = i9(12) + (i10(12) - i9(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i9(12), i10(12), i9(13), i10(13), pct)
                Case 46
                    MilClimb = i9(13) + (i10(13) - i9(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i9(13), i10(13), i9(14), i10(14), pct)
                Case 48
                    MilClimb = i9(14) + (i10(14) - i9(14)) * pct
            End Select
        ElseIf CruiseAlt = 45000 Then '45k
            ' At exactly 45,000 ft, values come only from row i10. Every weight from 32 to 48
            ' thousand, odd or even, returns 10.1.
            Select Case GrossWeight
                Case 20
                    MilClimb = i10(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    ' For 21,000 lb this gives 3.45 - (3.45 - 4.0) * 0.5 = 3.725.
                    MilClimb = i10(0) - (i10(0) - i10(1)) * pct
                Case 22
                    MilClimb = i10(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i10(1) - (i10(1) - i10(2)) * pct
                Case 24
                    MilClimb = i10(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    MilClimb = i10(2) - (i10(2) - i10(3)) * pct
                Case 26
                    MilClimb = i10(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i10(3) - (i10(3) - i10(4)) * pct
                Case 28
                    MilClimb = i10(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i10(4) - (i10(4) - i10(5)) * pct
                Case 30
                    MilClimb = i10(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    ' For 31,000 lb this gives 8.6 - (8.6 - 10.1) * 0.5 = 9.35. This is the last
                    ' odd weight at this altitude whose two columns differ.
                    MilClimb = i10(5) - (i10(5) - i10(6)) * pct
                Case 32
                    MilClimb = i10(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i10(6) - (i10(6) - i10(7)) * pct
                Case 34
                    MilClimb = i10(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i10(7) - (i10(7) - i10(8)) * pct
                Case 36
                    MilClimb = i10(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i10(8) - (i10(8) - i10(9)) * pct
                Case 38
                    MilClimb = i10(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i10(9) - (i10(9) - i10(10)) * pct
                Case 40
                    MilClimb = i10(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i10(10) - (i10(10) - i10(11)) * pct
                Case 42
                    MilClimb = i10(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i10(11) - (i10(11) - i10(12)) * pct
                Case 44
                    MilClimb = i10(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i10(12) - (i10(12) - i10(13)) * pct
                Case 46
                    MilClimb = i10(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    MilClimb = i10(13) - (i10(13) - i10(14)) * pct
                Case 48
                    MilClimb = i10(14)
            End Select
        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then '45k-50k
            ' For example, 47,500 ft gives pct 0.5.
            pct = (CruiseAlt - 45000) / 5000

            ' Each Case pairs row i10 (45,000 ft) with row i11 (50,000 ft). At index 3 (26,000 lb)
            ' the rows differ by 11.8 - 5.7 = 6.1, which is the widest gap between neighbouring
            ' rows anywhere in the chart. The result for that weight more than doubles across this
            ' band.
            Select Case GrossWeight
                Case 20
                    ' For 20,000 lb at 47,500 ft, the result is 3.45 + (5.45 - 3.45) * 0.5 = 4.45.
                    MilClimb = i10(0) + (i11(0) - i10(0)) * pct
                Case 21
                    MilClimb = Interpolate(20, 2, GrossWeight, i10(0), i11(0), i10(1), i11(1), pct)
                Case 22
                    MilClimb = i10(1) + (i11(1) - i10(1)) * pct
                Case 23
                    MilClimb = Interpolate(22, 2, GrossWeight, i10(1), i11(1), i10(2), i11(2), pct)
                Case 24
                    MilClimb = i10(2) + (i11(2) - i10(2)) * pct
                Case 25
                    MilClimb = Interpolate(24, 2, GrossWeight, i10(2), i11(2), i10(3), i11(3), pct)
                Case 26
                    ' For 26,000 lb at 46,000 ft, pct is 0.2 and the result is 5.7 + (11.8 - 5.7)
                    ' * 0.2 = 6.92.
                    MilClimb = i10(3) + (i11(3) - i10(3)) * pct
                Case 27
                    ' For 27,000 lb the call receives 5.7 and 11.8 for the 26,000 lb column and
                    ' 7.2 and 11.8 for the 28,000 lb column. Both upper-altitude values are the
                    ' same, because row i11 is already level from index 3.
                    MilClimb = Interpolate(26, 2, GrossWeight, i10(3), i11(3), i10(4), i11(4), pct)
                Case 28
                    MilClimb = i10(4) + (i11(4) - i10(4)) * pct
                Case 29
                    MilClimb = Interpolate(28, 2, GrossWeight, i10(4), i11(4), i10(5), i11(5), pct)
                Case 30
                    MilClimb = i10(5) + (i11(5) - i10(5)) * pct
                Case 31
                    MilClimb = Interpolate(30, 2, GrossWeight, i10(5), i11(5), i10(6), i11(6), pct)
                Case 32
                    MilClimb = i10(6) + (i11(6) - i10(6)) * pct
                Case 33
                    MilClimb = Interpolate(32, 2, GrossWeight, i10(6), i11(6), i10(7), i11(7), pct)
                Case 34
                    MilClimb = i10(7) + (i11(7) - i10(7)) * pct
                Case 35
                    MilClimb = Interpolate(34, 2, GrossWeight, i10(7), i11(7), i10(8), i11(8), pct)
                Case 36
                    MilClimb = i10(8) + (i11(8) - i10(8)) * pct
                Case 37
                    MilClimb = Interpolate(36, 2, GrossWeight, i10(8), i11(8), i10(9), i11(9), pct)
                Case 38
                    MilClimb = i10(9) + (i11(9) - i10(9)) * pct
                Case 39
                    MilClimb = Interpolate(38, 2, GrossWeight, i10(9), i11(9), i10(10), i11(10), pct)
                Case 40
                    ' For example, 40,000 lb at 47,500 ft gives 10.1 + (11.8 - 10.1) * 0.5 =
                    ' 10.95. From 32,000 lb upward both rows are level, so every even weight in
                    ' that range gives this same value at a given altitude.
                    MilClimb = i10(10) + (i11(10) - i10(10)) * pct
                Case 41
                    ' From here to Case 47, every call in this band receives 10.1 for both
                    ' lower-altitude values and 11.8 for both upper-altitude values. Only pct
                    ' differs between altitudes.
                    MilClimb = Interpolate(40, 2, GrossWeight, i10(10), i11(10), i10(11), i11(11), pct)
                Case 42
                    MilClimb = i10(11) + (i11(11) - i10(11)) * pct
                Case 43
                    MilClimb = Interpolate(42, 2, GrossWeight, i10(11), i11(11), i10(12), i11(12), pct)
                Case 44
                    MilClimb = i10(12) + (i11(12) - i10(12)) * pct
                Case 45
                    MilClimb = Interpolate(44, 2, GrossWeight, i10(12), i11(12), i10(13), i11(13), pct)
                Case 46
                    MilClimb = i10(13) + (i11(13) - i10(13)) * pct
                Case 47
                    MilClimb = Interpolate(46, 2, GrossWeight, i10(13), i11(13), i10(14), i11(14), pct)
                Case 48
                    MilClimb = i10(14) + (i11(14) - i10(14)) * pct
            End Select
        ElseIf CruiseAlt = 50000 Then '50k
            ' 50,000 ft is the top row of the chart. Any altitude above it skips this branch and
            ' lands in the Else.
            Select Case GrossWeight
                Case 20
                    ' At exactly 50,000 ft the lightest weight returns 5.45, the lowest value in
                    ' the top row.
                    MilClimb = i11(0)
                Case 21
                    pct = (GrossWeight - 20) / 2
                    MilClimb = i11(0) - (i11(0) - i11(1)) * pct
                Case 22
                    MilClimb = i11(1)
                Case 23
                    pct = (GrossWeight - 22) / 2
                    MilClimb = i11(1) - (i11(1) - i11(2)) * pct
                Case 24
                    MilClimb = i11(2)
                Case 25
                    pct = (GrossWeight - 24) / 2
                    ' For 25,000 lb this gives 9.5 - (9.5 - 11.8) * 0.5 = 10.65, the last odd
                    ' weight in this row whose two columns differ.
                    MilClimb = i11(2) - (i11(2) - i11(3)) * pct
                Case 26
                    MilClimb = i11(3)
                Case 27
                    pct = (GrossWeight - 26) / 2
                    MilClimb = i11(3) - (i11(3) - i11(4)) * pct
                Case 28
                    MilClimb = i11(4)
                Case 29
                    pct = (GrossWeight - 28) / 2
                    MilClimb = i11(4) - (i11(4) - i11(5)) * pct
                Case 30
                    MilClimb = i11(5)
                Case 31
                    pct = (GrossWeight - 30) / 2
                    MilClimb = i11(5) - (i11(5) - i11(6)) * pct
                Case 32
                    MilClimb = i11(6)
                Case 33
                    pct = (GrossWeight - 32) / 2
                    MilClimb = i11(6) - (i11(6) - i11(7)) * pct
                Case 34
                    MilClimb = i11(7)
                Case 35
                    pct = (GrossWeight - 34) / 2
                    MilClimb = i11(7) - (i11(7) - i11(8)) * pct
                Case 36
                    MilClimb = i11(8)
                Case 37
                    pct = (GrossWeight - 36) / 2
                    MilClimb = i11(8) - (i11(8) - i11(9)) * pct
                Case 38
                    MilClimb = i11(9)
                Case 39
                    pct = (GrossWeight - 38) / 2
                    MilClimb = i11(9) - (i11(9) - i11(10)) * pct
                Case 40
                    MilClimb = i11(10)
                Case 41
                    pct = (GrossWeight - 40) / 2
                    MilClimb = i11(10) - (i11(10) - i11(11)) * pct
                Case 42
                    MilClimb = i11(11)
                Case 43
                    pct = (GrossWeight - 42) / 2
                    MilClimb = i11(11) - (i11(11) - i11(12)) * pct
                Case 44
                    MilClimb = i11(12)
                Case 45
                    pct = (GrossWeight - 44) / 2
                    MilClimb = i11(12) - (i11(12) - i11(13)) * pct
                Case 46
                    MilClimb = i11(13)
                Case 47
                    pct = (GrossWeight - 46) / 2
                    MilClimb = i11(13) - (i11(13) - i11(14)) * pct
                Case 48
                    ' 11.8 is the largest value in the chart. Every direct read and every
                    ' exact-altitude midpoint stays between its two cells, so those paths never
                    ' return more than 11.8.
                    MilClimb = i11(14)
            End Select
        Else
            ' This branch catches negative altitudes and every altitude above 50,000 ft. It
            ' returns the same 0 as sea level and as an unmatched weight, so the returned value
            ' alone cannot tell these cases apart.
            MilClimb = 0
        End If

        ' The value is never clamped or rounded, so the caller receives the interpolated Double
        ' exactly as computed, for example 0.586 or 2.015.
        Return MilClimb

    End Function

End Class
