Option Strict Off
Option Explicit On

Partial Public Class clsPW220

    '''*******************************************************************
    ''' <summary>
    ''' MIL climb index table
    ''' </summary>
    ''' <param name="GrossWeight">Gross weight</param>
    ''' <param name="CruiseAlt">Cruise altitude in feet</param>
    ''' <returns>MIL climb index value</returns>
    '''*******************************************************************
    Public Function MilClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        'gives MIL Climb Index in Min/1000 Ft at Gross Weights From 18 to 38 In Steps of 2 and at CruiseALT from 0 to 45000 in Steps of 5000 in FEET MSL
        Dim CIndex(0 To 10) As Double
        ' CIndex is the 0 ft row, and CIndex1 through CIndex9 are the rows for 5000 through 45000
        ' ft, one row for every 5000 ft. Within each row, index k holds the value for a gross
        ' weight of 18 + 2k thousand lb, so index 0 is 18 and index 10 is 38.
        Dim CIndex1(0 To 10) As Double
        ' CIndex2 holds the 10000 ft row. The 5000 to 10000 ft band, the exact 10000 ft branch and
        ' the 10000 to 15000 ft band all read it, so editing one of its values moves results on
        ' both sides of 10000 ft at once.
        Dim CIndex2(0 To 10) As Double
        ' CIndex3 holds the 15000 ft row, read by the bands on either side of 15000 ft and by the
        ' exact 15000 ft branch.
        Dim CIndex3(0 To 10) As Double
        ' CIndex4 holds the 20000 ft row, and the same three blocks around 20000 ft share it.
        Dim CIndex4(0 To 10) As Double
        ' CIndex5 holds the 25000 ft row, which governs every altitude from just above 20000 ft to
        ' just below 30000 ft.
        Dim CIndex5(0 To 10) As Double
        ' CIndex6 holds the 30000 ft row, read from just above 25000 ft to just below 35000 ft.
        Dim CIndex6(0 To 10) As Double
        ' CIndex7 holds the 35000 ft row, read from just above 30000 ft to just below 40000 ft.
        Dim CIndex7(0 To 10) As Double
        ' CIndex8 holds the 40000 ft row, read from just above 35000 ft to just below 45000 ft.
        Dim CIndex8(0 To 10) As Double
        ' CIndex9 holds the 45000 ft row, the top one, so only the 40000 to 45000 ft band and the
        ' exact 45000 ft branch read it. Adding a row above it would need a new array, a new band
        ' block and a new exact block, and the final Else would then have to start higher.
        Dim CIndex9(0 To 10) As Double

        ' When no weight branch below matches, this initial 0.0 is the value that gets returned.
        Dim CIndexValue As Double = 0.0

        ' The 0 ft row is all zeros, so the band from 0 to 5000 ft scales the 5000 ft value down
        ' in proportion to altitude.
        CIndex(0) = 0.0
        ' If any entry in this row were set above zero, altitudes just above 0 ft would start from
        ' that value. Exactly 0 ft would still return 0.0 from its own branch, so the result would
        ' jump at sea level.
        CIndex(1) = 0.0
        CIndex(2) = 0.0
        CIndex(3) = 0.0
        CIndex(4) = 0.0
        CIndex(5) = 0.0
        CIndex(6) = 0.0
        CIndex(7) = 0.0
        CIndex(8) = 0.0
        CIndex(9) = 0.0
        ' With every entry zero, each blend in the 0 to 5000 ft band reduces to the 5000 ft value
        ' times the altitude fraction. For the 38 column at 2500 ft that is 0.5 * 0.5 = 0.25.
        CIndex(10) = 0.0


        ' In every row the values never fall as the index rises, and each column rises from one
        ' row to the next. Keeping that order when editing numbers keeps the straight-line blends
        ' below rising with both weight and altitude.
        CIndex1(0) = 0.2
        ' 0.2, the 18 column at 5000 ft, is the smallest nonzero value anywhere in the table.
        CIndex1(1) = 0.24
        CIndex1(2) = 0.26
        CIndex1(3) = 0.3
        CIndex1(4) = 0.33
        ' Index 5 is the 28 column, the middle one of the eleven.
        CIndex1(5) = 0.35
        CIndex1(6) = 0.37
        CIndex1(7) = 0.4
        CIndex1(8) = 0.43
        CIndex1(9) = 0.47
        ' Across all eleven weights the 5000 ft row spans only 0.2 to 0.5, so weight moves the
        ' result little at low altitude. Adding a column past 38 would mean growing every array
        ' and adding branches to all 18 altitude blocks that test the weight, each of which holds
        ' 21 weight branches.
        CIndex1(10) = 0.5


        ' Every entry in the 10000 ft row is more than twice the 5000 ft entry in its column: 0.48
        ' against 0.2 for 18, and 1.15 against 0.5 for 38.
        CIndex2(0) = 0.48
        CIndex2(1) = 0.55
        CIndex2(2) = 0.6
        CIndex2(3) = 0.65
        CIndex2(4) = 0.73
        ' 0.8 is the 28 column at 10000 ft. A rounded weight of 28 at exactly 10000 ft returns it
        ' unchanged.
        CIndex2(5) = 0.8
        CIndex2(6) = 0.85
        CIndex2(7) = 0.92
        CIndex2(8) = 1.0
        CIndex2(9) = 1.05
        ' 1.15, the 38 column at 10000 ft, is the top end of the 5000 to 10000 ft band for that
        ' column and the bottom end of the band above it, where it rises toward 1.9.
        CIndex2(10) = 1.15


        ' In the 15000 ft row the step from one column to the next reaches 0.16. The largest step
        ' is 0.1 in the 10000 ft row and 0.04 in the 5000 ft row.
        CIndex3(0) = 0.8
        CIndex3(1) = 0.92
        CIndex3(2) = 1.01
        CIndex3(3) = 1.13
        CIndex3(4) = 1.22
        ' The 28 to 30 step in this row is 0.07, its smallest, so a rounded weight of 29 at
        ' exactly 15000 ft gives only 1.415.
        CIndex3(5) = 1.38
        CIndex3(6) = 1.45
        CIndex3(7) = 1.58
        CIndex3(8) = 1.69
        CIndex3(9) = 1.81
        ' 1.9 is the 38 column at 15000 ft, the upper end that the 10000 to 15000 ft band reaches
        ' in that column.
        CIndex3(10) = 1.9


        ' The 20000 ft row runs from 1.1 at 18 to 2.6 at 38, a spread of 1.5 across the weight
        ' range.
        CIndex4(0) = 1.1
        CIndex4(1) = 1.22
        CIndex4(2) = 1.38
        CIndex4(3) = 1.52
        CIndex4(4) = 1.65
        ' 1.8 is the 28 column at 20000 ft. It is the upper end used in the 16000 ft, 28 example.
        CIndex4(5) = 1.8
        CIndex4(6) = 1.98
        CIndex4(7) = 2.12
        CIndex4(8) = 2.24
        CIndex4(9) = 2.45
        ' 2.6 is the 38 column at 20000 ft. The 20000 to 25000 ft band blends it toward 3.4.
        CIndex4(10) = 2.6


        ' The 25000 ft row runs from 1.39 to 3.4. The 18 column rises by 0.29 from the row below,
        ' and the 38 column rises by 0.8.
        CIndex5(0) = 1.39
        CIndex5(1) = 1.55
        CIndex5(2) = 1.73
        CIndex5(3) = 1.92
        CIndex5(4) = 2.1
        ' 2.3 is the 28 column at 25000 ft.
        CIndex5(5) = 2.3
        CIndex5(6) = 2.5
        CIndex5(7) = 2.72
        CIndex5(8) = 2.93
        CIndex5(9) = 3.19
        CIndex5(10) = 3.4


        ' The 30000 ft row runs from 1.75 to 4.45.
        CIndex6(0) = 1.75
        CIndex6(1) = 1.95
        CIndex6(2) = 2.2
        CIndex6(3) = 2.42
        CIndex6(4) = 2.68
        ' 2.92 is the 28 column at 30000 ft. A rounded weight of 27 here takes the midpoint of
        ' 2.68 and 2.92, which is 2.8.
        CIndex6(5) = 2.92
        CIndex6(6) = 3.2
        CIndex6(7) = 3.5
        CIndex6(8) = 3.8
        CIndex6(9) = 4.15
        ' 4.45 is the 38 column at 30000 ft. In the bands on either side it is blended with 3.4
        ' below and 6.5 above.
        CIndex6(10) = 4.45


        ' In the 35000 ft row the column steps widen toward heavier weights: 0.3 from 18 to 20,
        ' and 0.65 from 36 to 38.
        CIndex7(0) = 2.2
        CIndex7(1) = 2.5
        CIndex7(2) = 2.8
        CIndex7(3) = 3.13
        CIndex7(4) = 3.45
        CIndex7(5) = 3.82
        CIndex7(6) = 4.2
        CIndex7(7) = 4.68
        CIndex7(8) = 5.2
        CIndex7(9) = 5.85
        ' 6.5 is the 38 column at 35000 ft. The step up to 11.4 at 40000 ft is the largest
        ' row-to-row step in that column.
        CIndex7(10) = 6.5


        ' The 40000 ft row runs from 2.9 to 11.4. Its column steps grow from 0.43 between 18 and
        ' 20 to 1.8 between 34 and 36, then drop to zero from 36 to 38.
        CIndex8(0) = 2.9
        CIndex8(1) = 3.33
        CIndex8(2) = 3.8
        CIndex8(3) = 4.3
        CIndex8(4) = 4.9
        CIndex8(5) = 5.68
        CIndex8(6) = 6.62
        CIndex8(7) = 7.9
        ' 9.6 is the 34 column here. The same number also sits in the 45000 ft row at index 4, the
        ' 26 column.
        CIndex8(8) = 9.6
        ' At 40000 ft the 36 and 38 columns both hold 11.4, so every weight from 36 to 38 gives
        ' 11.4 at that altitude.
        CIndex8(9) = 11.4 'changed from 10.4
        ' Because this entry equals the 36 entry, the exact 40000 ft branch does not change with
        ' weight from 36 to 38. In this column the bands on either side still rise with altitude,
        ' from 6.5 up to 11.4 and from 11.4 up to 12.0.
        CIndex8(10) = 11.4 'changed from 12.0


        ' The 45000 ft row starts at 4.05, and its steps grow from 18 to 26: 0.75, 0.93, 1.4 and
        ' 2.47.
        CIndex9(0) = 4.05
        CIndex9(1) = 4.8
        CIndex9(2) = 5.73
        CIndex9(3) = 7.13
        ' 9.6 is the 26 column at 45000 ft. The step from here to 12.0 at 28 is 2.4.
        CIndex9(4) = 9.6
        ' From index 5 through 10 the 45000 ft row holds 12.0. At 45000 ft every weight from 28 to
        ' 38 therefore gives 12.0, and above 40000 ft those weights blend toward 12.0.
        CIndex9(5) = 12.0 'changed from 14.7
        CIndex9(6) = 12.0
        CIndex9(7) = 12.0
        CIndex9(8) = 12.0
        CIndex9(9) = 12.0
        ' 12.0 is the largest value stored in the table, and it fills the 45000 ft row from index
        ' 5 to index 10.
        CIndex9(10) = 12.0

        ' The division gives a Double. With Option Strict Off it goes back into the Integer
        ' parameter rounded to the nearest whole number, with halves going to even: 27400 becomes
        ' 27, 26500 becomes 26 and 27500 becomes 28. The weight must be passed in pounds. Inputs
        ' from 17500 to 38500 land on 18 to 38; anything else matches no branch and returns 0.0.
        ' Being ByVal, the caller's own variable is not changed.
        GrossWeight = GrossWeight / 1000

        ' Holds a fraction from 0 to 1. In the between-altitude branches it is the position inside
        ' a 5000 ft band. In the exact-altitude branches it is the position between two weight
        ' columns.
        Dim temp As Double

        'CHECK GROSS WEIGHT

        '18 TO 38 IN STEP OF 2 AND CHECK CRUISE ALTITUDE
        If CruiseAlt = 0 Then
            ' Sea level returns 0.0 outright, which agrees with the all-zero 0 ft row.
            CIndexValue = 0.0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' This is the fraction of the way from 0 to 5000 ft; 2500 ft gives 0.5. Both ends are
            ' excluded here, so the value stays strictly between 0 and 1.
            temp = (CruiseAlt - 0) / 5000
            ' GrossWeight is a whole number after rounding. Each between test, such as > 18 And <
            ' 20, can therefore only be met by the single odd value between the two columns, here
            ' 19.
            If GrossWeight = 18 Then
                ' A straight-line blend from the 0 ft value to the 5000 ft value in the 18 column.
                ' At 2500 ft this is 0 + (0.2 - 0) * 0.5 = 0.1.
                CIndexValue = (CIndex(0)) + ((CIndex1(0) - CIndex(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' The arguments are, in order: the lower column's weight, the 2 thousand lb column
                ' spacing, and the weight. Next come the four corner values: the lower-altitude
                ' and upper-altitude values at the lower weight, then the same pair at the next
                ' weight. The altitude fraction comes last. Every call below keeps this order.
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex(0), CIndex1(0), CIndex(1), CIndex1(1), temp)
            ElseIf GrossWeight = 20 Then
                ' For the 20 column the 0 ft end is zero, so at 1000 ft (temp 0.2) this gives 0.24
                ' * 0.2 = 0.048.
                CIndexValue = (CIndex(1)) + ((CIndex1(1) - CIndex(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The only weight that reaches here is 21. The corner values passed are 0, 0.24, 0
                ' and 0.26, so both lower-altitude corners are zero.
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex(1), CIndex1(1), CIndex(2), CIndex1(2), temp)
            ElseIf GrossWeight = 22 Then
                ' At 2500 ft the 22 column gives 0.26 * 0.5 = 0.13.
                CIndexValue = (CIndex(2)) + ((CIndex1(2) - CIndex(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Every Interpolate call in this band passes two zero corners, because its lower
                ' row is the all-zero CIndex.
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex(2), CIndex1(2), CIndex(3), CIndex1(3), temp)
            ElseIf GrossWeight = 24 Then
                ' At 4000 ft, temp 0.8, the 24 column gives 0.3 * 0.8 = 0.24.
                CIndexValue = (CIndex(3)) + ((CIndex1(3) - CIndex(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex(3), CIndex1(3), CIndex(4), CIndex1(4), temp)
            ElseIf GrossWeight = 26 Then
                ' At 2500 ft the 26 column gives 0.33 * 0.5 = 0.165.
                CIndexValue = (CIndex(4)) + ((CIndex1(4) - CIndex(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex(4), CIndex1(4), CIndex(5), CIndex1(5), temp)
            ElseIf GrossWeight = 28 Then
                ' At 1000 ft the 28 column gives 0.35 * 0.2 = 0.07.
                CIndexValue = (CIndex(5)) + ((CIndex1(5) - CIndex(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex(5), CIndex1(5), CIndex(6), CIndex1(6), temp)
            ElseIf GrossWeight = 30 Then
                ' At 2500 ft the 30 column gives 0.37 * 0.5 = 0.185.
                CIndexValue = (CIndex(6)) + ((CIndex1(6) - CIndex(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex(6), CIndex1(6), CIndex(7), CIndex1(7), temp)
            ElseIf GrossWeight = 32 Then
                ' At 1000 ft the 32 column gives 0.4 * 0.2 = 0.08.
                CIndexValue = (CIndex(7)) + ((CIndex1(7) - CIndex(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex(7), CIndex1(7), CIndex(8), CIndex1(8), temp)
            ElseIf GrossWeight = 34 Then
                ' At 4000 ft the 34 column gives 0.43 * 0.8 = 0.344.
                CIndexValue = (CIndex(8)) + ((CIndex1(8) - CIndex(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex(8), CIndex1(8), CIndex(9), CIndex1(9), temp)
            ElseIf GrossWeight = 36 Then
                ' At 2500 ft the 36 column gives 0.47 * 0.5 = 0.235.
                CIndexValue = (CIndex(9)) + ((CIndex1(9) - CIndex(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' The only weight that reaches here is 37. Its corners are 0, 0.47, 0 and 0.5,
                ' with the altitude fraction from the top of this band.
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex(9), CIndex1(9), CIndex(10), CIndex1(10), temp)
            ElseIf GrossWeight = 38 Then
                ' 38 is the last column. A rounded weight of 39 or more falls through every test
                ' in this band and leaves the result at 0.0.
                CIndexValue = (CIndex(10)) + ((CIndex1(10) - CIndex(10)) * temp)
            End If
        ElseIf CruiseAlt = 5000 Then
            ' At an exact table altitude only the weight direction is blended, so this branch
            ' reads a single row and temp becomes a weight fraction. That row is the same end
            ' value the bands above and below reach, so the result has no jump at this altitude.
            If GrossWeight = 18 Then
                ' A rounded weight of 18 returns 0.2 directly. In the even-weight branches temp is
                ' neither set nor read.
                CIndexValue = CIndex1(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' This is the fraction of the way from the 18 column to the 20 column. A rounded
                ' weight of 19 always gives 0.5.
                temp = (GrossWeight - 18) / 2
                ' Written as a - (a - b) * t, which equals a + (b - a) * t. At 19 this is 0.2 -
                ' (0.2 - 0.24) * 0.5 = 0.22.
                CIndexValue = CIndex1(0) - ((CIndex1(0) - CIndex1(1)) * temp)
            ElseIf GrossWeight = 20 Then
                ' At exactly 5000 ft, 20 returns 0.24 with no blending.
                CIndexValue = CIndex1(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The / operator yields a Double in VB. With \ the integer division would give 0
                ' for 21, and the branch would return the 20 column value. As with 19, only 21
                ' reaches here, so temp is always 0.5.
                temp = (GrossWeight - 20) / 2
                ' At 21 this gives 0.24 - (0.24 - 0.26) * 0.5 = 0.25, the midpoint of the two
                ' columns.
                CIndexValue = CIndex1(1) - ((CIndex1(1) - CIndex1(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex1(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                ' At 23 this gives 0.26 - (0.26 - 0.3) * 0.5 = 0.28.
                CIndexValue = CIndex1(2) - ((CIndex1(2) - CIndex1(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex1(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                ' At 25 this gives 0.3 - (0.3 - 0.33) * 0.5 = 0.315.
                CIndexValue = CIndex1(3) - ((CIndex1(3) - CIndex1(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex1(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                ' At 27 this gives 0.33 - (0.33 - 0.35) * 0.5 = 0.34.
                CIndexValue = CIndex1(4) - ((CIndex1(4) - CIndex1(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex1(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                ' At 29 this gives 0.35 - (0.35 - 0.37) * 0.5 = 0.36.
                CIndexValue = CIndex1(5) - ((CIndex1(5) - CIndex1(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex1(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                ' At 31 this gives 0.37 - (0.37 - 0.4) * 0.5 = 0.385.
                CIndexValue = CIndex1(6) - ((CIndex1(6) - CIndex1(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex1(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                ' At 33 this gives 0.4 - (0.4 - 0.43) * 0.5 = 0.415.
                CIndexValue = CIndex1(7) - ((CIndex1(7) - CIndex1(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex1(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                ' At 35 this gives 0.43 - (0.43 - 0.47) * 0.5 = 0.45.
                CIndexValue = CIndex1(8) - ((CIndex1(8) - CIndex1(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex1(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                ' At 37 this gives 0.47 - (0.47 - 0.5) * 0.5 = 0.485.
                CIndexValue = CIndex1(9) - ((CIndex1(9) - CIndex1(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' 38 returns 0.5, the top of the 5000 ft row. A rounded weight of 39 or more finds
                ' no branch in this block, and the result stays 0.0.
                CIndexValue = CIndex1(10)
            End If
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' This band runs from the 5000 ft row (CIndex1) to the 10000 ft row (CIndex2); 7500 ft
            ' gives temp 0.5. Exactly 5000 or 10000 never reaches this band, because those
            ' altitudes take the exact-altitude branches.
            temp = (CruiseAlt - 5000) / 5000
            ' This block repeats the weight branches of the 0 to 5000 ft band, one row higher.
            ' Even weights use the inline single-column blend, and odd weights go through
            ' Interpolate.
            If GrossWeight = 18 Then
                ' At 7500 ft and 18 this gives 0.2 + (0.48 - 0.2) * 0.5 = 0.34.
                CIndexValue = (CIndex1(0)) + ((CIndex2(0) - CIndex1(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' At 7500 ft and a rounded weight of 19, the corners passed are 0.2 and 0.48 for
                ' the 18 column and 0.24 and 0.55 for the 20 column, with temp 0.5.
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex1(0), CIndex2(0), CIndex1(1), CIndex2(1), temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = (CIndex1(1)) + ((CIndex2(1) - CIndex1(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' For 21 the corners are 0.24 and 0.55 at 20, then 0.26 and 0.6 at 22.
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex1(1), CIndex2(1), CIndex1(2), CIndex2(2), temp)
            ElseIf GrossWeight = 22 Then
                ' At 7500 ft the 22 column gives 0.26 + (0.6 - 0.26) * 0.5 = 0.43.
                CIndexValue = (CIndex1(2)) + ((CIndex2(2) - CIndex1(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex1(2), CIndex2(2), CIndex1(3), CIndex2(3), temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = (CIndex1(3)) + ((CIndex2(3) - CIndex1(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex1(3), CIndex2(3), CIndex1(4), CIndex2(4), temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = (CIndex1(4)) + ((CIndex2(4) - CIndex1(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex1(4), CIndex2(4), CIndex1(5), CIndex2(5), temp)
            ElseIf GrossWeight = 28 Then
                ' At 7500 ft the 28 column gives 0.35 + (0.8 - 0.35) * 0.5 = 0.575.
                CIndexValue = (CIndex1(5)) + ((CIndex2(5) - CIndex1(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex1(5), CIndex2(5), CIndex1(6), CIndex2(6), temp)
            ElseIf GrossWeight = 30 Then
                ' At 6000 ft (temp 0.2) the 30 column gives 0.37 + (0.85 - 0.37) * 0.2 = 0.466.
                CIndexValue = (CIndex1(6)) + ((CIndex2(6) - CIndex1(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex1(6), CIndex2(6), CIndex1(7), CIndex2(7), temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = (CIndex1(7)) + ((CIndex2(7) - CIndex1(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ' For 33 the corners are 0.4 and 0.92 at 32, then 0.43 and 1.0 at 34.
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex1(7), CIndex2(7), CIndex1(8), CIndex2(8), temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = (CIndex1(8)) + ((CIndex2(8) - CIndex1(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex1(8), CIndex2(8), CIndex1(9), CIndex2(9), temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = (CIndex1(9)) + ((CIndex2(9) - CIndex1(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex1(9), CIndex2(9), CIndex1(10), CIndex2(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 9000 ft (temp 0.8) the 38 column gives 0.5 + (1.15 - 0.5) * 0.8 = 1.02.
                CIndexValue = (CIndex1(10)) + ((CIndex2(10) - CIndex1(10)) * temp)
            End If
        ElseIf CruiseAlt = 10000 Then
            ' Exactly 10000 ft reads only CIndex2.
            If GrossWeight = 18 Then
                ' At exactly 10000 ft, 18 returns 0.48, the value the 9999 ft band result
                ' approaches in this column.
                CIndexValue = CIndex2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 0.48 - (0.48 - 0.55) * 0.5 = 0.515.
                CIndexValue = CIndex2(0) - ((CIndex2(0) - CIndex2(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                ' At 21 this gives 0.55 - (0.55 - 0.6) * 0.5 = 0.575.
                CIndexValue = CIndex2(1) - ((CIndex2(1) - CIndex2(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                CIndexValue = CIndex2(2) - ((CIndex2(2) - CIndex2(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                ' At 25 this gives 0.65 - (0.65 - 0.73) * 0.5 = 0.69.
                CIndexValue = CIndex2(3) - ((CIndex2(3) - CIndex2(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                CIndexValue = CIndex2(4) - ((CIndex2(4) - CIndex2(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                ' At 29 this gives 0.8 - (0.8 - 0.85) * 0.5 = 0.825.
                CIndexValue = CIndex2(5) - ((CIndex2(5) - CIndex2(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                CIndexValue = CIndex2(6) - ((CIndex2(6) - CIndex2(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                ' At 33 this gives 0.92 - (0.92 - 1.0) * 0.5 = 0.96.
                CIndexValue = CIndex2(7) - ((CIndex2(7) - CIndex2(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                CIndexValue = CIndex2(8) - ((CIndex2(8) - CIndex2(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                ' At 37 this gives 1.05 - (1.05 - 1.15) * 0.5 = 1.1.
                CIndexValue = CIndex2(9) - ((CIndex2(9) - CIndex2(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' 38 returns 1.15, and heavier rounded weights fall through to 0.0.
                CIndexValue = CIndex2(10)
            End If
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' This band runs from CIndex2 (10000 ft) to CIndex3 (15000 ft); 12000 ft gives temp
            ' 2000 / 5000 = 0.4.
            temp = (CruiseAlt - 10000) / 5000
            ' Exactly 10000 ft was caught by the previous block, so temp here is always above 0
            ' and below 1.
            If GrossWeight = 18 Then
                ' At 12000 ft and 18 this gives 0.48 + (0.8 - 0.48) * 0.4 = 0.608.
                CIndexValue = (CIndex2(0)) + ((CIndex3(0) - CIndex2(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' For 19 the corners are 0.48 and 0.8 at 18, then 0.55 and 0.92 at 20.
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex2(0), CIndex3(0), CIndex2(1), CIndex3(1), temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = (CIndex2(1)) + ((CIndex3(1) - CIndex2(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex2(1), CIndex3(1), CIndex2(2), CIndex3(2), temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = (CIndex2(2)) + ((CIndex3(2) - CIndex2(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex2(2), CIndex3(2), CIndex2(3), CIndex3(3), temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = (CIndex2(3)) + ((CIndex3(3) - CIndex2(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex2(3), CIndex3(3), CIndex2(4), CIndex3(4), temp)
            ElseIf GrossWeight = 26 Then
                ' At 12000 ft the 26 column gives 0.73 + (1.22 - 0.73) * 0.4 = 0.926.
                CIndexValue = (CIndex2(4)) + ((CIndex3(4) - CIndex2(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex2(4), CIndex3(4), CIndex2(5), CIndex3(5), temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = (CIndex2(5)) + ((CIndex3(5) - CIndex2(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex2(5), CIndex3(5), CIndex2(6), CIndex3(6), temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = (CIndex2(6)) + ((CIndex3(6) - CIndex2(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex2(6), CIndex3(6), CIndex2(7), CIndex3(7), temp)
            ElseIf GrossWeight = 32 Then
                ' At 12000 ft the 32 column gives 0.92 + (1.58 - 0.92) * 0.4 = 1.184.
                CIndexValue = (CIndex2(7)) + ((CIndex3(7) - CIndex2(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex2(7), CIndex3(7), CIndex2(8), CIndex3(8), temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = (CIndex2(8)) + ((CIndex3(8) - CIndex2(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex2(8), CIndex3(8), CIndex2(9), CIndex3(9), temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = (CIndex2(9)) + ((CIndex3(9) - CIndex2(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' For 37 the corners are 1.05 and 1.81 at 36, then 1.15 and 1.9 at 38.
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex2(9), CIndex3(9), CIndex2(10), CIndex3(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 14000 ft (temp 0.8) the 38 column gives 1.15 + (1.9 - 1.15) * 0.8 = 1.75.
                CIndexValue = (CIndex2(10)) + ((CIndex3(10) - CIndex2(10)) * temp)
            End If
        ElseIf CruiseAlt = 15000 Then
            ' Exactly 15000 ft reads only CIndex3.
            If GrossWeight = 18 Then
                ' At exactly 15000 ft, 18 returns 0.8.
                CIndexValue = CIndex3(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 0.8 - (0.8 - 0.92) * 0.5 = 0.86.
                CIndexValue = CIndex3(0) - ((CIndex3(0) - CIndex3(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex3(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                CIndexValue = CIndex3(1) - ((CIndex3(1) - CIndex3(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex3(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                ' At 23 this gives 1.01 - (1.01 - 1.13) * 0.5 = 1.07.
                CIndexValue = CIndex3(2) - ((CIndex3(2) - CIndex3(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex3(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                CIndexValue = CIndex3(3) - ((CIndex3(3) - CIndex3(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex3(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                CIndexValue = CIndex3(4) - ((CIndex3(4) - CIndex3(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex3(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                ' At 29 this gives 1.38 - (1.38 - 1.45) * 0.5 = 1.415.
                CIndexValue = CIndex3(5) - ((CIndex3(5) - CIndex3(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex3(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                CIndexValue = CIndex3(6) - ((CIndex3(6) - CIndex3(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex3(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                CIndexValue = CIndex3(7) - ((CIndex3(7) - CIndex3(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex3(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                ' At 35 this gives 1.69 - (1.69 - 1.81) * 0.5 = 1.75.
                CIndexValue = CIndex3(8) - ((CIndex3(8) - CIndex3(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex3(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                CIndexValue = CIndex3(9) - ((CIndex3(9) - CIndex3(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' 38 returns 1.9.
                CIndexValue = CIndex3(10)
            End If
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' This band runs from CIndex3 (15000 ft) to CIndex4 (20000 ft); 16000 ft gives temp
            ' 0.2.
            temp = (CruiseAlt - 15000) / 5000
            If GrossWeight = 18 Then
                ' At 16000 ft the 18 column gives 0.8 + (1.1 - 0.8) * 0.2 = 0.86.
                CIndexValue = (CIndex3(0)) + ((CIndex4(0) - CIndex3(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex3(0), CIndex4(0), CIndex3(1), CIndex4(1), temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = (CIndex3(1)) + ((CIndex4(1) - CIndex3(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex3(1), CIndex4(1), CIndex3(2), CIndex4(2), temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = (CIndex3(2)) + ((CIndex4(2) - CIndex3(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex3(2), CIndex4(2), CIndex3(3), CIndex4(3), temp)
            ElseIf GrossWeight = 24 Then
                ' At 19000 ft (temp 0.8) the 24 column gives 1.13 + (1.52 - 1.13) * 0.8 = 1.442.
                CIndexValue = (CIndex3(3)) + ((CIndex4(3) - CIndex3(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex3(3), CIndex4(3), CIndex3(4), CIndex4(4), temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = (CIndex3(4)) + ((CIndex4(4) - CIndex3(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex3(4), CIndex4(4), CIndex3(5), CIndex4(5), temp)
            ElseIf GrossWeight = 28 Then
                ' At 16000 ft and 28 this gives 1.38 + (1.8 - 1.38) * 0.2 = 1.464.
                CIndexValue = (CIndex3(5)) + ((CIndex4(5) - CIndex3(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex3(5), CIndex4(5), CIndex3(6), CIndex4(6), temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = (CIndex3(6)) + ((CIndex4(6) - CIndex3(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ' For 31 the corners are 1.45 and 1.98 at 30, then 1.58 and 2.12 at 32.
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex3(6), CIndex4(6), CIndex3(7), CIndex4(7), temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = (CIndex3(7)) + ((CIndex4(7) - CIndex3(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex3(7), CIndex4(7), CIndex3(8), CIndex4(8), temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = (CIndex3(8)) + ((CIndex4(8) - CIndex3(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex3(8), CIndex4(8), CIndex3(9), CIndex4(9), temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = (CIndex3(9)) + ((CIndex4(9) - CIndex3(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex3(9), CIndex4(9), CIndex3(10), CIndex4(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 16000 ft the 38 column gives 1.9 + (2.6 - 1.9) * 0.2 = 2.04.
                CIndexValue = (CIndex3(10)) + ((CIndex4(10) - CIndex3(10)) * temp)
            End If
        ElseIf CruiseAlt = 20000 Then
            ' Exactly 20000 ft reads only CIndex4.
            If GrossWeight = 18 Then
                ' At exactly 20000 ft, 18 returns 1.1.
                CIndexValue = CIndex4(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 1.1 - (1.1 - 1.22) * 0.5 = 1.16.
                CIndexValue = CIndex4(0) - ((CIndex4(0) - CIndex4(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex4(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                ' At 21 this gives 1.22 - (1.22 - 1.38) * 0.5 = 1.3.
                CIndexValue = CIndex4(1) - ((CIndex4(1) - CIndex4(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex4(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                CIndexValue = CIndex4(2) - ((CIndex4(2) - CIndex4(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex4(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                CIndexValue = CIndex4(3) - ((CIndex4(3) - CIndex4(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex4(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                CIndexValue = CIndex4(4) - ((CIndex4(4) - CIndex4(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex4(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                CIndexValue = CIndex4(5) - ((CIndex4(5) - CIndex4(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex4(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                ' At 31 this gives 1.98 - (1.98 - 2.12) * 0.5 = 2.05.
                CIndexValue = CIndex4(6) - ((CIndex4(6) - CIndex4(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex4(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                CIndexValue = CIndex4(7) - ((CIndex4(7) - CIndex4(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex4(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                CIndexValue = CIndex4(8) - ((CIndex4(8) - CIndex4(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex4(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                ' At 37 this gives 2.45 - (2.45 - 2.6) * 0.5 = 2.525.
                CIndexValue = CIndex4(9) - ((CIndex4(9) - CIndex4(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' 38 returns 2.6.
                CIndexValue = CIndex4(10)
            End If
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' This band runs from CIndex4 (20000 ft) to CIndex5 (25000 ft); 23750 ft gives temp
            ' 0.75.
            temp = (CruiseAlt - 20000) / 5000
            If GrossWeight = 18 Then
                ' At 23750 ft and 18 this gives 1.1 + (1.39 - 1.1) * 0.75 = 1.3175.
                CIndexValue = (CIndex4(0)) + ((CIndex5(0) - CIndex4(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' For 19 the corners are 1.1 and 1.39 at 18, then 1.22 and 1.55 at 20.
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex4(0), CIndex5(0), CIndex4(1), CIndex5(1), temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = (CIndex4(1)) + ((CIndex5(1) - CIndex4(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex4(1), CIndex5(1), CIndex4(2), CIndex5(2), temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = (CIndex4(2)) + ((CIndex5(2) - CIndex4(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex4(2), CIndex5(2), CIndex4(3), CIndex5(3), temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = (CIndex4(3)) + ((CIndex5(3) - CIndex4(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex4(3), CIndex5(3), CIndex4(4), CIndex5(4), temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = (CIndex4(4)) + ((CIndex5(4) - CIndex4(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex4(4), CIndex5(4), CIndex4(5), CIndex5(5), temp)
            ElseIf GrossWeight = 28 Then
                ' At 23750 ft the 28 column gives 1.8 + (2.3 - 1.8) * 0.75 = 2.175.
                CIndexValue = (CIndex4(5)) + ((CIndex5(5) - CIndex4(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex4(5), CIndex5(5), CIndex4(6), CIndex5(6), temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = (CIndex4(6)) + ((CIndex5(6) - CIndex4(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex4(6), CIndex5(6), CIndex4(7), CIndex5(7), temp)
            ElseIf GrossWeight = 32 Then
                ' At 21000 ft (temp 0.2) the 32 column gives 2.12 + (2.72 - 2.12) * 0.2 = 2.24.
                CIndexValue = (CIndex4(7)) + ((CIndex5(7) - CIndex4(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex4(7), CIndex5(7), CIndex4(8), CIndex5(8), temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = (CIndex4(8)) + ((CIndex5(8) - CIndex4(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex4(8), CIndex5(8), CIndex4(9), CIndex5(9), temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = (CIndex4(9)) + ((CIndex5(9) - CIndex4(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex4(9), CIndex5(9), CIndex4(10), CIndex5(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 23750 ft the 38 column gives 2.6 + (3.4 - 2.6) * 0.75 = 3.2.
                CIndexValue = (CIndex4(10)) + ((CIndex5(10) - CIndex4(10)) * temp)
            End If
        ElseIf CruiseAlt = 25000 Then
            ' Exactly 25000 ft reads only CIndex5.
            If GrossWeight = 18 Then
                ' At exactly 25000 ft, 18 returns 1.39.
                CIndexValue = CIndex5(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 1.39 - (1.39 - 1.55) * 0.5 = 1.47.
                CIndexValue = CIndex5(0) - ((CIndex5(0) - CIndex5(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex5(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                CIndexValue = CIndex5(1) - ((CIndex5(1) - CIndex5(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex5(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                CIndexValue = CIndex5(2) - ((CIndex5(2) - CIndex5(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex5(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                ' At 25 this gives 1.92 - (1.92 - 2.1) * 0.5 = 2.01.
                CIndexValue = CIndex5(3) - ((CIndex5(3) - CIndex5(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex5(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                CIndexValue = CIndex5(4) - ((CIndex5(4) - CIndex5(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex5(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                CIndexValue = CIndex5(5) - ((CIndex5(5) - CIndex5(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex5(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                CIndexValue = CIndex5(6) - ((CIndex5(6) - CIndex5(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex5(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                ' At 33 this gives 2.72 - (2.72 - 2.93) * 0.5 = 2.825.
                CIndexValue = CIndex5(7) - ((CIndex5(7) - CIndex5(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex5(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                CIndexValue = CIndex5(8) - ((CIndex5(8) - CIndex5(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex5(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                ' At 37 this gives 3.19 - (3.19 - 3.4) * 0.5 = 3.295.
                CIndexValue = CIndex5(9) - ((CIndex5(9) - CIndex5(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' At 25000 ft and 38 this returns 3.4.
                CIndexValue = CIndex5(10)
            End If
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' This band runs from CIndex5 (25000 ft) to CIndex6 (30000 ft).
            temp = (CruiseAlt - 25000) / 5000
            If GrossWeight = 18 Then
                ' At 26000 ft (temp 0.2) the 18 column gives 1.39 + (1.75 - 1.39) * 0.2 = 1.462.
                CIndexValue = (CIndex5(0)) + ((CIndex6(0) - CIndex5(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex5(0), CIndex6(0), CIndex5(1), CIndex6(1), temp)
            ElseIf GrossWeight = 20 Then
                ' At 26000 ft the 20 column gives 1.55 + (1.95 - 1.55) * 0.2 = 1.63.
                CIndexValue = (CIndex5(1)) + ((CIndex6(1) - CIndex5(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex5(1), CIndex6(1), CIndex5(2), CIndex6(2), temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = (CIndex5(2)) + ((CIndex6(2) - CIndex5(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex5(2), CIndex6(2), CIndex5(3), CIndex6(3), temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = (CIndex5(3)) + ((CIndex6(3) - CIndex5(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex5(3), CIndex6(3), CIndex5(4), CIndex6(4), temp)
            ElseIf GrossWeight = 26 Then
                ' At 28000 ft (temp 0.6) the 26 column gives 2.1 + (2.68 - 2.1) * 0.6 = 2.448.
                CIndexValue = (CIndex5(4)) + ((CIndex6(4) - CIndex5(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex5(4), CIndex6(4), CIndex5(5), CIndex6(5), temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = (CIndex5(5)) + ((CIndex6(5) - CIndex5(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex5(5), CIndex6(5), CIndex5(6), CIndex6(6), temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = (CIndex5(6)) + ((CIndex6(6) - CIndex5(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex5(6), CIndex6(6), CIndex5(7), CIndex6(7), temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = (CIndex5(7)) + ((CIndex6(7) - CIndex5(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex5(7), CIndex6(7), CIndex5(8), CIndex6(8), temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = (CIndex5(8)) + ((CIndex6(8) - CIndex5(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex5(8), CIndex6(8), CIndex5(9), CIndex6(9), temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = (CIndex5(9)) + ((CIndex6(9) - CIndex5(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' For 37 the corners are 3.19 and 4.15 at 36, then 3.4 and 4.45 at 38.
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex5(9), CIndex6(9), CIndex5(10), CIndex6(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 27500 ft and 38 this gives 3.4 + (4.45 - 3.4) * 0.5 = 3.925.
                CIndexValue = (CIndex5(10)) + ((CIndex6(10) - CIndex5(10)) * temp)
            End If
        ElseIf CruiseAlt = 30000 Then
            ' Exactly 30000 ft reads only CIndex6.
            If GrossWeight = 18 Then
                ' At exactly 30000 ft, 18 returns 1.75.
                CIndexValue = CIndex6(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 1.75 - (1.75 - 1.95) * 0.5 = 1.85.
                CIndexValue = CIndex6(0) - ((CIndex6(0) - CIndex6(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex6(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                CIndexValue = CIndex6(1) - ((CIndex6(1) - CIndex6(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex6(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                CIndexValue = CIndex6(2) - ((CIndex6(2) - CIndex6(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex6(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                CIndexValue = CIndex6(3) - ((CIndex6(3) - CIndex6(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex6(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                ' At 27 this gives 2.68 - (2.68 - 2.92) * 0.5 = 2.8.
                CIndexValue = CIndex6(4) - ((CIndex6(4) - CIndex6(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex6(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                CIndexValue = CIndex6(5) - ((CIndex6(5) - CIndex6(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex6(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                CIndexValue = CIndex6(6) - ((CIndex6(6) - CIndex6(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex6(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                CIndexValue = CIndex6(7) - ((CIndex6(7) - CIndex6(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex6(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                ' At 35 this gives 3.8 - (3.8 - 4.15) * 0.5 = 3.975.
                CIndexValue = CIndex6(8) - ((CIndex6(8) - CIndex6(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex6(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                CIndexValue = CIndex6(9) - ((CIndex6(9) - CIndex6(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' 38 returns 4.45.
                CIndexValue = CIndex6(10)
            End If
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' This band runs from CIndex6 (30000 ft) to CIndex7 (35000 ft).
            temp = (CruiseAlt - 30000) / 5000
            If GrossWeight = 18 Then
                ' At 32500 ft the 18 column gives 1.75 + (2.2 - 1.75) * 0.5 = 1.975.
                CIndexValue = (CIndex6(0)) + ((CIndex7(0) - CIndex6(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex6(0), CIndex7(0), CIndex6(1), CIndex7(1), temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = (CIndex6(1)) + ((CIndex7(1) - CIndex6(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex6(1), CIndex7(1), CIndex6(2), CIndex7(2), temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = (CIndex6(2)) + ((CIndex7(2) - CIndex6(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex6(2), CIndex7(2), CIndex6(3), CIndex7(3), temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = (CIndex6(3)) + ((CIndex7(3) - CIndex6(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex6(3), CIndex7(3), CIndex6(4), CIndex7(4), temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = (CIndex6(4)) + ((CIndex7(4) - CIndex6(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex6(4), CIndex7(4), CIndex6(5), CIndex7(5), temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = (CIndex6(5)) + ((CIndex7(5) - CIndex6(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex6(5), CIndex7(5), CIndex6(6), CIndex7(6), temp)
            ElseIf GrossWeight = 30 Then
                ' At 32500 ft and 30 this gives 3.2 + (4.2 - 3.2) * 0.5 = 3.7.
                CIndexValue = (CIndex6(6)) + ((CIndex7(6) - CIndex6(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ' For 31 the corners are 3.2 and 4.2 at 30, then 3.5 and 4.68 at 32.
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex6(6), CIndex7(6), CIndex6(7), CIndex7(7), temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = (CIndex6(7)) + ((CIndex7(7) - CIndex6(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex6(7), CIndex7(7), CIndex6(8), CIndex7(8), temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = (CIndex6(8)) + ((CIndex7(8) - CIndex6(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex6(8), CIndex7(8), CIndex6(9), CIndex7(9), temp)
            ElseIf GrossWeight = 36 Then
                ' At 31000 ft (temp 0.2) the 36 column gives 4.15 + (5.85 - 4.15) * 0.2 = 4.49.
                CIndexValue = (CIndex6(9)) + ((CIndex7(9) - CIndex6(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex6(9), CIndex7(9), CIndex6(10), CIndex7(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 34000 ft (temp 0.8) the 38 column gives 4.45 + (6.5 - 4.45) * 0.8 = 6.09.
                CIndexValue = (CIndex6(10)) + ((CIndex7(10) - CIndex6(10)) * temp)
            End If
        ElseIf CruiseAlt = 35000 Then
            ' Exactly 35000 ft reads only CIndex7.
            If GrossWeight = 18 Then
                ' At exactly 35000 ft, 18 returns 2.2.
                CIndexValue = CIndex7(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 2.2 - (2.2 - 2.5) * 0.5 = 2.35.
                CIndexValue = CIndex7(0) - ((CIndex7(0) - CIndex7(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex7(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                CIndexValue = CIndex7(1) - ((CIndex7(1) - CIndex7(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex7(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                ' At 23 this gives 2.8 - (2.8 - 3.13) * 0.5 = 2.965.
                CIndexValue = CIndex7(2) - ((CIndex7(2) - CIndex7(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex7(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                CIndexValue = CIndex7(3) - ((CIndex7(3) - CIndex7(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex7(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                CIndexValue = CIndex7(4) - ((CIndex7(4) - CIndex7(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex7(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                CIndexValue = CIndex7(5) - ((CIndex7(5) - CIndex7(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex7(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                ' At 31 this gives 4.2 - (4.2 - 4.68) * 0.5 = 4.44.
                CIndexValue = CIndex7(6) - ((CIndex7(6) - CIndex7(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex7(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                CIndexValue = CIndex7(7) - ((CIndex7(7) - CIndex7(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex7(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                CIndexValue = CIndex7(8) - ((CIndex7(8) - CIndex7(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex7(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                ' At 37 this gives 5.85 - (5.85 - 6.5) * 0.5 = 6.175.
                CIndexValue = CIndex7(9) - ((CIndex7(9) - CIndex7(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' 38 returns 6.5.
                CIndexValue = CIndex7(10)
            End If
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' This band runs from CIndex7 (35000 ft) to CIndex8 (40000 ft). The row-to-row steps
            ' are largest here: the 38 column climbs from 6.5 to 11.4.
            temp = (CruiseAlt - 35000) / 5000
            If GrossWeight = 18 Then
                ' At 36000 ft (temp 0.2) the 18 column gives 2.2 + (2.9 - 2.2) * 0.2 = 2.34.
                CIndexValue = (CIndex7(0)) + ((CIndex8(0) - CIndex7(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex7(0), CIndex8(0), CIndex7(1), CIndex8(1), temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = (CIndex7(1)) + ((CIndex8(1) - CIndex7(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex7(1), CIndex8(1), CIndex7(2), CIndex8(2), temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = (CIndex7(2)) + ((CIndex8(2) - CIndex7(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex7(2), CIndex8(2), CIndex7(3), CIndex8(3), temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = (CIndex7(3)) + ((CIndex8(3) - CIndex7(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex7(3), CIndex8(3), CIndex7(4), CIndex8(4), temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = (CIndex7(4)) + ((CIndex8(4) - CIndex7(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex7(4), CIndex8(4), CIndex7(5), CIndex8(5), temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = (CIndex7(5)) + ((CIndex8(5) - CIndex7(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex7(5), CIndex8(5), CIndex7(6), CIndex8(6), temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = (CIndex7(6)) + ((CIndex8(6) - CIndex7(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex7(6), CIndex8(6), CIndex7(7), CIndex8(7), temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = (CIndex7(7)) + ((CIndex8(7) - CIndex7(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex7(7), CIndex8(7), CIndex7(8), CIndex8(8), temp)
            ElseIf GrossWeight = 34 Then
                ' At 39000 ft (temp 0.8) the 34 column gives 5.2 + (9.6 - 5.2) * 0.8 = 8.72.
                CIndexValue = (CIndex7(8)) + ((CIndex8(8) - CIndex7(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex7(8), CIndex8(8), CIndex7(9), CIndex8(9), temp)
            ElseIf GrossWeight = 36 Then
                ' At 37500 ft the 36 column gives 5.85 + (11.4 - 5.85) * 0.5 = 8.625.
                CIndexValue = (CIndex7(9)) + ((CIndex8(9) - CIndex7(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' For 37 the corners are 5.85 and 11.4 at 36, then 6.5 and 11.4 at 38, so both
                ' upper-altitude corners hold the same value.
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex7(9), CIndex8(9), CIndex7(10), CIndex8(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 37500 ft and 38 this gives 6.5 + (11.4 - 6.5) * 0.5 = 8.95.
                CIndexValue = (CIndex7(10)) + ((CIndex8(10) - CIndex7(10)) * temp)
            End If
        ElseIf CruiseAlt = 40000 Then
            ' Exactly 40000 ft reads only CIndex8.
            If GrossWeight = 18 Then
                ' At exactly 40000 ft, 18 returns 2.9.
                CIndexValue = CIndex8(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 2.9 - (2.9 - 3.33) * 0.5 = 3.115.
                CIndexValue = CIndex8(0) - ((CIndex8(0) - CIndex8(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex8(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                ' At 21 this gives 3.33 - (3.33 - 3.8) * 0.5 = 3.565.
                CIndexValue = CIndex8(1) - ((CIndex8(1) - CIndex8(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex8(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                CIndexValue = CIndex8(2) - ((CIndex8(2) - CIndex8(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex8(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                CIndexValue = CIndex8(3) - ((CIndex8(3) - CIndex8(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex8(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                CIndexValue = CIndex8(4) - ((CIndex8(4) - CIndex8(5)) * temp)
            ElseIf GrossWeight = 28 Then
                CIndexValue = CIndex8(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                CIndexValue = CIndex8(5) - ((CIndex8(5) - CIndex8(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex8(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                CIndexValue = CIndex8(6) - ((CIndex8(6) - CIndex8(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex8(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                ' At 33 this gives 7.9 - (7.9 - 9.6) * 0.5 = 8.75.
                CIndexValue = CIndex8(7) - ((CIndex8(7) - CIndex8(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex8(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                ' At 35 this gives 9.6 - (9.6 - 11.4) * 0.5 = 10.5.
                CIndexValue = CIndex8(8) - ((CIndex8(8) - CIndex8(9)) * temp)
            ElseIf GrossWeight = 36 Then
                ' 36 returns 11.4, the same value that 37 and 38 get at this altitude.
                CIndexValue = CIndex8(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                ' Both ends of this step are 11.4, so a rounded weight of 37 also gives 11.4.
                CIndexValue = CIndex8(9) - ((CIndex8(9) - CIndex8(10)) * temp)
            ElseIf GrossWeight = 38 Then
                CIndexValue = CIndex8(10)
            End If
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' This band runs from CIndex8 (40000 ft) to CIndex9 (45000 ft), the top two rows.
            temp = (CruiseAlt - 40000) / 5000
            If GrossWeight = 18 Then
                ' At 41000 ft (temp 0.2) the 18 column gives 2.9 + (4.05 - 2.9) * 0.2 = 3.13.
                CIndexValue = (CIndex8(0)) + ((CIndex9(0) - CIndex8(0)) * temp)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CIndexValue = Interpolate(18, 2, GrossWeight, CIndex8(0), CIndex9(0), CIndex8(1), CIndex9(1), temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = (CIndex8(1)) + ((CIndex9(1) - CIndex8(1)) * temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CIndexValue = Interpolate(20, 2, GrossWeight, CIndex8(1), CIndex9(1), CIndex8(2), CIndex9(2), temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = (CIndex8(2)) + ((CIndex9(2) - CIndex8(2)) * temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CIndexValue = Interpolate(22, 2, GrossWeight, CIndex8(2), CIndex9(2), CIndex8(3), CIndex9(3), temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = (CIndex8(3)) + ((CIndex9(3) - CIndex8(3)) * temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CIndexValue = Interpolate(24, 2, GrossWeight, CIndex8(3), CIndex9(3), CIndex8(4), CIndex9(4), temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = (CIndex8(4)) + ((CIndex9(4) - CIndex8(4)) * temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CIndexValue = Interpolate(26, 2, GrossWeight, CIndex8(4), CIndex9(4), CIndex8(5), CIndex9(5), temp)
            ElseIf GrossWeight = 28 Then
                ' At 44000 ft (temp 0.8) the 28 column gives 5.68 + (12.0 - 5.68) * 0.8 = 10.736.
                CIndexValue = (CIndex8(5)) + ((CIndex9(5) - CIndex8(5)) * temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CIndexValue = Interpolate(28, 2, GrossWeight, CIndex8(5), CIndex9(5), CIndex8(6), CIndex9(6), temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = (CIndex8(6)) + ((CIndex9(6) - CIndex8(6)) * temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CIndexValue = Interpolate(30, 2, GrossWeight, CIndex8(6), CIndex9(6), CIndex8(7), CIndex9(7), temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = (CIndex8(7)) + ((CIndex9(7) - CIndex8(7)) * temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CIndexValue = Interpolate(32, 2, GrossWeight, CIndex8(7), CIndex9(7), CIndex8(8), CIndex9(8), temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = (CIndex8(8)) + ((CIndex9(8) - CIndex8(8)) * temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CIndexValue = Interpolate(34, 2, GrossWeight, CIndex8(8), CIndex9(8), CIndex8(9), CIndex9(9), temp)
            ElseIf GrossWeight = 36 Then
                ' At 44000 ft the 36 column gives 11.4 + (12.0 - 11.4) * 0.8 = 11.88.
                CIndexValue = (CIndex8(9)) + ((CIndex9(9) - CIndex8(9)) * temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' For 37 both weight columns hold the same pair, 11.4 at 40000 ft and 12.0 at
                ' 45000 ft.
                CIndexValue = Interpolate(36, 2, GrossWeight, CIndex8(9), CIndex9(9), CIndex8(10), CIndex9(10), temp)
            ElseIf GrossWeight = 38 Then
                ' At 42500 ft and 38 this gives 11.4 + (12.0 - 11.4) * 0.5 = 11.7.
                CIndexValue = (CIndex8(10)) + ((CIndex9(10) - CIndex8(10)) * temp)
            End If
        ElseIf CruiseAlt = 45000 Then
            ' Exactly 45000 ft reads only CIndex9, the top row. 45000 is the highest altitude that
            ' gives a nonzero result.
            If GrossWeight = 18 Then
                ' At exactly 45000 ft, 18 returns 4.05.
                CIndexValue = CIndex9(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                temp = (GrossWeight - 18) / 2
                ' At 19 this gives 4.05 - (4.05 - 4.8) * 0.5 = 4.425.
                CIndexValue = CIndex9(0) - ((CIndex9(0) - CIndex9(1)) * temp)
            ElseIf GrossWeight = 20 Then
                CIndexValue = CIndex9(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                temp = (GrossWeight - 20) / 2
                ' At 21 this gives 4.8 - (4.8 - 5.73) * 0.5 = 5.265.
                CIndexValue = CIndex9(1) - ((CIndex9(1) - CIndex9(2)) * temp)
            ElseIf GrossWeight = 22 Then
                CIndexValue = CIndex9(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                temp = (GrossWeight - 22) / 2
                CIndexValue = CIndex9(2) - ((CIndex9(2) - CIndex9(3)) * temp)
            ElseIf GrossWeight = 24 Then
                CIndexValue = CIndex9(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                temp = (GrossWeight - 24) / 2
                ' At 25 this gives 7.13 - (7.13 - 9.6) * 0.5 = 8.365.
                CIndexValue = CIndex9(3) - ((CIndex9(3) - CIndex9(4)) * temp)
            ElseIf GrossWeight = 26 Then
                CIndexValue = CIndex9(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                temp = (GrossWeight - 26) / 2
                ' At 27 this gives 9.6 - (9.6 - 12.0) * 0.5 = 10.8.
                CIndexValue = CIndex9(4) - ((CIndex9(4) - CIndex9(5)) * temp)
            ElseIf GrossWeight = 28 Then
                ' 28 returns 12.0, and every even weight from 28 to 38 returns the same value
                ' here.
                CIndexValue = CIndex9(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                temp = (GrossWeight - 28) / 2
                ' From 28 upward both ends of each step are 12.0, so 29, 31, 33 and 35 give 12.0
                ' as well.
                CIndexValue = CIndex9(5) - ((CIndex9(5) - CIndex9(6)) * temp)
            ElseIf GrossWeight = 30 Then
                CIndexValue = CIndex9(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                temp = (GrossWeight - 30) / 2
                CIndexValue = CIndex9(6) - ((CIndex9(6) - CIndex9(7)) * temp)
            ElseIf GrossWeight = 32 Then
                CIndexValue = CIndex9(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                temp = (GrossWeight - 32) / 2
                CIndexValue = CIndex9(7) - ((CIndex9(7) - CIndex9(8)) * temp)
            ElseIf GrossWeight = 34 Then
                CIndexValue = CIndex9(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                temp = (GrossWeight - 34) / 2
                CIndexValue = CIndex9(8) - ((CIndex9(8) - CIndex9(9)) * temp)
            ElseIf GrossWeight = 36 Then
                CIndexValue = CIndex9(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                temp = (GrossWeight - 36) / 2
                ' Both columns hold 12.0, so 37 gives 12.0.
                CIndexValue = CIndex9(9) - ((CIndex9(9) - CIndex9(10)) * temp)
            ElseIf GrossWeight = 38 Then
                ' 38 returns 12.0. Heavier rounded weights match no branch and leave 0.0.
                CIndexValue = CIndex9(10)
            End If
        Else 'limits to 45000
            ' Reached for a negative altitude or one above 45000, and it returns the same 0.0 as
            ' sea level. A zero result alone therefore does not tell apart sea level, an altitude
            ' outside 0 to 45000 ft, and a weight outside the table.
            CIndexValue = 0.0
        End If

        ' Each path through the altitude and weight tests either sets CIndexValue or leaves its
        ' initial 0.0. The function therefore returns a stored table value, a blend of stored
        ' values, or 0.0.
        MilClimbIndex = CIndexValue

    End Function

End Class
