Imports System.Math
Imports System.Runtime.InteropServices

Partial Public Class clsGE129

    ''' <summary>
    ''' Returns an afterburner fuel index for a gross weight in pounds and a cruise altitude in
    ''' feet. The lookup table has eleven altitude rows, 0 to 50000 ft in 5000-ft steps. Each row
    ''' has fifteen weight columns, 20000 to 48000 lb in 2000-lb steps. At an exact table altitude,
    ''' a table weight is read directly and an odd weight is the midpoint of its two neighbours.
    ''' Between two altitude rows, a table weight blends the two rows by the altitude fraction, and
    ''' an odd weight passes all four surrounding entries to Interpolate. Any weight or altitude
    ''' outside the table returns 0, not an error and not the nearest edge value.
    ''' </summary>
    Public Function ABFuelIndex(GrossWeight As Integer, _
                                CruiseAlt As Integer) As Double
        ' Temp_Alt holds how far the altitude lies through the current 5000-ft band. It is
        ' strictly between 0 and 1, because both ends of each band are handled by their own
        ' equality branches. For example, 5001 ft gives 0.0002 and 9999 ft gives 0.9998.
        Dim Temp_Alt As Double, HPA() As Double, OATLT() As Double
        ' Each table row is a local array that is rebuilt and refilled on every call. No values
        ' carry over from one call to the next, and two calls never share any state. The rows are
        ' written once, before the altitude tests, and after that they are only read. No branch
        ' writes to a row.
        Dim OAT2() As Double, OAT10() As Double, OAT20() As Double, OAT30() As Double, OAT35() As Double
        ' ALT_Multiplier is set only in the exact-altitude blocks, where it holds the fraction
        ' between two weight columns.
        Dim OAT40() As Double, OAT45() As Double, OAT50() As Double, ALT_Multiplier As Double
        ' The number in a row's name is not the altitude at which the branches read it. OAT60, for
        ' example, is read only in the 45000 to 50000 ft band and at exactly 50000 ft. To trace a
        ' result, follow which rows a branch reads, not what the rows are called.
        Dim OAT60() As Double

        ' The weight arrives in pounds and is cut to whole thousands here, so every later test
        ' compares against 20 to 48. CInt rounds halves to the even neighbour: 20600 and 21400
        ' both become 21, 20500 becomes 20, and 21500 becomes 22. The lowest weight that still
        ' lands in the table is 19500, because 19.5 rounds to 20. The highest is 48500, because
        ' 48.5 rounds to 48. 19499 gives 19 and 48501 gives 49; both fall through every weight
        ' test and the result stays 0. The parameter is passed by value, so overwriting it does
        ' not change the caller's variable.
        GrossWeight = CInt(GrossWeight / 1000.0)
        ' Every row has 15 entries, and index i holds the value for a gross weight of 20 + 2 * i
        ' thousand pounds. Index 0 is 20000 lb, index 5 is 30000 lb and index 14 is 48000 lb.
        ' Every branch below hard-codes these index and weight pairs. Any change to the row length
        ' or the weight spacing must therefore be repeated in all of the tests.
        ReDim HPA(14), OATLT(14), OAT2(14), OAT10(14), OAT20(14), OAT30(14), OAT35(14),
        OAT40(14), OAT45(14), OAT50(14), OAT60(14)

        ' The 0-ft row is all zeros, so in the band up to 5000 ft the index grows from 0 in
        ' proportion to altitude. Only the first band reads this row. A cruise altitude of exactly
        ' 0 never reaches it because of the early exit.
        HPA(0) = 0.0
        ' Index 1 is the 22000-lb column. With this entry at 0, the first band gives 0.8 *
        ' Temp_Alt for that weight, so 2500 ft returns 0.4 and 4000 ft returns 0.8 * 0.8 = 0.64.
        HPA(1) = 0.0
        HPA(2) = 0.0
        HPA(3) = 0.0
        HPA(4) = 0.0
        HPA(5) = 0.0
        HPA(6) = 0.0
        ' Index 7 is the 34000-lb column. In the first band that weight gives 1.21 * Temp_Alt, for
        ' example 1.21 * 0.6 = 0.726 at 3000 ft.
        HPA(7) = 0.0
        HPA(8) = 0.0
        HPA(9) = 0.0
        HPA(10) = 0.0
        HPA(11) = 0.0
        HPA(12) = 0.0
        HPA(13) = 0.0
        ' The last index is 14, matching the bound given to ReDim. The weight tests stop at 48, so
        ' every read in the method uses an index from 0 to 14. Reading index 15 would raise an
        ' IndexOutOfRangeException at run time.
        HPA(14) = 0.0

        ' Read as the 5000-ft row. It is the top of the 0 to 5000 ft band and the bottom of the
        ' 5000 to 10000 ft band.
        OATLT(0) = 0.73
        ' 22000 lb at 5000 ft. The 0-ft entry for this weight is 0, so this one value sets the
        ' whole first-band slope at 22000 lb. Each 1000 ft of altitude adds 0.8 / 5 = 0.16.
        OATLT(1) = 0.8
        OATLT(2) = 0.85
        OATLT(3) = 0.92
        OATLT(4) = 1.01
        OATLT(5) = 1.09
        ' 32000 lb at 5000 ft. At exactly 5000 ft, 31000 lb gives the midpoint of 1.09 and 1.15,
        ' which is 1.12. 33000 lb gives the midpoint of 1.15 and 1.21, which is 1.18.
        OATLT(6) = 1.15
        OATLT(7) = 1.21
        OATLT(8) = 1.3
        OATLT(9) = 1.38
        ' The steps in this row are uneven: 1.38 to 1.42 is 0.04, and 1.42 to 1.5 is 0.08. So at
        ' exactly 5000 ft, 39000 lb gives 1.4 and 41000 lb gives 1.46. The table is linear only
        ' between neighbouring columns, not across a whole row.
        OATLT(10) = 1.42
        OATLT(11) = 1.5
        OATLT(12) = 1.6
        OATLT(13) = 1.68
        ' 48000 lb at 5000 ft, the heaviest column. The first band's blend at this weight
        ' approaches 1.78 as the altitude nears 5000 ft from below, and the second band starts
        ' from 1.78 just above it. Both therefore meet the value that the exact 5000-ft branch
        ' returns.
        OATLT(14) = 1.78

        ' Read as the 10000-ft row. It is the top of the 5000 to 10000 ft band and the bottom of
        ' the 10000 to 15000 ft band.
        OAT2(0) = 1.18 'OAT 2
        ' 22000 lb at 10000 ft. In the 5000 to 10000 ft band this weight blends 0.8 toward 1.25, a
        ' rise of 0.45 across the band. At 8000 ft the fraction is 0.6, and the result is 0.8 +
        ' 0.45 * 0.6 = 1.07.
        OAT2(1) = 1.25
        OAT2(2) = 1.4
        OAT2(3) = 1.55
        OAT2(4) = 1.65
        ' 30000 lb at 10000 ft. From 5000 ft this column rises from 1.09 to 1.79, so 9000 ft
        ' (fraction 0.8) gives 1.09 + 0.7 * 0.8 = 1.65.
        OAT2(5) = 1.79
        OAT2(6) = 1.9
        OAT2(7) = 2.01
        OAT2(8) = 2.15
        OAT2(9) = 2.25
        ' 40000 lb at 10000 ft. The next band up blends this value toward 3.3. At 12500 ft that
        ' gives 2.4 + 0.9 * 0.5 = 2.85.
        OAT2(10) = 2.4
        OAT2(11) = 2.5
        OAT2(12) = 2.62
        OAT2(13) = 2.75
        OAT2(14) = 2.85

        ' Read as the 15000-ft row. It is the top of the 10000 to 15000 ft band and the bottom of
        ' the 15000 to 20000 ft band.
        OAT10(0) = 1.58 'OAT 10
        ' 22000 lb at 15000 ft. At exactly 15000 ft, 21000 lb gives the midpoint of 1.58 and 1.7,
        ' which is 1.64.
        OAT10(1) = 1.7
        OAT10(2) = 1.9
        OAT10(3) = 2.1
        OAT10(4) = 2.28
        OAT10(5) = 2.42
        OAT10(6) = 2.6
        OAT10(7) = 2.78
        OAT10(8) = 2.95
        ' 38000 lb at 15000 ft. At 14000 ft the fraction is 0.8, and this weight gives 2.25 + (3.1
        ' - 2.25) * 0.8 = 2.93.
        OAT10(9) = 3.1
        OAT10(10) = 3.3
        OAT10(11) = 3.45
        OAT10(12) = 3.6
        OAT10(13) = 3.8
        ' 48000 lb at 15000 ft. At exactly 15000 ft, 47000 lb gives the midpoint of 3.8 and 3.95,
        ' which is 3.875.
        OAT10(14) = 3.95

        ' Read as the 20000-ft row. It is the top of the 15000 to 20000 ft band and the bottom of
        ' the 20000 to 25000 ft band.
        OAT20(0) = 2.0 'OAT 20
        ' 22000 lb at 20000 ft. In the 15000 to 20000 ft band this weight rises from 1.7 to 2.2.
        ' At 16000 ft, with a fraction of 0.2, the result is 1.7 + 0.5 * 0.2 = 1.8.
        OAT20(1) = 2.2
        OAT20(2) = 2.41
        OAT20(3) = 2.64
        OAT20(4) = 2.9
        OAT20(5) = 3.1
        OAT20(6) = 3.3
        OAT20(7) = 3.5
        OAT20(8) = 3.7
        ' 38000 lb at 20000 ft. The step up from 3.7 is 0.25, while the neighbouring steps are
        ' 0.2. So at exactly 20000 ft, 37000 lb gives 3.825 and 39000 lb gives 4.05.
        OAT20(9) = 3.95
        OAT20(10) = 4.15
        OAT20(11) = 4.35
        OAT20(12) = 4.6
        OAT20(13) = 4.8
        ' 48000 lb at 20000 ft. At 22500 ft this weight gives 5.0 + (6.1 - 5.0) * 0.5 = 5.55.
        OAT20(14) = 5.0

        ' Read as the 25000-ft row. It is the top of the 20000 to 25000 ft band and the bottom of
        ' the 25000 to 30000 ft band.
        OAT30(0) = 2.42 'OAT 30
        ' 22000 lb at 25000 ft. At 23000 ft, fraction 0.6, the 22000-lb result is 2.2 + 0.48 * 0.6
        ' = 2.488.
        OAT30(1) = 2.68
        OAT30(2) = 2.95
        OAT30(3) = 3.22
        OAT30(4) = 3.5
        OAT30(5) = 3.75
        OAT30(6) = 4.0
        OAT30(7) = 4.25
        OAT30(8) = 4.5
        OAT30(9) = 4.75
        ' 40000 lb at 25000 ft. At exactly 25000 ft, 39000 lb gives the midpoint of 4.75 and 5.05,
        ' which is 4.9.
        OAT30(10) = 5.05
        OAT30(11) = 5.3
        OAT30(12) = 5.6
        OAT30(13) = 5.85
        OAT30(14) = 6.1

        ' Read as the 30000-ft row. It is the top of the 25000 to 30000 ft band and the bottom of
        ' the 30000 to 35000 ft band.
        OAT35(0) = 2.85 'OAT 35
        ' 22000 lb at 30000 ft. At 26000 ft the fraction is 0.2, and this column gives 2.68 + 0.47
        ' * 0.2 = 2.774.
        OAT35(1) = 3.15
        OAT35(2) = 3.45
        OAT35(3) = 3.8
        OAT35(4) = 4.1
        OAT35(5) = 4.4
        OAT35(6) = 4.7
        OAT35(7) = 5.0
        OAT35(8) = 5.35
        OAT35(9) = 5.65
        ' 40000 lb at 30000 ft, exactly 6.0. The 35000-ft row holds 7.0 for this weight, so at
        ' 31000 ft (fraction 0.2) the result is 6.0 + 1.0 * 0.2 = 6.2.
        OAT35(10) = 6.0
        OAT35(11) = 6.3
        OAT35(12) = 6.62
        OAT35(13) = 7.0
        OAT35(14) = 7.3

        ' Read as the 35000-ft row. It is the top of the 30000 to 35000 ft band and the bottom of
        ' the 35000 to 40000 ft band.
        OAT40(0) = 3.3   'OAT 40
        ' 22000 lb at 35000 ft. At exactly 35000 ft, 23000 lb gives the midpoint of 3.63 and 4.0,
        ' which is 3.815.
        OAT40(1) = 3.63
        OAT40(2) = 4.0
        OAT40(3) = 4.4
        OAT40(4) = 4.75
        OAT40(5) = 5.1
        OAT40(6) = 5.45
        OAT40(7) = 5.83
        OAT40(8) = 6.2
        OAT40(9) = 6.6
        ' 40000 lb at 35000 ft. In the band above it blends toward 8.3, so at 37500 ft the result
        ' is 7.0 + 1.3 * 0.5 = 7.65.
        OAT40(10) = 7.0
        OAT40(11) = 7.4
        OAT40(12) = 7.8
        OAT40(13) = 8.25
        OAT40(14) = 8.65

        ' Read as the 40000-ft row. It is the top of the 35000 to 40000 ft band and the bottom of
        ' the 40000 to 45000 ft band.
        OAT45(0) = 3.8   'OAT 45
        ' 22000 lb at 40000 ft. At exactly 40000 ft, 21000 lb gives the midpoint of 3.8 and 4.2,
        ' which is 4.0.
        OAT45(1) = 4.2
        OAT45(2) = 4.61
        OAT45(3) = 5.1
        OAT45(4) = 5.5
        OAT45(5) = 5.9
        OAT45(6) = 6.4
        ' 34000 lb at 40000 ft. At 39000 ft, fraction 0.8, the result is 5.83 + (6.82 - 5.83) *
        ' 0.8 = 6.622.
        OAT45(7) = 6.82
        OAT45(8) = 7.3
        OAT45(9) = 7.8
        OAT45(10) = 8.3
        OAT45(11) = 8.9
        OAT45(12) = 9.45
        OAT45(13) = 10.1
        ' 48000 lb at 40000 ft. The 45000-ft row holds 11.75 for this weight, so at 41000 ft the
        ' result is 10.8 + 0.95 * 0.2 = 10.99.
        OAT45(14) = 10.8

        ' Read as the 45000-ft row. It is the top of the 40000 to 45000 ft band and the bottom of
        ' the 45000 to 50000 ft band.
        OAT50(0) = 4.38  'OAT 50
        ' 22000 lb at 45000 ft. At 44000 ft, fraction 0.8, the 22000-lb result is 4.2 + 0.62 * 0.8
        ' = 4.696.
        OAT50(1) = 4.82
        OAT50(2) = 5.3
        OAT50(3) = 5.85
        OAT50(4) = 6.4
        OAT50(5) = 6.95
        OAT50(6) = 7.5
        OAT50(7) = 8.15
        OAT50(8) = 8.85
        OAT50(9) = 9.6
        ' 40000 lb at 45000 ft. The step to the next column, from 10.5 to 11.75, is 1.25, the
        ' largest in this row. So 41000 lb at exactly 45000 ft comes out 0.625 above this value.
        OAT50(10) = 10.5
        ' Entries 11 to 14 of this row are equal. At exactly 45000 ft, every weight from 42000 to
        ' 48000 lb gives 11.75. In the 40000 to 45000 ft and 45000 to 50000 ft bands, that end of
        ' the blend stays fixed for those weights.
        OAT50(11) = 11.75
        OAT50(12) = 11.75
        OAT50(13) = 11.75
        OAT50(14) = 11.75

        ' Read as the 50000-ft row. It is the top of the last band and the highest altitude with a
        ' nonzero result. Across all rows, each column rises with altitude; at 48000 lb the values
        ' run 1.78, 2.85, 3.95 and so on up to 12.8. A band blend therefore always lies between
        ' the values at its two ends.
        OAT60(0) = 4.98
        ' 22000 lb at 50000 ft. At 46000 ft, fraction 0.2, the 22000-lb result is 4.82 + 0.73 *
        ' 0.2 = 4.966.
        OAT60(1) = 5.55
        OAT60(2) = 6.2
        OAT60(3) = 6.9
        OAT60(4) = 7.65
        OAT60(5) = 8.7
        ' 32000 lb at 50000 ft. This row climbs fastest here: 8.7 to 10.45 is a step of 1.75, and
        ' 10.45 to 12.8 is 2.35. At exactly 50000 ft, 31000 lb gives 9.575 and 33000 lb gives
        ' 11.625, which are 2.05 apart.
        OAT60(6) = 10.45
        ' From index 7 (34000 lb) on, this row holds 12.8. At exactly 50000 ft every weight from
        ' 34000 to 48000 lb returns 12.8, including the odd weights, whose two neighbours are both
        ' 12.8. 33000 lb still gives the midpoint of 10.45 and 12.8, which is 11.625.
        OAT60(7) = 12.8
        OAT60(8) = 12.8
        OAT60(9) = 12.8
        OAT60(10) = 12.8
        OAT60(11) = 12.8
        OAT60(12) = 12.8
        OAT60(13) = 12.8
        ' Last entry of the top row. At 49000 ft, fraction 0.8, the 48000-lb column gives 11.75 +
        ' 1.05 * 0.8 = 12.59.
        OAT60(14) = 12.8

        ' Default result. A weight that rounds outside 20 to 48 thousand matches no inner weight
        ' test in any altitude block, so this 0 is what it returns. An altitude block that runs
        ' without assigning anything also leaves this 0.
        ABFuelIndex = 0.0
        ' A zero altitude returns 0 at once, before any row is read. Negative altitudes are not
        ' caught here. They match none of the band tests below and reach the final Else, which
        ' also gives 0.
        If CruiseAlt = 0.0 Then
            ABFuelIndex = 0.0
            Exit Function
        End If

        'Test for an altitude between two documented altitudes (ie 7500 between 5000 and 10000)
        If CruiseAlt > 0 And CruiseAlt < 5000 Then

            'Calculate the multiplier based on the Cruise Altitude for the flight
            Temp_Alt = (CruiseAlt - 0) / 5000.0

            'Test to see if the weight is at a value which is documented (ie 20000, 22000, etc.)
            If GrossWeight = 20 Then
                ' In the 0 to 5000 ft band the lower row is all zeros, so this reduces to OATLT(0)
                ' * Temp_Alt. At 2500 ft and 20000 lb that is 0.73 * 0.5 = 0.365. At 1000 ft the
                ' same weight gives 0.73 * 0.2 = 0.146.
                ABFuelIndex = HPA(0) + ((OATLT(0) - HPA(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Interpolate receives its arguments in this order: the lower table weight in
                ' thousands, the 2-thousand spacing, and the rounded weight. Then come the lower-
                ' and upper-altitude entries at the lower weight, the same pair at the next
                ' weight, and the altitude fraction. Every band below passes its arguments in this
                ' same order, with the row for the bottom of the band before the row for the top.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, HPA(0), OATLT(0), HPA(1), OATLT(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ' At 22000 lb this band reduces to 0.8 * Temp_Alt. At 4500 ft the fraction is 0.9,
                ' and the result is 0.72.
                ABFuelIndex = HPA(1) + ((OATLT(1) - HPA(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' 23000 lb rounds to 23 and lands here. The lower-altitude entries HPA(1) and
                ' HPA(2) are both 0, so Interpolate receives 22, 2, 23, 0, 0.8, 0, 0.85 and the
                ' altitude fraction.
                ABFuelIndex = Interpolate(22, 2, GrossWeight, HPA(1), OATLT(1), HPA(2), OATLT(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = HPA(2) + ((OATLT(2) - HPA(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, HPA(2), OATLT(2), HPA(3), OATLT(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = HPA(3) + ((OATLT(3) - HPA(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, HPA(3), OATLT(3), HPA(4), OATLT(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = HPA(4) + ((OATLT(4) - HPA(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, HPA(4), OATLT(4), HPA(5), OATLT(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ' At 30000 lb and 4000 ft the result is 1.09 * 0.8 = 0.872.
                ABFuelIndex = HPA(5) + ((OATLT(5) - HPA(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, HPA(5), OATLT(5), HPA(6), OATLT(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = HPA(6) + ((OATLT(6) - HPA(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, HPA(6), OATLT(6), HPA(7), OATLT(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ' A weight of 34400 lb reaches this branch as 34 and reads the 34000-lb column
                ' exactly, and so does 33600 lb. 35500 lb rounds to 36 and skips the odd-weight
                ' branch.
                ABFuelIndex = HPA(7) + ((OATLT(7) - HPA(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, HPA(7), OATLT(7), HPA(8), OATLT(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = HPA(8) + ((OATLT(8) - HPA(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, HPA(8), OATLT(8), HPA(9), OATLT(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = HPA(9) + ((OATLT(9) - HPA(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, HPA(9), OATLT(9), HPA(10), OATLT(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ' At 40000 lb the first band gives 1.42 * Temp_Alt. At 500 ft the fraction is 0.1,
                ' so the result is 0.142.
                ABFuelIndex = HPA(10) + ((OATLT(10) - HPA(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ' For 41000 lb, Interpolate receives 40, 2, 41, then 0 and 1.42, then 0 and 1.5,
                ' then the altitude fraction.
                ABFuelIndex = Interpolate(40, 2, GrossWeight, HPA(10), OATLT(10), HPA(11), OATLT(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = HPA(11) + ((OATLT(11) - HPA(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, HPA(11), OATLT(11), HPA(12), OATLT(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = HPA(12) + ((OATLT(12) - HPA(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, HPA(12), OATLT(12), HPA(13), OATLT(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = HPA(13) + ((OATLT(13) - HPA(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' For 47000 lb, Interpolate receives 46, 2, 47, 0, 1.68, 0, 1.78 and Temp_Alt.
                ABFuelIndex = Interpolate(46, 2, GrossWeight, HPA(13), OATLT(13), HPA(14), OATLT(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ' At the heaviest column this band gives 1.78 * Temp_Alt, which is 0.89 at 2500
                ' ft. A weight that rounds above 48 matches none of these tests, so the result
                ' stays 0.
                ABFuelIndex = HPA(14) + ((OATLT(14) - HPA(14)) * Temp_Alt)
            End If

        ElseIf CruiseAlt = 5000 Then
            ' At an exact table altitude only one row is needed, and Interpolate is never called.
            ' Every altitude block repeats the same 29 weight tests: 15 equality tests and 14
            ' in-between tests. A change to the weight range must be made in all of them.
            If GrossWeight = 20 Then
                ' Exactly 5000 ft and 20000 lb returns 0.73 directly. The first band approaches
                ' 0.73 from below as the altitude nears 5000 ft, and the next band starts at 0.73.
                ' Results for table weights are therefore continuous across this boundary.
                ABFuelIndex = OATLT(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The weight is a whole number of thousands and the table weights are 2 apart, so
                ' the only value strictly between two table weights is the odd one in the middle.
                ' ALT_Multiplier is therefore always 0.5 in these branches, and the result is the
                ' midpoint of the two neighbouring entries. In the exact-altitude blocks
                ' ALT_Multiplier holds this weight fraction; it is not an altitude fraction.
                ' Example at 5000 ft and 21000 lb: 0.73 - (0.73 - 0.8) * 0.5 = 0.765.
                ALT_Multiplier = (GrossWeight - 20) / 2
                ' Subtracting (a - b) * m gives the same value as adding (b - a) * m. The result
                ' moves from the lighter weight's entry toward the heavier one. Every row rises or
                ' stays level with weight, so the result never leaves the range of its two
                ' neighbours.
                ABFuelIndex = OATLT(0) - ((OATLT(0) - OATLT(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OATLT(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ' At 23000 lb and 5000 ft, ALT_Multiplier is (23 - 22) / 2 = 0.5, and the result
                ' is 0.8 - (0.8 - 0.85) * 0.5 = 0.825. The VB / operator always divides in
                ' floating point. Integer division with \ would give 0 here and return the lighter
                ' neighbour's value.
                ABFuelIndex = OATLT(1) - ((OATLT(1) - OATLT(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OATLT(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OATLT(2) - ((OATLT(2) - OATLT(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OATLT(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OATLT(3) - ((OATLT(3) - OATLT(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OATLT(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 5000 ft the result is the midpoint of 1.01 and 1.09, which is
                ' 1.05.
                ABFuelIndex = OATLT(4) - ((OATLT(4) - OATLT(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OATLT(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OATLT(5) - ((OATLT(5) - OATLT(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OATLT(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OATLT(6) - ((OATLT(6) - OATLT(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OATLT(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ' At 35000 lb and 5000 ft the result is 1.21 - (1.21 - 1.3) * 0.5 = 1.255.
                ABFuelIndex = OATLT(7) - ((OATLT(7) - OATLT(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OATLT(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OATLT(8) - ((OATLT(8) - OATLT(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OATLT(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ABFuelIndex = OATLT(9) - ((OATLT(9) - OATLT(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OATLT(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OATLT(10) - ((OATLT(10) - OATLT(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OATLT(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OATLT(11) - ((OATLT(11) - OATLT(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OATLT(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OATLT(12) - ((OATLT(12) - OATLT(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OATLT(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ABFuelIndex = OATLT(13) - ((OATLT(13) - OATLT(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ' At 48000 lb and exactly 5000 ft the method returns 1.78 with no arithmetic.
                ABFuelIndex = OATLT(14)
            End If
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' Fraction through the 5000 to 10000 ft band: 6000 ft gives 0.2 and 7500 ft gives 0.5.
            ' This band blends the 5000-ft row toward the 10000-ft row.
            Temp_Alt = (CruiseAlt - 5000) / 5000.0
            ' Every band uses the same weight chain. The tests cannot overlap, so their order
            ' changes only how many comparisons run, and the first match ends the chain. And
            ' evaluates both sides of each test; both sides are plain comparisons, so this has no
            ' side effects.
            If GrossWeight = 20 Then
                ' At 7500 ft and 20000 lb: 0.73 + (1.18 - 0.73) * 0.5 = 0.955. At 6000 ft the same
                ' weight gives 0.73 + 0.45 * 0.2 = 0.82.
                ABFuelIndex = OATLT(0) + ((OAT2(0) - OATLT(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' For 21000 lb between 5000 and 10000 ft, Interpolate receives 20, 2, 21, 0.73,
                ' 1.18, 0.8, 1.25 and the fraction. Both columns rise by the same 0.45 across this
                ' band.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OATLT(0), OAT2(0), OATLT(1), OAT2(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OATLT(1) + ((OAT2(1) - OATLT(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OATLT(1), OAT2(1), OATLT(2), OAT2(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OATLT(2) + ((OAT2(2) - OATLT(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OATLT(2), OAT2(2), OATLT(3), OAT2(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OATLT(3) + ((OAT2(3) - OATLT(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OATLT(3), OAT2(3), OATLT(4), OAT2(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OATLT(4) + ((OAT2(4) - OATLT(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OATLT(4), OAT2(4), OATLT(5), OAT2(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ' At 30000 lb and 6000 ft the result is 1.09 + 0.7 * 0.2 = 1.23.
                ABFuelIndex = OATLT(5) + ((OAT2(5) - OATLT(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OATLT(5), OAT2(5), OATLT(6), OAT2(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OATLT(6) + ((OAT2(6) - OATLT(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OATLT(6), OAT2(6), OATLT(7), OAT2(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OATLT(7) + ((OAT2(7) - OATLT(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OATLT(7), OAT2(7), OATLT(8), OAT2(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ' At 36000 lb and 8500 ft, fraction 0.7, the result is 1.3 + 0.85 * 0.7 = 1.895.
                ABFuelIndex = OATLT(8) + ((OAT2(8) - OATLT(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OATLT(8), OAT2(8), OATLT(9), OAT2(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OATLT(9) + ((OAT2(9) - OATLT(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OATLT(9), OAT2(9), OATLT(10), OAT2(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OATLT(10) + ((OAT2(10) - OATLT(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OATLT(10), OAT2(10), OATLT(11), OAT2(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ' At 42000 lb the column rises from 1.5 to 2.5, exactly 1.0 across the band. The
                ' result is therefore 1.5 plus the fraction itself, so 7000 ft gives 1.9.
                ABFuelIndex = OATLT(11) + ((OAT2(11) - OATLT(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OATLT(11), OAT2(11), OATLT(12), OAT2(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OATLT(12) + ((OAT2(12) - OATLT(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OATLT(12), OAT2(12), OATLT(13), OAT2(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OATLT(13) + ((OAT2(13) - OATLT(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OATLT(13), OAT2(13), OATLT(14), OAT2(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ' At 7500 ft and 48000 lb: 1.78 + (2.85 - 1.78) * 0.5 = 2.315.
                ABFuelIndex = OATLT(14) + ((OAT2(14) - OATLT(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 10000 Then
            ' At exactly 10000 ft only the 10000-ft row is read. At 31000 lb the result is the
            ' midpoint of 1.79 and 1.9, which is 1.845.
            If GrossWeight = 20 Then
                ' At exactly 10000 ft and 20000 lb the method returns 1.18. The 5000 to 10000 ft
                ' band approaches this value at its top, and the 10000 to 15000 ft band starts
                ' from it.
                ABFuelIndex = OAT2(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT2(0) - ((OAT2(0) - OAT2(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT2(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT2(1) - ((OAT2(1) - OAT2(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT2(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT2(2) - ((OAT2(2) - OAT2(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT2(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT2(3) - ((OAT2(3) - OAT2(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT2(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 10000 ft, (29 - 28) / 2 = 0.5, so the result is 1.65 - (1.65 -
                ' 1.79) * 0.5 = 1.72.
                ABFuelIndex = OAT2(4) - ((OAT2(4) - OAT2(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT2(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT2(5) - ((OAT2(5) - OAT2(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT2(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT2(6) - ((OAT2(6) - OAT2(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT2(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT2(7) - ((OAT2(7) - OAT2(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT2(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT2(8) - ((OAT2(8) - OAT2(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT2(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ' At 39000 lb and 10000 ft the result is the midpoint of 2.25 and 2.4, which is
                ' 2.325.
                ABFuelIndex = OAT2(9) - ((OAT2(9) - OAT2(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT2(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT2(10) - ((OAT2(10) - OAT2(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT2(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT2(11) - ((OAT2(11) - OAT2(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT2(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT2(12) - ((OAT2(12) - OAT2(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT2(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ABFuelIndex = OAT2(13) - ((OAT2(13) - OAT2(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ' At 48000 lb and exactly 10000 ft the method returns 2.85.
                ABFuelIndex = OAT2(14)
            End If
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' Fraction through the 10000 to 15000 ft band: 12000 ft gives 0.4. At 20000 lb the
            ' result is then 1.18 + (1.58 - 1.18) * 0.4 = 1.34.
            Temp_Alt = (CruiseAlt - 10000) / 5000.0
            ' Results are Double, so a value such as 1.34 can carry a tiny binary rounding error
            ' in its last digits. A comparison of a result against a decimal literal may therefore
            ' not be exactly equal.
            If GrossWeight = 20 Then
                ' At 20000 lb this band blends 1.18 toward 1.58, a rise of 0.4 over 5000 ft, so
                ' each 1000 ft adds 0.08.
                ABFuelIndex = OAT2(0) + ((OAT10(0) - OAT2(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' For 21000 lb, Interpolate receives 20, 2, 21, 1.18, 1.58, 1.25, 1.7 and the
                ' fraction. Within each weight the lower-altitude entry comes first.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT2(0), OAT10(0), OAT2(1), OAT10(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT2(1) + ((OAT10(1) - OAT2(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT2(1), OAT10(1), OAT2(2), OAT10(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT2(2) + ((OAT10(2) - OAT2(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT2(2), OAT10(2), OAT2(3), OAT10(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT2(3) + ((OAT10(3) - OAT2(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT2(3), OAT10(3), OAT2(4), OAT10(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT2(4) + ((OAT10(4) - OAT2(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT2(4), OAT10(4), OAT2(5), OAT10(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ' At 30000 lb and 11000 ft the result is 1.79 + (2.42 - 1.79) * 0.2 = 1.916.
                ABFuelIndex = OAT2(5) + ((OAT10(5) - OAT2(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT2(5), OAT10(5), OAT2(6), OAT10(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT2(6) + ((OAT10(6) - OAT2(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT2(6), OAT10(6), OAT2(7), OAT10(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT2(7) + ((OAT10(7) - OAT2(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT2(7), OAT10(7), OAT2(8), OAT10(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT2(8) + ((OAT10(8) - OAT2(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT2(8), OAT10(8), OAT2(9), OAT10(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT2(9) + ((OAT10(9) - OAT2(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT2(9), OAT10(9), OAT2(10), OAT10(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ' At 40000 lb and 14000 ft, fraction 0.8, the result is 2.4 + 0.9 * 0.8 = 3.12.
                ABFuelIndex = OAT2(10) + ((OAT10(10) - OAT2(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT2(10), OAT10(10), OAT2(11), OAT10(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT2(11) + ((OAT10(11) - OAT2(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT2(11), OAT10(11), OAT2(12), OAT10(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT2(12) + ((OAT10(12) - OAT2(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT2(12), OAT10(12), OAT2(13), OAT10(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT2(13) + ((OAT10(13) - OAT2(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' For 47000 lb, Interpolate receives 46, 2, 47, 2.75, 3.8, 2.85, 3.95 and
                ' Temp_Alt.
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT2(13), OAT10(13), OAT2(14), OAT10(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ' At 48000 lb and 12500 ft the result is 2.85 + 1.1 * 0.5 = 3.4.
                ABFuelIndex = OAT2(14) + ((OAT10(14) - OAT2(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 15000 Then
            ' At exactly 15000 ft and 25000 lb: 1.9 - (1.9 - 2.1) * 0.5 = 2.0.
            If GrossWeight = 20 Then
                ' At exactly 15000 ft and 20000 lb the method returns 1.58. The 10000 to 15000 ft
                ' band ends at this value and the next band begins from it.
                ABFuelIndex = OAT10(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT10(0) - ((OAT10(0) - OAT10(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT10(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT10(1) - ((OAT10(1) - OAT10(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT10(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT10(2) - ((OAT10(2) - OAT10(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT10(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT10(3) - ((OAT10(3) - OAT10(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT10(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 15000 ft the result is the midpoint of 2.28 and 2.42, which is
                ' 2.35.
                ABFuelIndex = OAT10(4) - ((OAT10(4) - OAT10(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT10(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT10(5) - ((OAT10(5) - OAT10(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT10(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT10(6) - ((OAT10(6) - OAT10(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT10(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT10(7) - ((OAT10(7) - OAT10(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT10(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT10(8) - ((OAT10(8) - OAT10(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT10(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ' At 39000 lb and 15000 ft the result is the midpoint of 3.1 and 3.3, which is
                ' 3.2.
                ABFuelIndex = OAT10(9) - ((OAT10(9) - OAT10(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT10(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT10(10) - ((OAT10(10) - OAT10(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT10(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT10(11) - ((OAT10(11) - OAT10(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT10(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT10(12) - ((OAT10(12) - OAT10(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT10(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ABFuelIndex = OAT10(13) - ((OAT10(13) - OAT10(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT10(14)
            End If
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' Fraction through the 15000 to 20000 ft band. At 17500 ft and 30000 lb: 2.42 + (3.1 -
            ' 2.42) * 0.5 = 2.76.
            Temp_Alt = (CruiseAlt - 15000) / 5000.0
            ' Temp_Alt is reassigned at the start of every band, so each band uses only its own
            ' fraction, measured from its own lower bound. The exact-altitude blocks never read
            ' it.
            If GrossWeight = 20 Then
                ' At 20000 lb and 18000 ft, fraction 0.6, the result is 1.58 + 0.42 * 0.6 = 1.832.
                ABFuelIndex = OAT10(0) + ((OAT20(0) - OAT10(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' For 21000 lb, Interpolate receives 20, 2, 21, 1.58, 2.0, 1.7, 2.2 and the
                ' fraction.
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT10(0), OAT20(0), OAT10(1), OAT20(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT10(1) + ((OAT20(1) - OAT10(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT10(1), OAT20(1), OAT10(2), OAT20(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT10(2) + ((OAT20(2) - OAT10(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT10(2), OAT20(2), OAT10(3), OAT20(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT10(3) + ((OAT20(3) - OAT10(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT10(3), OAT20(3), OAT10(4), OAT20(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT10(4) + ((OAT20(4) - OAT10(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT10(4), OAT20(4), OAT10(5), OAT20(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT10(5) + ((OAT20(5) - OAT10(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT10(5), OAT20(5), OAT10(6), OAT20(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT10(6) + ((OAT20(6) - OAT10(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT10(6), OAT20(6), OAT10(7), OAT20(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT10(7) + ((OAT20(7) - OAT10(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ' For 35000 lb, the columns for 34 and 36 bracket the weight, so Interpolate
                ' receives 34, 2, 35, 2.78, 3.5, 2.95, 3.7 and Temp_Alt.
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT10(7), OAT20(7), OAT10(8), OAT20(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT10(8) + ((OAT20(8) - OAT10(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT10(8), OAT20(8), OAT10(9), OAT20(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT10(9) + ((OAT20(9) - OAT10(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT10(9), OAT20(9), OAT10(10), OAT20(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ' At 40000 lb and 19000 ft, fraction 0.8, the result is 3.3 + 0.85 * 0.8 = 3.98.
                ABFuelIndex = OAT10(10) + ((OAT20(10) - OAT10(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT10(10), OAT20(10), OAT10(11), OAT20(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT10(11) + ((OAT20(11) - OAT10(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT10(11), OAT20(11), OAT10(12), OAT20(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT10(12) + ((OAT20(12) - OAT10(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT10(12), OAT20(12), OAT10(13), OAT20(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT10(13) + ((OAT20(13) - OAT10(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT10(13), OAT20(13), OAT10(14), OAT20(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT10(14) + ((OAT20(14) - OAT10(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 20000 Then
            ' At exactly 20000 ft and 41000 lb the result is the midpoint of 4.15 and 4.35, which
            ' is 4.25.
            If GrossWeight = 20 Then
                ' At exactly 20000 ft and 20000 lb the method returns 2.0. This is both the top of
                ' the band below and the start of the band above for this weight.
                ABFuelIndex = OAT20(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT20(0) - ((OAT20(0) - OAT20(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT20(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT20(1) - ((OAT20(1) - OAT20(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT20(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT20(2) - ((OAT20(2) - OAT20(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT20(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT20(3) - ((OAT20(3) - OAT20(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT20(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 20000 ft the result is the midpoint of 2.9 and 3.1, which is
                ' 3.0.
                ABFuelIndex = OAT20(4) - ((OAT20(4) - OAT20(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT20(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT20(5) - ((OAT20(5) - OAT20(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT20(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT20(6) - ((OAT20(6) - OAT20(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT20(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT20(7) - ((OAT20(7) - OAT20(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT20(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT20(8) - ((OAT20(8) - OAT20(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT20(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ABFuelIndex = OAT20(9) - ((OAT20(9) - OAT20(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT20(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT20(10) - ((OAT20(10) - OAT20(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT20(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT20(11) - ((OAT20(11) - OAT20(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT20(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT20(12) - ((OAT20(12) - OAT20(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT20(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ' At 47000 lb and 20000 ft the result is the midpoint of 4.8 and 5.0, which is
                ' 4.9.
                ABFuelIndex = OAT20(13) - ((OAT20(13) - OAT20(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT20(14)
            End If
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' Fraction through the 20000 to 25000 ft band: 21000 ft gives 0.2. At 24000 lb the
            ' result is 2.41 + (2.95 - 2.41) * 0.2 = 2.518.
            Temp_Alt = (CruiseAlt - 20000) / 5000.0
            If GrossWeight = 20 Then
                ' At 20000 lb and 23000 ft, fraction 0.6, the result is 2.0 + 0.42 * 0.6 = 2.252.
                ABFuelIndex = OAT20(0) + ((OAT30(0) - OAT20(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT20(0), OAT30(0), OAT20(1), OAT30(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT20(1) + ((OAT30(1) - OAT20(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT20(1), OAT30(1), OAT20(2), OAT30(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT20(2) + ((OAT30(2) - OAT20(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT20(2), OAT30(2), OAT20(3), OAT30(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT20(3) + ((OAT30(3) - OAT20(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT20(3), OAT30(3), OAT20(4), OAT30(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT20(4) + ((OAT30(4) - OAT20(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT20(4), OAT30(4), OAT20(5), OAT30(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT20(5) + ((OAT30(5) - OAT20(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ' For 31000 lb, Interpolate receives 30, 2, 31, 3.1, 3.75, 3.3, 4.0 and the
                ' fraction.
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT20(5), OAT30(5), OAT20(6), OAT30(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT20(6) + ((OAT30(6) - OAT20(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT20(6), OAT30(6), OAT20(7), OAT30(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT20(7) + ((OAT30(7) - OAT20(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT20(7), OAT30(7), OAT20(8), OAT30(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT20(8) + ((OAT30(8) - OAT20(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT20(8), OAT30(8), OAT20(9), OAT30(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT20(9) + ((OAT30(9) - OAT20(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT20(9), OAT30(9), OAT20(10), OAT30(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ' At 40000 lb and 24000 ft, fraction 0.8, the result is 4.15 + 0.9 * 0.8 = 4.87.
                ABFuelIndex = OAT20(10) + ((OAT30(10) - OAT20(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT20(10), OAT30(10), OAT20(11), OAT30(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT20(11) + ((OAT30(11) - OAT20(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT20(11), OAT30(11), OAT20(12), OAT30(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT20(12) + ((OAT30(12) - OAT20(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT20(12), OAT30(12), OAT20(13), OAT30(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT20(13) + ((OAT30(13) - OAT20(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT20(13), OAT30(13), OAT20(14), OAT30(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT20(14) + ((OAT30(14) - OAT20(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 25000 Then
            ' At exactly 25000 ft and 33000 lb the result is the midpoint of 4.0 and 4.25, which
            ' is 4.125.
            If GrossWeight = 20 Then
                ' At exactly 25000 ft and 20000 lb the method returns 2.42.
                ABFuelIndex = OAT30(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT30(0) - ((OAT30(0) - OAT30(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT30(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT30(1) - ((OAT30(1) - OAT30(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT30(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT30(2) - ((OAT30(2) - OAT30(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT30(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT30(3) - ((OAT30(3) - OAT30(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT30(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 25000 ft the result is the midpoint of 3.5 and 3.75, which is
                ' 3.625.
                ABFuelIndex = OAT30(4) - ((OAT30(4) - OAT30(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT30(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT30(5) - ((OAT30(5) - OAT30(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT30(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT30(6) - ((OAT30(6) - OAT30(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT30(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT30(7) - ((OAT30(7) - OAT30(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT30(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT30(8) - ((OAT30(8) - OAT30(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT30(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ABFuelIndex = OAT30(9) - ((OAT30(9) - OAT30(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT30(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT30(10) - ((OAT30(10) - OAT30(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT30(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT30(11) - ((OAT30(11) - OAT30(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT30(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT30(12) - ((OAT30(12) - OAT30(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT30(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ' At 47000 lb and 25000 ft the result is the midpoint of 5.85 and 6.1, which is
                ' 5.975.
                ABFuelIndex = OAT30(13) - ((OAT30(13) - OAT30(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT30(14)
            End If
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' Fraction through the 25000 to 30000 ft band. At 27500 ft and 36000 lb: 4.5 + (5.35 -
            ' 4.5) * 0.5 = 4.925.
            Temp_Alt = (CruiseAlt - 25000) / 5000.0
            If GrossWeight = 20 Then
                ' At 20000 lb and 26000 ft, fraction 0.2, the result is 2.42 + 0.43 * 0.2 = 2.506.
                ABFuelIndex = OAT30(0) + ((OAT35(0) - OAT30(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT30(0), OAT35(0), OAT30(1), OAT35(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT30(1) + ((OAT35(1) - OAT30(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT30(1), OAT35(1), OAT30(2), OAT35(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT30(2) + ((OAT35(2) - OAT30(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT30(2), OAT35(2), OAT30(3), OAT35(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT30(3) + ((OAT35(3) - OAT30(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT30(3), OAT35(3), OAT30(4), OAT35(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT30(4) + ((OAT35(4) - OAT30(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT30(4), OAT35(4), OAT30(5), OAT35(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT30(5) + ((OAT35(5) - OAT30(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ' For 31000 lb, Interpolate receives 30, 2, 31, 3.75, 4.4, 4.0, 4.7 and Temp_Alt.
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT30(5), OAT35(5), OAT30(6), OAT35(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT30(6) + ((OAT35(6) - OAT30(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT30(6), OAT35(6), OAT30(7), OAT35(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT30(7) + ((OAT35(7) - OAT30(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT30(7), OAT35(7), OAT30(8), OAT35(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT30(8) + ((OAT35(8) - OAT30(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT30(8), OAT35(8), OAT30(9), OAT35(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT30(9) + ((OAT35(9) - OAT30(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT30(9), OAT35(9), OAT30(10), OAT35(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT30(10) + ((OAT35(10) - OAT30(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT30(10), OAT35(10), OAT30(11), OAT35(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT30(11) + ((OAT35(11) - OAT30(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT30(11), OAT35(11), OAT30(12), OAT35(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT30(12) + ((OAT35(12) - OAT30(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT30(12), OAT35(12), OAT30(13), OAT35(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT30(13) + ((OAT35(13) - OAT30(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT30(13), OAT35(13), OAT30(14), OAT35(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ' At 48000 lb and 29000 ft, fraction 0.8, the result is 6.1 + 1.2 * 0.8 = 7.06.
                ABFuelIndex = OAT30(14) + ((OAT35(14) - OAT30(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 30000 Then
            ' At exactly 30000 ft and 45000 lb the result is the midpoint of 6.62 and 7.0, which
            ' is 6.81.
            If GrossWeight = 20 Then
                ' At exactly 30000 ft and 20000 lb the method returns 2.85.
                ABFuelIndex = OAT35(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT35(0) - ((OAT35(0) - OAT35(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT35(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT35(1) - ((OAT35(1) - OAT35(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT35(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT35(2) - ((OAT35(2) - OAT35(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT35(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT35(3) - ((OAT35(3) - OAT35(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT35(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 30000 ft the result is the midpoint of 4.1 and 4.4, which is
                ' 4.25.
                ABFuelIndex = OAT35(4) - ((OAT35(4) - OAT35(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT35(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT35(5) - ((OAT35(5) - OAT35(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT35(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT35(6) - ((OAT35(6) - OAT35(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT35(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT35(7) - ((OAT35(7) - OAT35(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT35(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT35(8) - ((OAT35(8) - OAT35(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT35(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ' At 39000 lb and 30000 ft the result is the midpoint of 5.65 and 6.0, which is
                ' 5.825.
                ABFuelIndex = OAT35(9) - ((OAT35(9) - OAT35(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT35(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT35(10) - ((OAT35(10) - OAT35(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT35(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT35(11) - ((OAT35(11) - OAT35(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT35(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT35(12) - ((OAT35(12) - OAT35(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT35(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ABFuelIndex = OAT35(13) - ((OAT35(13) - OAT35(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT35(14)
            End If
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' Fraction through the 30000 to 35000 ft band: 33000 ft gives 0.6. At 40000 lb the
            ' result is 6.0 + (7.0 - 6.0) * 0.6 = 6.6.
            Temp_Alt = (CruiseAlt - 30000) / 5000.0
            If GrossWeight = 20 Then
                ' At 20000 lb and 32500 ft the result is 2.85 + 0.45 * 0.5 = 3.075.
                ABFuelIndex = OAT35(0) + ((OAT40(0) - OAT35(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT35(0), OAT40(0), OAT35(1), OAT40(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT35(1) + ((OAT40(1) - OAT35(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT35(1), OAT40(1), OAT35(2), OAT40(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT35(2) + ((OAT40(2) - OAT35(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT35(2), OAT40(2), OAT35(3), OAT40(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT35(3) + ((OAT40(3) - OAT35(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT35(3), OAT40(3), OAT35(4), OAT40(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT35(4) + ((OAT40(4) - OAT35(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT35(4), OAT40(4), OAT35(5), OAT40(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT35(5) + ((OAT40(5) - OAT35(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT35(5), OAT40(5), OAT35(6), OAT40(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT35(6) + ((OAT40(6) - OAT35(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT35(6), OAT40(6), OAT35(7), OAT40(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT35(7) + ((OAT40(7) - OAT35(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ' For 35000 lb, Interpolate receives 34, 2, 35, 5.0, 5.83, 5.35, 6.2 and Temp_Alt.
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT35(7), OAT40(7), OAT35(8), OAT40(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT35(8) + ((OAT40(8) - OAT35(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT35(8), OAT40(8), OAT35(9), OAT40(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT35(9) + ((OAT40(9) - OAT35(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT35(9), OAT40(9), OAT35(10), OAT40(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT35(10) + ((OAT40(10) - OAT35(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT35(10), OAT40(10), OAT35(11), OAT40(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT35(11) + ((OAT40(11) - OAT35(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT35(11), OAT40(11), OAT35(12), OAT40(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT35(12) + ((OAT40(12) - OAT35(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT35(12), OAT40(12), OAT35(13), OAT40(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT35(13) + ((OAT40(13) - OAT35(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT35(13), OAT40(13), OAT35(14), OAT40(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ' At 48000 lb and 34000 ft, fraction 0.8, the result is 7.3 + 1.35 * 0.8 = 8.38.
                ABFuelIndex = OAT35(14) + ((OAT40(14) - OAT35(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 35000 Then
            ' At exactly 35000 ft and 27000 lb the result is the midpoint of 4.4 and 4.75, which
            ' is 4.575.
            If GrossWeight = 20 Then
                ' At exactly 35000 ft and 20000 lb the method returns 3.3.
                ABFuelIndex = OAT40(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT40(0) - ((OAT40(0) - OAT40(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT40(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT40(1) - ((OAT40(1) - OAT40(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT40(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT40(2) - ((OAT40(2) - OAT40(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT40(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT40(3) - ((OAT40(3) - OAT40(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT40(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ABFuelIndex = OAT40(4) - ((OAT40(4) - OAT40(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT40(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ' At 31000 lb and 35000 ft the result is the midpoint of 5.1 and 5.45, which is
                ' 5.275.
                ABFuelIndex = OAT40(5) - ((OAT40(5) - OAT40(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT40(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT40(6) - ((OAT40(6) - OAT40(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT40(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT40(7) - ((OAT40(7) - OAT40(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT40(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT40(8) - ((OAT40(8) - OAT40(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT40(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ABFuelIndex = OAT40(9) - ((OAT40(9) - OAT40(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT40(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT40(10) - ((OAT40(10) - OAT40(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT40(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT40(11) - ((OAT40(11) - OAT40(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT40(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT40(12) - ((OAT40(12) - OAT40(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT40(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ' At 47000 lb and 35000 ft the result is the midpoint of 8.25 and 8.65, which is
                ' 8.45.
                ABFuelIndex = OAT40(13) - ((OAT40(13) - OAT40(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT40(14)
            End If
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' Fraction through the 35000 to 40000 ft band: 36000 ft gives 0.2. At 46000 lb the
            ' result is 8.25 + (10.1 - 8.25) * 0.2 = 8.62.
            Temp_Alt = (CruiseAlt - 35000) / 5000.0
            If GrossWeight = 20 Then
                ' At 20000 lb and 38000 ft, fraction 0.6, the result is 3.3 + 0.5 * 0.6 = 3.6.
                ABFuelIndex = OAT40(0) + ((OAT45(0) - OAT40(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT40(0), OAT45(0), OAT40(1), OAT45(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT40(1) + ((OAT45(1) - OAT40(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT40(1), OAT45(1), OAT40(2), OAT45(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT40(2) + ((OAT45(2) - OAT40(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT40(2), OAT45(2), OAT40(3), OAT45(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT40(3) + ((OAT45(3) - OAT40(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT40(3), OAT45(3), OAT40(4), OAT45(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT40(4) + ((OAT45(4) - OAT40(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT40(4), OAT45(4), OAT40(5), OAT45(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT40(5) + ((OAT45(5) - OAT40(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ' For 31000 lb, Interpolate receives 30, 2, 31, 5.1, 5.9, 5.45, 6.4 and Temp_Alt.
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT40(5), OAT45(5), OAT40(6), OAT45(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT40(6) + ((OAT45(6) - OAT40(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT40(6), OAT45(6), OAT40(7), OAT45(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT40(7) + ((OAT45(7) - OAT40(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT40(7), OAT45(7), OAT40(8), OAT45(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT40(8) + ((OAT45(8) - OAT40(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT40(8), OAT45(8), OAT40(9), OAT45(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT40(9) + ((OAT45(9) - OAT40(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT40(9), OAT45(9), OAT40(10), OAT45(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ' At 40000 lb and 39000 ft, fraction 0.8, the result is 7.0 + 1.3 * 0.8 = 8.04.
                ABFuelIndex = OAT40(10) + ((OAT45(10) - OAT40(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT40(10), OAT45(10), OAT40(11), OAT45(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT40(11) + ((OAT45(11) - OAT40(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT40(11), OAT45(11), OAT40(12), OAT45(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT40(12) + ((OAT45(12) - OAT40(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT40(12), OAT45(12), OAT40(13), OAT45(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT40(13) + ((OAT45(13) - OAT40(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT40(13), OAT45(13), OAT40(14), OAT45(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT40(14) + ((OAT45(14) - OAT40(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 40000 Then
            ' At exactly 40000 ft and 43000 lb the result is the midpoint of 8.9 and 9.45, which
            ' is 9.175.
            If GrossWeight = 20 Then
                ' At exactly 40000 ft and 20000 lb the method returns 3.8.
                ABFuelIndex = OAT45(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT45(0) - ((OAT45(0) - OAT45(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT45(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT45(1) - ((OAT45(1) - OAT45(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT45(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT45(2) - ((OAT45(2) - OAT45(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT45(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT45(3) - ((OAT45(3) - OAT45(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT45(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 40000 ft the result is the midpoint of 5.5 and 5.9, which is
                ' 5.7.
                ABFuelIndex = OAT45(4) - ((OAT45(4) - OAT45(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT45(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT45(5) - ((OAT45(5) - OAT45(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT45(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT45(6) - ((OAT45(6) - OAT45(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT45(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT45(7) - ((OAT45(7) - OAT45(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT45(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT45(8) - ((OAT45(8) - OAT45(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT45(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ABFuelIndex = OAT45(9) - ((OAT45(9) - OAT45(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT45(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT45(10) - ((OAT45(10) - OAT45(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT45(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT45(11) - ((OAT45(11) - OAT45(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT45(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT45(12) - ((OAT45(12) - OAT45(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT45(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ' At 47000 lb and 40000 ft the result is the midpoint of 10.1 and 10.8, which is
                ' 10.45.
                ABFuelIndex = OAT45(13) - ((OAT45(13) - OAT45(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT45(14)
            End If
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' Fraction through the 40000 to 45000 ft band. At 42500 ft and 42000 lb: 8.9 + (11.75
            ' - 8.9) * 0.5 = 10.325. The upper row is flat at 11.75 from 42000 lb up, so for those
            ' weights the top of this band is the same value.
            Temp_Alt = (CruiseAlt - 40000) / 5000.0
            If GrossWeight = 20 Then
                ' At 20000 lb and 43000 ft, fraction 0.6, the result is 3.8 + 0.58 * 0.6 = 4.148.
                ABFuelIndex = OAT45(0) + ((OAT50(0) - OAT45(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT45(0), OAT50(0), OAT45(1), OAT50(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT45(1) + ((OAT50(1) - OAT45(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT45(1), OAT50(1), OAT45(2), OAT50(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT45(2) + ((OAT50(2) - OAT45(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT45(2), OAT50(2), OAT45(3), OAT50(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT45(3) + ((OAT50(3) - OAT45(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT45(3), OAT50(3), OAT45(4), OAT50(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT45(4) + ((OAT50(4) - OAT45(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT45(4), OAT50(4), OAT45(5), OAT50(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT45(5) + ((OAT50(5) - OAT45(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT45(5), OAT50(5), OAT45(6), OAT50(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT45(6) + ((OAT50(6) - OAT45(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT45(6), OAT50(6), OAT45(7), OAT50(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT45(7) + ((OAT50(7) - OAT45(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT45(7), OAT50(7), OAT45(8), OAT50(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT45(8) + ((OAT50(8) - OAT45(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT45(8), OAT50(8), OAT45(9), OAT50(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT45(9) + ((OAT50(9) - OAT45(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT45(9), OAT50(9), OAT45(10), OAT50(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT45(10) + ((OAT50(10) - OAT45(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ' For 41000 lb, Interpolate receives 40, 2, 41, 8.3, 10.5, 8.9, 11.75 and
                ' Temp_Alt. The two upper-altitude entries differ by 1.25, the largest step in
                ' that row.
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT45(10), OAT50(10), OAT45(11), OAT50(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT45(11) + ((OAT50(11) - OAT45(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT45(11), OAT50(11), OAT45(12), OAT50(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT45(12) + ((OAT50(12) - OAT45(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT45(12), OAT50(12), OAT45(13), OAT50(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT45(13) + ((OAT50(13) - OAT45(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' For 47000 lb both upper-altitude arguments are 11.75. In this call only the
                ' lower-altitude pair, 10.1 and 10.8, changes with weight.
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT45(13), OAT50(13), OAT45(14), OAT50(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ' At 48000 lb and 44000 ft the result is 10.8 + 0.95 * 0.8 = 11.56.
                ABFuelIndex = OAT45(14) + ((OAT50(14) - OAT45(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 45000 Then
            ' At exactly 45000 ft and 41000 lb the result is the midpoint of 10.5 and 11.75, which
            ' is 11.125. At 43000 lb both neighbours are 11.75, so the result is 11.75.
            If GrossWeight = 20 Then
                ' At exactly 45000 ft and 20000 lb the method returns 4.38.
                ABFuelIndex = OAT50(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT50(0) - ((OAT50(0) - OAT50(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT50(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT50(1) - ((OAT50(1) - OAT50(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT50(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT50(2) - ((OAT50(2) - OAT50(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT50(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT50(3) - ((OAT50(3) - OAT50(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT50(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 45000 ft the result is the midpoint of 6.4 and 6.95, which is
                ' 6.675.
                ABFuelIndex = OAT50(4) - ((OAT50(4) - OAT50(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT50(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT50(5) - ((OAT50(5) - OAT50(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT50(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT50(6) - ((OAT50(6) - OAT50(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT50(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT50(7) - ((OAT50(7) - OAT50(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT50(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT50(8) - ((OAT50(8) - OAT50(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT50(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ABFuelIndex = OAT50(9) - ((OAT50(9) - OAT50(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT50(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT50(10) - ((OAT50(10) - OAT50(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT50(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT50(11) - ((OAT50(11) - OAT50(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT50(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ' At 45000 lb, 11.75 - (11.75 - 11.75) * 0.5 leaves 11.75. The 43000 and 47000 lb
                ' branches return the same value, because their neighbours are equal too.
                ABFuelIndex = OAT50(12) - ((OAT50(12) - OAT50(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT50(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ABFuelIndex = OAT50(13) - ((OAT50(13) - OAT50(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT50(14)
            End If
        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' Fraction through the 45000 to 50000 ft band. At 47500 ft and 34000 lb: 8.15 + (12.8
            ' - 8.15) * 0.5 = 10.475. At 48000 lb: 11.75 + (12.8 - 11.75) * 0.5 = 12.275.
            Temp_Alt = (CruiseAlt - 45000) / 5000.0
            ' In this band, a weight that rounds to 19 or below, or to 49 or above, still gets a
            ' Temp_Alt value, but no branch reads it. The result stays at the 0 set before the
            ' altitude tests.
            If GrossWeight = 20 Then
                ' At 20000 lb and 49000 ft, fraction 0.8, the result is 4.38 + 0.6 * 0.8 = 4.86.
                ABFuelIndex = OAT50(0) + ((OAT60(0) - OAT50(0)) * Temp_Alt)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ABFuelIndex = Interpolate(20, 2, GrossWeight, OAT50(0), OAT60(0), OAT50(1), OAT60(1), Temp_Alt)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT50(1) + ((OAT60(1) - OAT50(1)) * Temp_Alt)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ABFuelIndex = Interpolate(22, 2, GrossWeight, OAT50(1), OAT60(1), OAT50(2), OAT60(2), Temp_Alt)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT50(2) + ((OAT60(2) - OAT50(2)) * Temp_Alt)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ABFuelIndex = Interpolate(24, 2, GrossWeight, OAT50(2), OAT60(2), OAT50(3), OAT60(3), Temp_Alt)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT50(3) + ((OAT60(3) - OAT50(3)) * Temp_Alt)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ABFuelIndex = Interpolate(26, 2, GrossWeight, OAT50(3), OAT60(3), OAT50(4), OAT60(4), Temp_Alt)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT50(4) + ((OAT60(4) - OAT50(4)) * Temp_Alt)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ABFuelIndex = Interpolate(28, 2, GrossWeight, OAT50(4), OAT60(4), OAT50(5), OAT60(5), Temp_Alt)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT50(5) + ((OAT60(5) - OAT50(5)) * Temp_Alt)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ABFuelIndex = Interpolate(30, 2, GrossWeight, OAT50(5), OAT60(5), OAT50(6), OAT60(6), Temp_Alt)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT50(6) + ((OAT60(6) - OAT50(6)) * Temp_Alt)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ' For 33000 lb, Interpolate receives 32, 2, 33, 7.5, 10.45, 8.15, 12.8 and
                ' Temp_Alt.
                ABFuelIndex = Interpolate(32, 2, GrossWeight, OAT50(6), OAT60(6), OAT50(7), OAT60(7), Temp_Alt)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT50(7) + ((OAT60(7) - OAT50(7)) * Temp_Alt)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ABFuelIndex = Interpolate(34, 2, GrossWeight, OAT50(7), OAT60(7), OAT50(8), OAT60(8), Temp_Alt)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT50(8) + ((OAT60(8) - OAT50(8)) * Temp_Alt)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ABFuelIndex = Interpolate(36, 2, GrossWeight, OAT50(8), OAT60(8), OAT50(9), OAT60(9), Temp_Alt)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT50(9) + ((OAT60(9) - OAT50(9)) * Temp_Alt)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ABFuelIndex = Interpolate(38, 2, GrossWeight, OAT50(9), OAT60(9), OAT50(10), OAT60(10), Temp_Alt)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT50(10) + ((OAT60(10) - OAT50(10)) * Temp_Alt)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ABFuelIndex = Interpolate(40, 2, GrossWeight, OAT50(10), OAT60(10), OAT50(11), OAT60(11), Temp_Alt)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT50(11) + ((OAT60(11) - OAT50(11)) * Temp_Alt)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ' For 43000 lb, the lower-altitude arguments are 11.75 and 11.75 and the
                ' upper-altitude ones are 12.8 and 12.8. Neither pair changes with weight.
                ABFuelIndex = Interpolate(42, 2, GrossWeight, OAT50(11), OAT60(11), OAT50(12), OAT60(12), Temp_Alt)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT50(12) + ((OAT60(12) - OAT50(12)) * Temp_Alt)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ABFuelIndex = Interpolate(44, 2, GrossWeight, OAT50(12), OAT60(12), OAT50(13), OAT60(13), Temp_Alt)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT50(13) + ((OAT60(13) - OAT50(13)) * Temp_Alt)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ABFuelIndex = Interpolate(46, 2, GrossWeight, OAT50(13), OAT60(13), OAT50(14), OAT60(14), Temp_Alt)
            ElseIf GrossWeight = 48 Then
                ABFuelIndex = OAT50(14) + ((OAT60(14) - OAT50(14)) * Temp_Alt)
            End If
        ElseIf CruiseAlt = 50000 Then
            ' 50000 ft is the last altitude read from the table; 50001 ft falls to the final Else
            ' and returns 0. At 31000 lb the result is the midpoint of 8.7 and 10.45, which is
            ' 9.575.
            If GrossWeight = 20 Then
                ' At exactly 50000 ft and 20000 lb the method returns 4.98. This is the highest
                ' entry in the 20000-lb column; the band below only approaches it.
                ABFuelIndex = OAT60(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ALT_Multiplier = (GrossWeight - 20) / 2
                ABFuelIndex = OAT60(0) - ((OAT60(0) - OAT60(1)) * ALT_Multiplier)
            ElseIf GrossWeight = 22 Then
                ABFuelIndex = OAT60(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ALT_Multiplier = (GrossWeight - 22) / 2
                ABFuelIndex = OAT60(1) - ((OAT60(1) - OAT60(2)) * ALT_Multiplier)
            ElseIf GrossWeight = 24 Then
                ABFuelIndex = OAT60(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ALT_Multiplier = (GrossWeight - 24) / 2
                ABFuelIndex = OAT60(2) - ((OAT60(2) - OAT60(3)) * ALT_Multiplier)
            ElseIf GrossWeight = 26 Then
                ABFuelIndex = OAT60(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ALT_Multiplier = (GrossWeight - 26) / 2
                ABFuelIndex = OAT60(3) - ((OAT60(3) - OAT60(4)) * ALT_Multiplier)
            ElseIf GrossWeight = 28 Then
                ABFuelIndex = OAT60(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ALT_Multiplier = (GrossWeight - 28) / 2
                ' At 29000 lb and 50000 ft the result is the midpoint of 7.65 and 8.7, which is
                ' 8.175.
                ABFuelIndex = OAT60(4) - ((OAT60(4) - OAT60(5)) * ALT_Multiplier)
            ElseIf GrossWeight = 30 Then
                ABFuelIndex = OAT60(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ALT_Multiplier = (GrossWeight - 30) / 2
                ABFuelIndex = OAT60(5) - ((OAT60(5) - OAT60(6)) * ALT_Multiplier)
            ElseIf GrossWeight = 32 Then
                ABFuelIndex = OAT60(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ALT_Multiplier = (GrossWeight - 32) / 2
                ABFuelIndex = OAT60(6) - ((OAT60(6) - OAT60(7)) * ALT_Multiplier)
            ElseIf GrossWeight = 34 Then
                ABFuelIndex = OAT60(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ALT_Multiplier = (GrossWeight - 34) / 2
                ABFuelIndex = OAT60(7) - ((OAT60(7) - OAT60(8)) * ALT_Multiplier)
            ElseIf GrossWeight = 36 Then
                ABFuelIndex = OAT60(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ALT_Multiplier = (GrossWeight - 36) / 2
                ABFuelIndex = OAT60(8) - ((OAT60(8) - OAT60(9)) * ALT_Multiplier)
            ElseIf GrossWeight = 38 Then
                ABFuelIndex = OAT60(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ALT_Multiplier = (GrossWeight - 38) / 2
                ABFuelIndex = OAT60(9) - ((OAT60(9) - OAT60(10)) * ALT_Multiplier)
            ElseIf GrossWeight = 40 Then
                ABFuelIndex = OAT60(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ALT_Multiplier = (GrossWeight - 40) / 2
                ABFuelIndex = OAT60(10) - ((OAT60(10) - OAT60(11)) * ALT_Multiplier)
            ElseIf GrossWeight = 42 Then
                ABFuelIndex = OAT60(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ALT_Multiplier = (GrossWeight - 42) / 2
                ABFuelIndex = OAT60(11) - ((OAT60(11) - OAT60(12)) * ALT_Multiplier)
            ElseIf GrossWeight = 44 Then
                ABFuelIndex = OAT60(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ALT_Multiplier = (GrossWeight - 44) / 2
                ABFuelIndex = OAT60(12) - ((OAT60(12) - OAT60(13)) * ALT_Multiplier)
            ElseIf GrossWeight = 46 Then
                ABFuelIndex = OAT60(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ALT_Multiplier = (GrossWeight - 46) / 2
                ABFuelIndex = OAT60(13) - ((OAT60(13) - OAT60(14)) * ALT_Multiplier)
            ElseIf GrossWeight = 48 Then
                ' At 48000 lb and exactly 50000 ft the method returns 12.8, the largest entry
                ' anywhere in the table.
                ABFuelIndex = OAT60(14)
            End If
        Else
            ' Reached for altitudes below 0 or above 50000 ft. Together with the early exit at
            ' zero, every altitude outside 1 to 50000 returns 0. CruiseAlt is an Integer, so each
            ' value from 1 to 50000 hits exactly one of the equality or open-band branches above.
            ABFuelIndex = 0
        End If
    End Function

End Class
