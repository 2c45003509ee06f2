Partial Public Class clsGE129
    ''' <summary>
    ''' Returns a climb index by reading the GW tables below at a gross weight and a cruise
    ''' altitude. CruiseAlt picks two neighbouring rows 5000 apart and GrossWeight picks two
    ''' neighbouring columns 2000 apart. Outside a CruiseAlt of 0 to 50000, or a rounded
    ''' GrossWeight of 20 to 48 thousand, the result is always 0.
    ''' </summary>
    Public Function ABClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        ' Index starts at 0.0 because a rounded GrossWeight below 20 or above 48 matches no
        ' branch in any band, so this starting value is what gets returned. Temp holds the
        ' altitude fraction in the bands between rows and the weight fraction in the exact-row
        ' bands.
        Dim Temp As Double, Index As Double = 0.0#
        ' Each array is one table row of 15 cells, index 0 to 14, because VB array bounds
        ' include the upper bound. The row grows by 5000 of CruiseAlt per array: GW20 at 0,
        ' GW22 at 5000, GW24 at 10000, and so on up to GW40 at 50000. Cell n is the column for
        ' a GrossWeight of 20 + 2n thousand, so index 0 is 20, index 5 is 30 and index 14 is
        ' 48.
        Dim GW20(14) As Double, GW22(14) As Double, GW24(14) As Double, GW26(14) As Double, GW28(14) As Double, GW30(14) As Double, GW32(14) As Double
        ' Keep the rows in this order and 5000 apart, because every band below names its two
        ' rows by hand. A new row or column also needs its own band or weight branch, or
        ' inputs that reach it return 0.
        Dim GW34(14) As Double, GW36(14) As Double, GW38(14) As Double, GW40(14) As Double

        ' The / operator returns a Double and CInt rounds a half to the even neighbour. So
        ' 21500 gives 22 and 22500 also gives 22, 20500 gives 20, 19500 gives 20, 48500 gives
        ' 48 and 48501 gives 49. From here GrossWeight is a whole number of thousands, so a
        ' weight branch sees either an even column value or the one odd value between two
        ' columns.
        GrossWeight = CInt(GrossWeight / 1000) 'conver to thousands

        '---------------------------------------------
        ' Initialize Table Values
        '---------------------------------------------
        GW20(0) = 0
        ' Every GW20 cell is 0, so at CruiseAlt 0 the index is 0 for every weight. Below 5000
        ' the result rises from 0 toward the GW22 cell as altitude grows.
        GW20(1) = 0
        ' Because every GW20 cell is 0, each formula in the band below 5000 reduces to the GW22
        ' cell times Temp. Example: CruiseAlt 2500 and GrossWeight 24 give Temp 0.5 and 0 + (0.06
        ' - 0) * 0.5 = 0.03.
        GW20(2) = 0
        GW20(3) = 0
        GW20(4) = 0
        GW20(5) = 0
        GW20(6) = 0
        GW20(7) = 0
        ' Index 8 is the 36 thousand column. With GW22(8) = 0.2 above it, CruiseAlt 1000 gives
        ' Temp 0.2 and a result of 0.2 * 0.2 = 0.04 for GrossWeight 36.
        GW20(8) = 0
        GW20(9) = 0
        GW20(10) = 0
        GW20(11) = 0
        GW20(12) = 0
        GW20(13) = 0
        ' This is the last cell a weight of 48 reads in the bottom row, because no index 15
        ' exists. A column for 50 thousand would need every array declared with an upper bound of
        ' 15, as well as new branches in every band.
        GW20(14) = 0

        ' In every row the cells never fall as the index, and so the weight, rises. At the
        ' same index each later row is never lower than the one before it. The direct formulas
        ' below always land between the two cells they mix.
        GW22(0) = 0.03
        ' At CruiseAlt 5000 a weight of 22 reads this cell directly. A weight of 21 reads the
        ' midpoint of 0.03 and 0.04, which is 0.03 - (0.03 - 0.04) * 0.5 = 0.035.
        GW22(1) = 0.04
        GW22(2) = 0.06
        GW22(3) = 0.08
        ' Column 4 is 28 thousand. In the 5000 to 10000 band, CruiseAlt 6000 gives Temp 0.2, and
        ' GrossWeight 28 gives 0.1 + (0.2 - 0.1) * 0.2 = 0.12.
        GW22(4) = 0.1
        GW22(5) = 0.13
        GW22(6) = 0.15
        ' The gap from this cell to GW22(8) = 0.2 is only 0.01, against 0.04 from GW22(6). So at
        ' CruiseAlt 5000 a weight of 33 gives 0.17 while 35 gives only 0.195.
        GW22(7) = 0.19
        GW22(8) = 0.2
        GW22(9) = 0.21
        GW22(10) = 0.23
        ' Column 11 is 42 thousand. A weight of 43 at CruiseAlt 5000 lands halfway between this
        ' cell and GW22(12) = 0.28, which gives 0.265.
        GW22(11) = 0.25
        GW22(12) = 0.28
        GW22(13) = 0.29
        ' A rounded weight of 48 reads this cell at exactly 5000, while 49 reaches no branch. So a
        ' GrossWeight of 48400 rounds to 48 and returns 0.3, but 48600 rounds to 49 and returns 0.
        GW22(14) = 0.3

        ' At CruiseAlt 10000 and GrossWeight 20 this cell is returned as it stands. Just below, at
        ' 9000, Temp is 0.8 and the same weight gives 0.03 + (0.05 - 0.03) * 0.8 = 0.046.
        GW24(0) = 0.05
        GW24(1) = 0.08
        GW24(2) = 0.11
        GW24(3) = 0.15
        ' Column 4 is 28 thousand. From 10000 toward 15000 this cell rises to GW26(4) = 0.31, so
        ' CruiseAlt 12500 gives 0.2 + 0.11 * 0.5 = 0.255 for GrossWeight 28.
        GW24(4) = 0.2
        GW24(5) = 0.25
        GW24(6) = 0.3
        ' As in GW22, the step after index 7 is small, 0.38 to 0.4 here. So at CruiseAlt 10000 the
        ' weights 34, 35 and 36 give 0.38, 0.39 and 0.4.
        GW24(7) = 0.38
        GW24(8) = 0.4
        GW24(9) = 0.42
        GW24(10) = 0.45
        ' Changing this cell shifts results in three places for weights 41 to 43: in the band
        ' below 10000, at exactly 10000 and in the band above. Each of those bands names GW24(11)
        ' by hand.
        GW24(11) = 0.5
        GW24(12) = 0.55
        GW24(13) = 0.58
        ' This top cell of the 10000 row is double GW22(14). In the 5000 to 10000 band a weight of
        ' 48 therefore climbs from 0.3 to 0.6. CruiseAlt 8000 gives Temp 0.6 and 0.3 + 0.3 * 0.6 =
        ' 0.48.
        GW24(14) = 0.6

        ' This cell equals GW24(0), so in the 10000 to 15000 band a weight of 20 returns 0.05 at
        ' every altitude. The difference that Temp multiplies is 0.
        GW26(0) = 0.05
        GW26(1) = 0.09
        ' Column 2 is 24 thousand. At CruiseAlt 15000, GrossWeight 23 reads between GW26(1) = 0.09
        ' and this cell, which gives 0.12.
        GW26(2) = 0.15
        GW26(3) = 0.22
        GW26(4) = 0.31
        GW26(5) = 0.39
        GW26(6) = 0.46
        GW26(7) = 0.54
        GW26(8) = 0.6
        GW26(9) = 0.64
        GW26(10) = 0.7
        ' A weight of 42 at CruiseAlt 12000 gives Temp 0.4. It mixes GW24(11) = 0.5 with this
        ' cell: 0.5 + (0.76 - 0.5) * 0.4 = 0.604.
        GW26(11) = 0.76
        GW26(12) = 0.82
        GW26(13) = 0.87
        ' At CruiseAlt 15000 a weight of 47 reads between GW26(13) = 0.87 and this cell, 0.91,
        ' which gives 0.89.
        GW26(14) = 0.91

        ' GW24, GW26 and GW28 all hold 0.05 at index 0. So for a weight of 20, every CruiseAlt
        ' from 10000 to 20000, the end rows included, returns 0.05.
        GW28(0) = 0.05
        GW28(1) = 0.1
        GW28(2) = 0.19
        ' Column 3 is 26 thousand. CruiseAlt 17500 gives Temp 0.5, and GrossWeight 26 gives 0.22 +
        ' (0.28 - 0.22) * 0.5 = 0.25.
        GW28(3) = 0.28
        GW28(4) = 0.41
        GW28(5) = 0.52
        GW28(6) = 0.61
        ' At CruiseAlt 20000 the weights 33 and 35 give 0.655 and 0.745. These are the midpoints
        ' on either side of this cell, using GW28(6) = 0.61 and GW28(8) = 0.79.
        GW28(7) = 0.7
        GW28(8) = 0.79
        GW28(9) = 0.85
        GW28(10) = 0.95
        ' At CruiseAlt 20000 this is the lightest column above 1. A weight of 41 gives (0.95 +
        ' 1.01) / 2 = 0.98, and 42 gives 1.01.
        GW28(11) = 1.01
        GW28(12) = 1.08
        GW28(13) = 1.15
        ' In the 20000 to 25000 band a weight of 48 moves from this 1.21 to GW30(14) = 1.62.
        ' CruiseAlt 21000 gives Temp 0.2 and 1.21 + 0.41 * 0.2 = 1.292.
        GW28(14) = 1.21

        ' This is double GW28(0), so a weight of 20 climbs from 0.05 to 0.1 across the band below
        ' 25000. CruiseAlt 24000 gives Temp 0.8 and 0.05 + 0.05 * 0.8 = 0.09.
        GW30(0) = 0.1
        GW30(1) = 0.2
        GW30(2) = 0.3
        GW30(3) = 0.45
        ' At CruiseAlt 25000 a weight of 27 gives the midpoint of GW30(3) = 0.45 and this 0.6,
        ' which is 0.525.
        GW30(4) = 0.6
        GW30(5) = 0.75
        GW30(6) = 0.85
        ' From index 5 to index 13 this row rises by 0.1 per column. So at CruiseAlt 25000 the odd
        ' weights from 31 to 45 give 0.8, 0.9 and so on, up to 1.5.
        GW30(7) = 0.95
        GW30(8) = 1.05
        GW30(9) = 1.15
        GW30(10) = 1.25
        GW30(11) = 1.35
        GW30(12) = 1.45
        GW30(13) = 1.55
        ' The last step in this row is 0.07, smaller than the 0.1 steps before it. So a weight of
        ' 47 at CruiseAlt 25000 gives (1.55 + 1.62) / 2 = 1.585.
        GW30(14) = 1.62

        ' This cell is more than double GW30(0), so a weight of 20 in the 25000 to 30000 band
        ' rises from 0.1 to 0.22. CruiseAlt 27500 gives 0.1 + 0.12 * 0.5 = 0.16.
        GW32(0) = 0.22
        GW32(1) = 0.38
        GW32(2) = 0.5
        GW32(3) = 0.65
        GW32(4) = 0.85
        ' Column 5 is 30 thousand. CruiseAlt 28000 gives Temp 0.6, and GrossWeight 30 gives 0.75 +
        ' (1.03 - 0.75) * 0.6 = 0.918.
        GW32(5) = 1.03
        GW32(6) = 1.18
        GW32(7) = 1.3
        GW32(8) = 1.45
        ' At CruiseAlt 30000 a weight of 37 reads halfway from GW32(8) = 1.45 to this 1.59, which
        ' gives 1.52.
        GW32(9) = 1.59
        GW32(10) = 1.7
        GW32(11) = 1.82
        GW32(12) = 1.95
        GW32(13) = 2.1
        GW32(14) = 2.21

        ' CruiseAlt 31000 gives Temp 0.2. A weight of 20 then gives 0.22 + (0.45 - 0.22) * 0.2 =
        ' 0.266.
        GW34(0) = 0.45
        GW34(1) = 0.61
        GW34(2) = 0.8
        ' The literal 1 is stored as a Double like every other cell. At CruiseAlt 35000 the
        ' weights 25 and 27 give 0.9 and 1.105, one on each side of this cell.
        GW34(3) = 1
        GW34(4) = 1.21
        GW34(5) = 1.41
        GW34(6) = 1.6
        ' Column 7 is 34 thousand. CruiseAlt 32500 gives Temp 0.5, and weight 34 gives 1.3 + (1.79
        ' - 1.3) * 0.5 = 1.545.
        GW34(7) = 1.79
        GW34(8) = 1.95
        GW34(9) = 2.12
        GW34(10) = 2.3
        GW34(11) = 2.48
        GW34(12) = 2.65
        GW34(13) = 2.85
        ' The last step, from 2.85 to 3.2, is 0.35, larger than any earlier step in this row. So a
        ' weight of 47 at CruiseAlt 35000 lands at 3.025, well above the 2.85 for 46.
        GW34(14) = 3.2

        ' Between 35000 and 40000 a weight of 20 moves from 0.45 to 0.8. CruiseAlt 39000 gives
        ' Temp 0.8 and 0.45 + 0.35 * 0.8 = 0.73.
        GW36(0) = 0.8
        GW36(1) = 1.02
        GW36(2) = 1.25
        GW36(3) = 1.5
        GW36(4) = 1.8
        GW36(5) = 2.05
        ' At CruiseAlt 40000 a weight of 31 gives the midpoint of GW36(5) = 2.05 and this 2.3,
        ' which is 2.175.
        GW36(6) = 2.3
        GW36(7) = 2.55
        GW36(8) = 2.8
        GW36(9) = 3.05
        GW36(10) = 3.35
        GW36(11) = 3.62
        ' Above index 10 the steps widen, 0.27, 0.33, 0.35 and 0.4. So at CruiseAlt 40000 a weight
        ' of 47 gives 4.5, against 3.2 for a weight of 39.
        GW36(12) = 3.95
        GW36(13) = 4.3
        GW36(14) = 4.7

        ' The last two cells are both 10.5, the largest value in any row, so this row is flat
        ' between 46 and 48 thousand.
        GW38(0) = 1.35
        ' In the 40000 to 45000 band a weight of 22 moves from GW36(1) = 1.02 to this 1.62.
        ' CruiseAlt 42500 gives 1.02 + 0.6 * 0.5 = 1.32.
        GW38(1) = 1.62
        GW38(2) = 1.9
        GW38(3) = 2.25
        GW38(4) = 2.65
        GW38(5) = 3.02
        GW38(6) = 3.42
        GW38(7) = 3.83
        GW38(8) = 4.32
        ' At CruiseAlt 45000 a weight of 39 reads between this cell and GW38(10) = 5.55, which
        ' gives 5.2.
        GW38(9) = 4.85
        GW38(10) = 5.55
        GW38(11) = 6.6
        ' The steps grow fast here, with 5.55, 6.6, 8.2 and 10.5 across indexes 10 to 13. So at
        ' CruiseAlt 45000 a weight of 43 gives 7.4 but 45 gives 9.35.
        GW38(12) = 8.2
        GW38(13) = 10.5
        ' In the band above 45000, weights 46 and 48 mix a 10.5 from this row with a 10.5 from
        ' GW40. So they return 10.5 for every CruiseAlt from 45000 to 50000.
        GW38(14) = 10.5

        ' From index 7, a GrossWeight of 34, every cell is 10.5, so heavier weights all read
        ' the same value at this row. The step from 5.75 at index 5 to 10.5 at index 7 makes
        ' results near 30 to 34 thousand change fast here.
        GW40(0) = 2.2
        ' A weight of 22 in the band below 50000 moves from 1.62 to this 2.65. CruiseAlt 46000
        ' gives Temp 0.2 and 1.62 + 1.03 * 0.2 = 1.826.
        GW40(1) = 2.65
        GW40(2) = 3.15
        GW40(3) = 3.8
        GW40(4) = 4.55
        ' Column 5 is 30 thousand. At CruiseAlt 50000 a weight of 29 gives the midpoint of GW40(4)
        ' = 4.55 and this 5.75, which is 5.15.
        GW40(5) = 5.75
        ' At CruiseAlt 50000 a weight of 31 gives (5.75 + 8.1) / 2 = 6.925. This row then jumps
        ' another 2.4 to reach 10.5 at index 7.
        GW40(6) = 8.1
        GW40(7) = 10.5
        GW40(8) = 10.5
        GW40(9) = 10.5
        GW40(10) = 10.5
        GW40(11) = 10.5
        GW40(12) = 10.5
        GW40(13) = 10.5
        GW40(14) = 10.5

        '-----------------------------------------------------------------------------------------------------------
        ' Start Index Calculations
        '-----------------------------------------------------------------------------------------------------------

        'check to see if in the 0m cruise alt arena
        If CruiseAlt = 0 Then
            ' Reading GW20 would give 0 for every weight as well, so the weight ladder is
            ' skipped. The weight is not checked, so an out-of-range weight also returns 0 at
            ' this altitude.
            Index = 0

            '-------------------------------------------
            'First Check to see if we are in the 5000M arena, if so, check to see where we are in the 5k arena to see what 4 table values
            'we'll need to interpolate between

        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then

            ' Temp is how far CruiseAlt lies from the 0 row toward the 5000 row. It is always
            ' strictly between 0 and 1 in this band. Floating-point division makes 2000 give
            ' 0.4, not 0. Example: CruiseAlt 2000 and GrossWeight 30 give 0 + (0.13 - 0) * 0.4
            ' = 0.052.
            Temp = (CruiseAlt - 0) / 5000
            ' An even weight sits on a column, so only that column's cells in the two rows are
            ' mixed by Temp. An odd weight lies between two columns and goes to Interpolate
            ' with all four surrounding cells.
            If GrossWeight = 20 Then
                ' The two cells are GW20(0) = 0 and GW22(0) = 0.03, so a weight of 20 rises from 0
                ' to 0.03 across this band. CruiseAlt 4000 gives Temp 0.8 and 0.024.
                Index = GW20(0) + ((GW22(0) - GW20(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The arguments are the lower column's weight and the column step of 2, then
                ' the weight itself. Next come the lower-row and upper-row cells of the lower
                ' column, then the same pair for the upper column, and last the altitude
                ' fraction. With whole thousands GrossWeight can only be 21 here, halfway
                ' between the two columns.
                Index = Interpolate(20, 2, GrossWeight, GW20(0), GW22(0), GW20(1), GW22(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' CruiseAlt 2500 gives Temp 0.5, and a weight of 22 gives 0 + (0.04 - 0) * 0.5 =
                ' 0.02.
                Index = GW20(1) + ((GW22(1) - GW20(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0 and 0.04 for column 1, then 0 and 0.06 for column 2.
                ' The only rounded weight that reaches this branch is 23.
                Index = Interpolate(22, 2, GrossWeight, GW20(1), GW22(1), GW20(2), GW22(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW20(2) + ((GW22(2) - GW20(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW20(2), GW22(2), GW20(3), GW22(3), Temp)
            ElseIf GrossWeight = 26 Then
                ' GW22(3) is 0.08, so CruiseAlt 1000 gives Temp 0.2 and a result of 0.08 * 0.2 =
                ' 0.016 for a weight of 26.
                Index = GW20(3) + ((GW22(3) - GW20(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW20(3), GW22(3), GW20(4), GW22(4), Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW20(4) + ((GW22(4) - GW20(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW20(4), GW22(4), GW20(5), GW22(5), Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW20(5) + ((GW22(5) - GW20(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW20(5), GW22(5), GW20(6), GW22(6), Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW20(6) + ((GW22(6) - GW20(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW20(6), GW22(6), GW20(7), GW22(7), Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW20(7) + ((GW22(7) - GW20(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW20(7), GW22(7), GW20(8), GW22(8), Temp)
            ElseIf GrossWeight = 36 Then
                ' CruiseAlt 4999, the highest Integer in this band, gives Temp 0.9998 and 0.2 *
                ' 0.9998 = 0.19996. That is just short of the 0.2 returned at exactly 5000.
                Index = GW20(8) + ((GW22(8) - GW20(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW20(8), GW22(8), GW20(9), GW22(9), Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW20(9) + ((GW22(9) - GW20(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW20(9), GW22(9), GW20(10), GW22(10), Temp)
            ElseIf GrossWeight = 40 Then
                ' The lowest positive Integer CruiseAlt, 1, gives Temp 0.0002. A weight of 40 then
                ' gives 0.23 * 0.0002 = 0.000046, close to the 0 returned at CruiseAlt 0.
                Index = GW20(10) + ((GW22(10) - GW20(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW20(10), GW22(10), GW20(11), GW22(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW20(11) + ((GW22(11) - GW20(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW20(11), GW22(11), GW20(12), GW22(12), Temp)
            ElseIf GrossWeight = 44 Then
                ' GW22(12) is 0.28, so CruiseAlt 3000 gives Temp 0.6 and 0.28 * 0.6 = 0.168 for a
                ' weight of 44.
                Index = GW20(12) + ((GW22(12) - GW20(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW20(12), GW22(12), GW20(13), GW22(13), Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW20(13) + ((GW22(13) - GW20(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The cells passed here are 0 and 0.29 for column 13, then 0 and 0.3 for column
                ' 14. Only a rounded weight of 47 reaches this branch.
                Index = Interpolate(46, 2, GrossWeight, GW20(13), GW22(13), GW20(14), GW22(14), Temp)
            ElseIf GrossWeight = 48 Then
                ' 48 is the last column, index 14. A rounded weight of 49 or more passes every
                ' branch and leaves Index at 0.
                Index = GW20(14) + ((GW22(14) - GW20(14)) * Temp)
            End If

        ElseIf CruiseAlt = 5000 Then 'If we are exactly at 5000 ft then take the 5000 ft table values directly (no need to interpolate)

            ' At an exact row altitude only the weight needs mixing, so every branch reads the
            ' GW22 row alone. For an even weight this gives the same value either neighbouring
            ' band would give at a Temp of 1 or 0, so results meet at the row. Example:
            ' GrossWeight 25 gives 0.06 - (0.06 - 0.08) * 0.5 = 0.07. Subtracting the negative
            ' difference is the same as counting up from the lower column.
            If GrossWeight = 20 Then
                ' A GrossWeight of 20400 rounds to 20 and returns 0.03 here with no arithmetic,
                ' because Temp is not read in the even-weight branches of this band.
                Index = GW22(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Temp is reused here as the weight fraction within the 2000 step. A
                ' whole-thousand weight between 20 and 22 can only be 21, so this is always
                ' 0.5 and the result is the midpoint of the two cells.
                Temp = (GrossWeight - 20) / 2
                Index = GW22(0) - ((GW22(0) - GW22(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                ' Raw weights of 21500, 22000 and 22499 all round to 22 and read 0.04 here. 21499
                ' rounds to 21 and takes the branch above instead.
                Index = GW22(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                ' A weight of 23 gives 0.04 - (0.04 - 0.06) * 0.5 = 0.05.
                Index = GW22(1) - ((GW22(1) - GW22(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW22(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                Index = GW22(2) - ((GW22(2) - GW22(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW22(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                ' A weight of 27 gives 0.08 - (0.08 - 0.1) * 0.5 = 0.09.
                Index = GW22(3) - ((GW22(3) - GW22(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW22(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                ' A weight of 29 sits between 0.1 and 0.13 and gives 0.115.
                Index = GW22(4) - ((GW22(4) - GW22(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW22(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                Index = GW22(5) - ((GW22(5) - GW22(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW22(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                Index = GW22(6) - ((GW22(6) - GW22(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW22(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                Index = GW22(7) - ((GW22(7) - GW22(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW22(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                ' A weight of 37 sits between 0.2 and 0.21 and gives 0.205.
                Index = GW22(8) - ((GW22(8) - GW22(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW22(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                Index = GW22(9) - ((GW22(9) - GW22(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW22(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                ' A weight of 41 sits between 0.23 and 0.25 and gives 0.24.
                Index = GW22(10) - ((GW22(10) - GW22(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW22(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW22(11) - ((GW22(11) - GW22(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW22(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                Index = GW22(12) - ((GW22(12) - GW22(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW22(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                ' A weight of 47 sits between 0.29 and 0.3 and gives 0.295.
                Index = GW22(13) - ((GW22(13) - GW22(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW22(14)
            End If

        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then

            ' Temp is the fraction from the 5000 row toward the 10000 row. Example: CruiseAlt
            ' 7500 and GrossWeight 30 use GW22(5) = 0.13 and GW24(5) = 0.25. With Temp 0.5
            ' that gives 0.13 + (0.25 - 0.13) * 0.5 = 0.19.
            Temp = (CruiseAlt - 5000) / 5000
            If GrossWeight = 20 Then
                ' A weight of 20 moves from GW22(0) = 0.03 to GW24(0) = 0.05. CruiseAlt 7500 gives
                ' 0.03 + 0.02 * 0.5 = 0.04.
                Index = GW22(0) + ((GW24(0) - GW22(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Same argument order as the band below 5000, with GW22 as the lower row and
                ' GW24 as the upper row. The weight is always 21 in this branch.
                Index = Interpolate(20, 2, GrossWeight, GW22(0), GW24(0), GW22(1), GW24(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' A weight of 22 moves from 0.04 to 0.08. CruiseAlt 6000 gives Temp 0.2 and 0.04 +
                ' 0.04 * 0.2 = 0.048.
                Index = GW22(1) + ((GW24(1) - GW22(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0.04 and 0.08 for column 1, then 0.06 and 0.11 for
                ' column 2.
                Index = Interpolate(22, 2, GrossWeight, GW22(1), GW24(1), GW22(2), GW24(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW22(2) + ((GW24(2) - GW22(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW22(2), GW24(2), GW22(3), GW24(3), Temp)
            ElseIf GrossWeight = 26 Then
                ' A weight of 26 moves from 0.08 to 0.15. CruiseAlt 9000 gives Temp 0.8 and 0.08 +
                ' 0.07 * 0.8 = 0.136.
                Index = GW22(3) + ((GW24(3) - GW22(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW22(3), GW24(3), GW22(4), GW24(4), Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW22(4) + ((GW24(4) - GW22(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ' The cells passed here are 0.1 and 0.2 for column 4, then 0.13 and 0.25 for
                ' column 5.
                Index = Interpolate(28, 2, GrossWeight, GW22(4), GW24(4), GW22(5), GW24(5), Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW22(5) + ((GW24(5) - GW22(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW22(5), GW24(5), GW22(6), GW24(6), Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW22(6) + ((GW24(6) - GW22(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW22(6), GW24(6), GW22(7), GW24(7), Temp)
            ElseIf GrossWeight = 34 Then
                ' A weight of 34 moves from 0.19 to 0.38. CruiseAlt 7000 gives Temp 0.4 and 0.19 +
                ' 0.19 * 0.4 = 0.266.
                Index = GW22(7) + ((GW24(7) - GW22(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW22(7), GW24(7), GW22(8), GW24(8), Temp)
            ElseIf GrossWeight = 36 Then
                ' CruiseAlt 5001 gives Temp 0.0002. A weight of 36 then gives 0.2 + 0.2 * 0.0002 =
                ' 0.20004, just above the 0.2 read at exactly 5000.
                Index = GW22(8) + ((GW24(8) - GW22(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW22(8), GW24(8), GW22(9), GW24(9), Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW22(9) + ((GW24(9) - GW22(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW22(9), GW24(9), GW22(10), GW24(10), Temp)
            ElseIf GrossWeight = 40 Then
                ' A weight of 40 moves from 0.23 to 0.45. CruiseAlt 8500 gives Temp 0.7 and 0.23 +
                ' 0.22 * 0.7 = 0.384.
                Index = GW22(10) + ((GW24(10) - GW22(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW22(10), GW24(10), GW22(11), GW24(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW22(11) + ((GW24(11) - GW22(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW22(11), GW24(11), GW22(12), GW24(12), Temp)
            ElseIf GrossWeight = 44 Then
                ' CruiseAlt 9999 gives Temp 0.9998. A weight of 44 then gives 0.28 + 0.27 * 0.9998
                ' = 0.549946, just under the 0.55 read at exactly 10000.
                Index = GW22(12) + ((GW24(12) - GW22(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW22(12), GW24(12), GW22(13), GW24(13), Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW22(13) + ((GW24(13) - GW22(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The cells passed here are 0.29 and 0.58 for column 13, then 0.3 and 0.6 for
                ' column 14.
                Index = Interpolate(46, 2, GrossWeight, GW22(13), GW24(13), GW22(14), GW24(14), Temp)
            ElseIf GrossWeight = 48 Then
                ' Weights past 48 reach no branch in this band either, so Index stays 0.
                Index = GW22(14) + ((GW24(14) - GW22(14)) * Temp)
            End If

        ElseIf CruiseAlt = 10000 Then

            ' Only the GW24 row is read. Example: GrossWeight 27 gives Temp (27 - 26) / 2 =
            ' 0.5 and 0.15 - (0.15 - 0.2) * 0.5 = 0.175.
            If GrossWeight = 20 Then
                ' Raw weights from 19500 through 20500 round to 20 and read this cell. 19499
                ' rounds to 19, matches no branch and returns 0.
                Index = GW24(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                Index = GW24(0) - ((GW24(0) - GW24(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW24(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                ' A weight of 23 sits between 0.08 and 0.11 and gives 0.095.
                Index = GW24(1) - ((GW24(1) - GW24(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW24(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                Index = GW24(2) - ((GW24(2) - GW24(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW24(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                Index = GW24(3) - ((GW24(3) - GW24(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW24(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                ' A weight of 29 sits between 0.2 and 0.25 and gives 0.225.
                Index = GW24(4) - ((GW24(4) - GW24(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW24(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                Index = GW24(5) - ((GW24(5) - GW24(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW24(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                ' A weight of 33 sits between 0.3 and 0.38 and gives 0.34.
                Index = GW24(6) - ((GW24(6) - GW24(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW24(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                Index = GW24(7) - ((GW24(7) - GW24(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW24(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW24(8) - ((GW24(8) - GW24(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW24(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                ' A weight of 39 sits between 0.42 and 0.45 and gives 0.435.
                Index = GW24(9) - ((GW24(9) - GW24(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW24(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                Index = GW24(10) - ((GW24(10) - GW24(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW24(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW24(11) - ((GW24(11) - GW24(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW24(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                ' A weight of 45 sits between 0.55 and 0.58 and gives 0.565.
                Index = GW24(12) - ((GW24(12) - GW24(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW24(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW24(13) - ((GW24(13) - GW24(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW24(14)
            End If

        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then

            ' Temp is the fraction from the 10000 row toward the 15000 row. Example: CruiseAlt
            ' 11000 gives Temp 0.2, and GrossWeight 40 uses GW24(10) = 0.45 and GW26(10) =
            ' 0.7. That gives 0.45 + 0.25 * 0.2 = 0.5.
            Temp = (CruiseAlt - 10000) / 5000
            If GrossWeight = 20 Then
                Index = GW24(0) + ((GW26(0) - GW24(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW24 is the lower row and GW26 the upper row. The cells for the column below
                ' the weight are passed before the cells for the column above it.
                Index = Interpolate(20, 2, GrossWeight, GW24(0), GW26(0), GW24(1), GW26(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' A weight of 22 moves from 0.08 to 0.09. CruiseAlt 12500 gives 0.08 + 0.01 * 0.5
                ' = 0.085.
                Index = GW24(1) + ((GW26(1) - GW24(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0.08 and 0.09 for column 1, then 0.11 and 0.15 for
                ' column 2.
                Index = Interpolate(22, 2, GrossWeight, GW24(1), GW26(1), GW24(2), GW26(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW24(2) + ((GW26(2) - GW24(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW24(2), GW26(2), GW24(3), GW26(3), Temp)
            ElseIf GrossWeight = 26 Then
                ' A weight of 26 moves from 0.15 to 0.22. CruiseAlt 14000 gives Temp 0.8 and 0.15
                ' + 0.07 * 0.8 = 0.206.
                Index = GW24(3) + ((GW26(3) - GW24(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW24(3), GW26(3), GW24(4), GW26(4), Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW24(4) + ((GW26(4) - GW24(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW24(4), GW26(4), GW24(5), GW26(5), Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW24(5) + ((GW26(5) - GW24(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW24(5), GW26(5), GW24(6), GW26(6), Temp)
            ElseIf GrossWeight = 32 Then
                ' A weight of 32 moves from 0.3 to 0.46. CruiseAlt 12500 gives 0.3 + 0.16 * 0.5 =
                ' 0.38.
                Index = GW24(6) + ((GW26(6) - GW24(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW24(6), GW26(6), GW24(7), GW26(7), Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW24(7) + ((GW26(7) - GW24(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW24(7), GW26(7), GW24(8), GW26(8), Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW24(8) + ((GW26(8) - GW24(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW24(8), GW26(8), GW24(9), GW26(9), Temp)
            ElseIf GrossWeight = 38 Then
                ' A weight of 38 moves from 0.42 to 0.64. CruiseAlt 13000 gives Temp 0.6 and 0.42
                ' + 0.22 * 0.6 = 0.552.
                Index = GW24(9) + ((GW26(9) - GW24(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW24(9), GW26(9), GW24(10), GW26(10), Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW24(10) + ((GW26(10) - GW24(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW24(10), GW26(10), GW24(11), GW26(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW24(11) + ((GW26(11) - GW24(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW24(11), GW26(11), GW24(12), GW26(12), Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW24(12) + ((GW26(12) - GW24(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW24(12), GW26(12), GW24(13), GW26(13), Temp)
            ElseIf GrossWeight = 46 Then
                ' A weight of 46 moves from 0.58 to 0.87. CruiseAlt 14500 gives Temp 0.9 and 0.58
                ' + 0.29 * 0.9 = 0.841.
                Index = GW24(13) + ((GW26(13) - GW24(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Index = Interpolate(46, 2, GrossWeight, GW24(13), GW26(13), GW24(14), GW26(14), Temp)
            ElseIf GrossWeight = 48 Then
                ' A weight of 48 moves from 0.6 to 0.91. CruiseAlt 12500 gives 0.6 + 0.31 * 0.5 =
                ' 0.755.
                Index = GW24(14) + ((GW26(14) - GW24(14)) * Temp)
            End If

        ElseIf CruiseAlt = 15000 Then

            ' Only the GW26 row is read. Example: GrossWeight 33 falls between GW26(6) = 0.46
            ' and GW26(7) = 0.54, and the 0.5 weight fraction gives 0.5.
            If GrossWeight = 20 Then
                Index = GW26(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 0.05 and 0.09 and gives 0.07.
                Index = GW26(0) - ((GW26(0) - GW26(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW26(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW26(1) - ((GW26(1) - GW26(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW26(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                Index = GW26(2) - ((GW26(2) - GW26(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW26(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                ' A weight of 27 sits between 0.22 and 0.31 and gives 0.265.
                Index = GW26(3) - ((GW26(3) - GW26(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW26(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                Index = GW26(4) - ((GW26(4) - GW26(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW26(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                ' A weight of 31 sits between 0.39 and 0.46 and gives 0.425.
                Index = GW26(5) - ((GW26(5) - GW26(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW26(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                Index = GW26(6) - ((GW26(6) - GW26(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW26(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                Index = GW26(7) - ((GW26(7) - GW26(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW26(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                ' A weight of 37 sits between 0.6 and 0.64 and gives 0.62.
                Index = GW26(8) - ((GW26(8) - GW26(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW26(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                Index = GW26(9) - ((GW26(9) - GW26(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW26(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                Index = GW26(10) - ((GW26(10) - GW26(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW26(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                ' A weight of 43 sits between 0.76 and 0.82 and gives 0.79.
                Index = GW26(11) - ((GW26(11) - GW26(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW26(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                Index = GW26(12) - ((GW26(12) - GW26(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW26(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW26(13) - ((GW26(13) - GW26(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW26(14)
            End If

        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then

            ' Temp is the fraction from the 15000 row toward the 20000 row. Example: CruiseAlt
            ' 16000 gives Temp 0.2, and GrossWeight 36 uses GW26(8) = 0.6 and GW28(8) = 0.79.
            ' That gives 0.6 + 0.19 * 0.2 = 0.638.
            Temp = (CruiseAlt - 15000) / 5000
            If GrossWeight = 20 Then
                Index = GW26(0) + ((GW28(0) - GW26(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW26 is the lower row and GW28 the upper row. The odd weight is always 21
                ' here, midway between columns 0 and 1.
                Index = Interpolate(20, 2, GrossWeight, GW26(0), GW28(0), GW26(1), GW28(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' A weight of 22 moves from 0.09 to 0.1. CruiseAlt 17500 gives 0.09 + 0.01 * 0.5 =
                ' 0.095.
                Index = GW26(1) + ((GW28(1) - GW26(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0.09 and 0.1 for column 1, then 0.15 and 0.19 for
                ' column 2.
                Index = Interpolate(22, 2, GrossWeight, GW26(1), GW28(1), GW26(2), GW28(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW26(2) + ((GW28(2) - GW26(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW26(2), GW28(2), GW26(3), GW28(3), Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW26(3) + ((GW28(3) - GW26(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW26(3), GW28(3), GW26(4), GW28(4), Temp)
            ElseIf GrossWeight = 28 Then
                ' A weight of 28 moves from 0.31 to 0.41. CruiseAlt 16000 gives Temp 0.2 and 0.31
                ' + 0.1 * 0.2 = 0.33.
                Index = GW26(4) + ((GW28(4) - GW26(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW26(4), GW28(4), GW26(5), GW28(5), Temp)
            ElseIf GrossWeight = 30 Then
                ' A weight of 30 moves from 0.39 to 0.52. CruiseAlt 18000 gives Temp 0.6 and 0.39
                ' + 0.13 * 0.6 = 0.468.
                Index = GW26(5) + ((GW28(5) - GW26(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW26(5), GW28(5), GW26(6), GW28(6), Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW26(6) + ((GW28(6) - GW26(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW26(6), GW28(6), GW26(7), GW28(7), Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW26(7) + ((GW28(7) - GW26(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW26(7), GW28(7), GW26(8), GW28(8), Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW26(8) + ((GW28(8) - GW26(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW26(8), GW28(8), GW26(9), GW28(9), Temp)
            ElseIf GrossWeight = 38 Then
                ' A weight of 38 moves from 0.64 to 0.85. CruiseAlt 19000 gives Temp 0.8 and 0.64
                ' + 0.21 * 0.8 = 0.808.
                Index = GW26(9) + ((GW28(9) - GW26(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW26(9), GW28(9), GW26(10), GW28(10), Temp)
            ElseIf GrossWeight = 40 Then
                ' A weight of 40 moves from 0.7 to 0.95. CruiseAlt 15500 gives Temp 0.1 and 0.7 +
                ' 0.25 * 0.1 = 0.725.
                Index = GW26(10) + ((GW28(10) - GW26(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW26(10), GW28(10), GW26(11), GW28(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW26(11) + ((GW28(11) - GW26(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW26(11), GW28(11), GW26(12), GW28(12), Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW26(12) + ((GW28(12) - GW26(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW26(12), GW28(12), GW26(13), GW28(13), Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW26(13) + ((GW28(13) - GW26(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Index = Interpolate(46, 2, GrossWeight, GW26(13), GW28(13), GW26(14), GW28(14), Temp)
            ElseIf GrossWeight = 48 Then
                ' A weight of 48 moves from 0.91 to 1.21. CruiseAlt 19500 gives Temp 0.9 and 0.91
                ' + 0.3 * 0.9 = 1.18.
                Index = GW26(14) + ((GW28(14) - GW26(14)) * Temp)
            End If

        ElseIf CruiseAlt = 20000 Then

            ' Only the GW28 row is read. Example: GrossWeight 29 falls between GW28(4) = 0.41
            ' and GW28(5) = 0.52 and gives 0.465.
            If GrossWeight = 20 Then
                Index = GW28(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 0.05 and 0.1 and gives 0.075.
                Index = GW28(0) - ((GW28(0) - GW28(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW28(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW28(1) - ((GW28(1) - GW28(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW28(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                ' A weight of 25 sits between 0.19 and 0.28 and gives 0.235.
                Index = GW28(2) - ((GW28(2) - GW28(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW28(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                Index = GW28(3) - ((GW28(3) - GW28(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW28(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                Index = GW28(4) - ((GW28(4) - GW28(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW28(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                ' A weight of 31 sits between 0.52 and 0.61 and gives 0.565.
                Index = GW28(5) - ((GW28(5) - GW28(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW28(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                Index = GW28(6) - ((GW28(6) - GW28(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW28(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                Index = GW28(7) - ((GW28(7) - GW28(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW28(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW28(8) - ((GW28(8) - GW28(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW28(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                ' A weight of 39 sits between 0.85 and 0.95 and gives 0.9.
                Index = GW28(9) - ((GW28(9) - GW28(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW28(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                Index = GW28(10) - ((GW28(10) - GW28(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW28(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW28(11) - ((GW28(11) - GW28(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW28(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                ' A weight of 45 sits between 1.08 and 1.15 and gives 1.115.
                Index = GW28(12) - ((GW28(12) - GW28(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW28(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW28(13) - ((GW28(13) - GW28(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW28(14)
            End If

        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then

            ' Temp is the fraction from the 20000 row toward the 25000 row. Example: CruiseAlt
            ' 22500 gives Temp 0.5, and GrossWeight 20 uses GW28(0) = 0.05 and GW30(0) = 0.1.
            ' That gives 0.05 + 0.05 * 0.5 = 0.075.
            Temp = (CruiseAlt - 20000) / 5000
            If GrossWeight = 20 Then
                Index = GW28(0) + ((GW30(0) - GW28(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW28 is the lower row and GW30 the upper row, with the lower column's pair
                ' passed first.
                Index = Interpolate(20, 2, GrossWeight, GW28(0), GW30(0), GW28(1), GW30(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' A weight of 22 moves from 0.1 to 0.2. CruiseAlt 22500 gives 0.1 + 0.1 * 0.5 =
                ' 0.15.
                Index = GW28(1) + ((GW30(1) - GW28(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0.1 and 0.2 for column 1, then 0.19 and 0.3 for column
                ' 2.
                Index = Interpolate(22, 2, GrossWeight, GW28(1), GW30(1), GW28(2), GW30(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW28(2) + ((GW30(2) - GW28(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW28(2), GW30(2), GW28(3), GW30(3), Temp)
            ElseIf GrossWeight = 26 Then
                ' A weight of 26 moves from 0.28 to 0.45. CruiseAlt 21000 gives Temp 0.2 and 0.28
                ' + 0.17 * 0.2 = 0.314.
                Index = GW28(3) + ((GW30(3) - GW28(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW28(3), GW30(3), GW28(4), GW30(4), Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW28(4) + ((GW30(4) - GW28(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW28(4), GW30(4), GW28(5), GW30(5), Temp)
            ElseIf GrossWeight = 30 Then
                ' A weight of 30 moves from 0.52 to 0.75. CruiseAlt 22500 gives 0.52 + 0.23 * 0.5
                ' = 0.635.
                Index = GW28(5) + ((GW30(5) - GW28(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW28(5), GW30(5), GW28(6), GW30(6), Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW28(6) + ((GW30(6) - GW28(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW28(6), GW30(6), GW28(7), GW30(7), Temp)
            ElseIf GrossWeight = 34 Then
                ' A weight of 34 moves from 0.7 to 0.95. CruiseAlt 24000 gives Temp 0.8 and 0.7 +
                ' 0.25 * 0.8 = 0.9.
                Index = GW28(7) + ((GW30(7) - GW28(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW28(7), GW30(7), GW28(8), GW30(8), Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW28(8) + ((GW30(8) - GW28(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW28(8), GW30(8), GW28(9), GW30(9), Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW28(9) + ((GW30(9) - GW28(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW28(9), GW30(9), GW28(10), GW30(10), Temp)
            ElseIf GrossWeight = 40 Then
                ' A weight of 40 moves from 0.95 to 1.25. CruiseAlt 20500 gives Temp 0.1 and 0.95
                ' + 0.3 * 0.1 = 0.98.
                Index = GW28(10) + ((GW30(10) - GW28(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW28(10), GW30(10), GW28(11), GW30(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW28(11) + ((GW30(11) - GW28(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW28(11), GW30(11), GW28(12), GW30(12), Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW28(12) + ((GW30(12) - GW28(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW28(12), GW30(12), GW28(13), GW30(13), Temp)
            ElseIf GrossWeight = 46 Then
                ' A weight of 46 moves from 1.15 to 1.55. CruiseAlt 24500 gives Temp 0.9 and 1.15
                ' + 0.4 * 0.9 = 1.51.
                Index = GW28(13) + ((GW30(13) - GW28(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The cells passed here are 1.15 and 1.55 for column 13, then 1.21 and 1.62 for
                ' column 14.
                Index = Interpolate(46, 2, GrossWeight, GW28(13), GW30(13), GW28(14), GW30(14), Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW28(14) + ((GW30(14) - GW28(14)) * Temp)
            End If

        ElseIf CruiseAlt = 25000 Then

            ' Only the GW30 row is read. Example: GrossWeight 41 falls between GW30(10) = 1.25
            ' and GW30(11) = 1.35 and gives 1.3.
            If GrossWeight = 20 Then
                Index = GW30(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 0.1 and 0.2 and gives 0.15.
                Index = GW30(0) - ((GW30(0) - GW30(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW30(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW30(1) - ((GW30(1) - GW30(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW30(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                ' A weight of 25 sits between 0.3 and 0.45 and gives 0.375.
                Index = GW30(2) - ((GW30(2) - GW30(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW30(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                Index = GW30(3) - ((GW30(3) - GW30(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW30(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                ' A weight of 29 sits between 0.6 and 0.75 and gives 0.675.
                Index = GW30(4) - ((GW30(4) - GW30(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW30(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                Index = GW30(5) - ((GW30(5) - GW30(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW30(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                Index = GW30(6) - ((GW30(6) - GW30(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW30(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                Index = GW30(7) - ((GW30(7) - GW30(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW30(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW30(8) - ((GW30(8) - GW30(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW30(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                Index = GW30(9) - ((GW30(9) - GW30(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW30(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                Index = GW30(10) - ((GW30(10) - GW30(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW30(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW30(11) - ((GW30(11) - GW30(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW30(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                Index = GW30(12) - ((GW30(12) - GW30(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW30(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW30(13) - ((GW30(13) - GW30(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW30(14)
            End If

        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then

            ' Temp is the fraction from the 25000 row toward the 30000 row. Example: CruiseAlt
            ' 26000 gives Temp 0.2, and GrossWeight 44 uses GW30(12) = 1.45 and GW32(12) =
            ' 1.95. That gives 1.45 + 0.5 * 0.2 = 1.55.
            Temp = (CruiseAlt - 25000) / 5000
            If GrossWeight = 20 Then
                Index = GW30(0) + ((GW32(0) - GW30(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW30 is the lower row and GW32 the upper row, with the lower column's pair
                ' passed first.
                Index = Interpolate(20, 2, GrossWeight, GW30(0), GW32(0), GW30(1), GW32(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' A weight of 22 moves from 0.2 to 0.38. CruiseAlt 27500 gives 0.2 + 0.18 * 0.5 =
                ' 0.29.
                Index = GW30(1) + ((GW32(1) - GW30(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0.2 and 0.38 for column 1, then 0.3 and 0.5 for column
                ' 2.
                Index = Interpolate(22, 2, GrossWeight, GW30(1), GW32(1), GW30(2), GW32(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW30(2) + ((GW32(2) - GW30(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW30(2), GW32(2), GW30(3), GW32(3), Temp)
            ElseIf GrossWeight = 26 Then
                ' A weight of 26 moves from 0.45 to 0.65. CruiseAlt 29000 gives Temp 0.8 and 0.45
                ' + 0.2 * 0.8 = 0.61.
                Index = GW30(3) + ((GW32(3) - GW30(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW30(3), GW32(3), GW30(4), GW32(4), Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW30(4) + ((GW32(4) - GW30(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW30(4), GW32(4), GW30(5), GW32(5), Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW30(5) + ((GW32(5) - GW30(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW30(5), GW32(5), GW30(6), GW32(6), Temp)
            ElseIf GrossWeight = 32 Then
                ' A weight of 32 moves from 0.85 to 1.18. CruiseAlt 27500 gives 0.85 + 0.33 * 0.5
                ' = 1.015.
                Index = GW30(6) + ((GW32(6) - GW30(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW30(6), GW32(6), GW30(7), GW32(7), Temp)
            ElseIf GrossWeight = 34 Then
                ' A weight of 34 moves from 0.95 to 1.3. CruiseAlt 28500 gives Temp 0.7 and 0.95 +
                ' 0.35 * 0.7 = 1.195.
                Index = GW30(7) + ((GW32(7) - GW30(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW30(7), GW32(7), GW30(8), GW32(8), Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW30(8) + ((GW32(8) - GW30(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW30(8), GW32(8), GW30(9), GW32(9), Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW30(9) + ((GW32(9) - GW30(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW30(9), GW32(9), GW30(10), GW32(10), Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW30(10) + ((GW32(10) - GW30(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW30(10), GW32(10), GW30(11), GW32(11), Temp)
            ElseIf GrossWeight = 42 Then
                ' A weight of 42 moves from 1.35 to 1.82. CruiseAlt 29000 gives Temp 0.8 and 1.35
                ' + 0.47 * 0.8 = 1.726.
                Index = GW30(11) + ((GW32(11) - GW30(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW30(11), GW32(11), GW30(12), GW32(12), Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW30(12) + ((GW32(12) - GW30(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW30(12), GW32(12), GW30(13), GW32(13), Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW30(13) + ((GW32(13) - GW30(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Index = Interpolate(46, 2, GrossWeight, GW30(13), GW32(13), GW30(14), GW32(14), Temp)
            ElseIf GrossWeight = 48 Then
                ' A weight of 48 moves from 1.62 to 2.21. CruiseAlt 27500 gives 1.62 + 0.59 * 0.5
                ' = 1.915.
                Index = GW30(14) + ((GW32(14) - GW30(14)) * Temp)
            End If

        ElseIf CruiseAlt = 30000 Then

            ' Only the GW32 row is read. Example: GrossWeight 23 falls between GW32(1) = 0.38
            ' and GW32(2) = 0.5 and gives 0.44.
            If GrossWeight = 20 Then
                Index = GW32(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 0.22 and 0.38 and gives 0.3.
                Index = GW32(0) - ((GW32(0) - GW32(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW32(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW32(1) - ((GW32(1) - GW32(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW32(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                Index = GW32(2) - ((GW32(2) - GW32(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW32(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                ' A weight of 27 sits between 0.65 and 0.85 and gives 0.75.
                Index = GW32(3) - ((GW32(3) - GW32(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW32(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                Index = GW32(4) - ((GW32(4) - GW32(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW32(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                ' A weight of 31 sits between 1.03 and 1.18 and gives 1.105.
                Index = GW32(5) - ((GW32(5) - GW32(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW32(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                Index = GW32(6) - ((GW32(6) - GW32(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW32(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                ' A weight of 35 sits between 1.3 and 1.45 and gives 1.375.
                Index = GW32(7) - ((GW32(7) - GW32(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW32(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW32(8) - ((GW32(8) - GW32(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW32(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                Index = GW32(9) - ((GW32(9) - GW32(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW32(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                ' A weight of 41 sits between 1.7 and 1.82 and gives 1.76.
                Index = GW32(10) - ((GW32(10) - GW32(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW32(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW32(11) - ((GW32(11) - GW32(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW32(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                Index = GW32(12) - ((GW32(12) - GW32(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW32(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                ' A weight of 47 sits between 2.1 and 2.21 and gives 2.155.
                Index = GW32(13) - ((GW32(13) - GW32(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW32(14)
            End If

        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then

            ' Temp is the fraction from the 30000 row toward the 35000 row. Example: CruiseAlt
            ' 34000 gives Temp 0.8, and GrossWeight 48 uses GW32(14) = 2.21 and GW34(14) =
            ' 3.2. That gives 2.21 + 0.99 * 0.8 = 3.002.
            Temp = (CruiseAlt - 30000) / 5000
            If GrossWeight = 20 Then
                Index = GW32(0) + ((GW34(0) - GW32(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW32 is the lower row and GW34 the upper row, with the lower column's pair
                ' passed first.
                Index = Interpolate(20, 2, GrossWeight, GW32(0), GW34(0), GW32(1), GW34(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' A weight of 22 moves from 0.38 to 0.61. CruiseAlt 32500 gives 0.38 + 0.23 * 0.5
                ' = 0.495.
                Index = GW32(1) + ((GW34(1) - GW32(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0.38 and 0.61 for column 1, then 0.5 and 0.8 for
                ' column 2.
                Index = Interpolate(22, 2, GrossWeight, GW32(1), GW34(1), GW32(2), GW34(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW32(2) + ((GW34(2) - GW32(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW32(2), GW34(2), GW32(3), GW34(3), Temp)
            ElseIf GrossWeight = 26 Then
                ' A weight of 26 moves from 0.65 to 1. CruiseAlt 33000 gives Temp 0.6 and 0.65 +
                ' 0.35 * 0.6 = 0.86.
                Index = GW32(3) + ((GW34(3) - GW32(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW32(3), GW34(3), GW32(4), GW34(4), Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW32(4) + ((GW34(4) - GW32(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW32(4), GW34(4), GW32(5), GW34(5), Temp)
            ElseIf GrossWeight = 30 Then
                ' A weight of 30 moves from 1.03 to 1.41. CruiseAlt 32500 gives 1.03 + 0.38 * 0.5
                ' = 1.22.
                Index = GW32(5) + ((GW34(5) - GW32(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW32(5), GW34(5), GW32(6), GW34(6), Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW32(6) + ((GW34(6) - GW32(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW32(6), GW34(6), GW32(7), GW34(7), Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW32(7) + ((GW34(7) - GW32(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW32(7), GW34(7), GW32(8), GW34(8), Temp)
            ElseIf GrossWeight = 36 Then
                ' A weight of 36 moves from 1.45 to 1.95. CruiseAlt 31000 gives Temp 0.2 and 1.45
                ' + 0.5 * 0.2 = 1.55.
                Index = GW32(8) + ((GW34(8) - GW32(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW32(8), GW34(8), GW32(9), GW34(9), Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW32(9) + ((GW34(9) - GW32(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW32(9), GW34(9), GW32(10), GW34(10), Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW32(10) + ((GW34(10) - GW32(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW32(10), GW34(10), GW32(11), GW34(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW32(11) + ((GW34(11) - GW32(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW32(11), GW34(11), GW32(12), GW34(12), Temp)
            ElseIf GrossWeight = 44 Then
                ' A weight of 44 moves from 1.95 to 2.65. CruiseAlt 34000 gives Temp 0.8 and 1.95
                ' + 0.7 * 0.8 = 2.51.
                Index = GW32(12) + ((GW34(12) - GW32(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW32(12), GW34(12), GW32(13), GW34(13), Temp)
            ElseIf GrossWeight = 46 Then
                ' A weight of 46 moves from 2.1 to 2.85. CruiseAlt 30500 gives Temp 0.1 and 2.1 +
                ' 0.75 * 0.1 = 2.175.
                Index = GW32(13) + ((GW34(13) - GW32(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Index = Interpolate(46, 2, GrossWeight, GW32(13), GW34(13), GW32(14), GW34(14), Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW32(14) + ((GW34(14) - GW32(14)) * Temp)
            End If

        ElseIf CruiseAlt = 35000 Then

            ' Only the GW34 row is read. Example: GrossWeight 47 falls between GW34(13) = 2.85
            ' and GW34(14) = 3.2 and gives 3.025.
            If GrossWeight = 20 Then
                Index = GW34(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 0.45 and 0.61 and gives 0.53.
                Index = GW34(0) - ((GW34(0) - GW34(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW34(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW34(1) - ((GW34(1) - GW34(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW34(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                Index = GW34(2) - ((GW34(2) - GW34(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW34(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                Index = GW34(3) - ((GW34(3) - GW34(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW34(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                ' A weight of 29 sits between 1.21 and 1.41 and gives 1.31.
                Index = GW34(4) - ((GW34(4) - GW34(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW34(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                Index = GW34(5) - ((GW34(5) - GW34(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW34(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                Index = GW34(6) - ((GW34(6) - GW34(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW34(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                ' A weight of 35 sits between 1.79 and 1.95 and gives 1.87.
                Index = GW34(7) - ((GW34(7) - GW34(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW34(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW34(8) - ((GW34(8) - GW34(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW34(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                ' A weight of 39 sits between 2.12 and 2.3 and gives 2.21.
                Index = GW34(9) - ((GW34(9) - GW34(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW34(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                Index = GW34(10) - ((GW34(10) - GW34(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW34(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW34(11) - ((GW34(11) - GW34(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW34(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                ' A weight of 45 sits between 2.65 and 2.85 and gives 2.75.
                Index = GW34(12) - ((GW34(12) - GW34(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW34(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW34(13) - ((GW34(13) - GW34(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW34(14)
            End If

        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then

            ' Temp is the fraction from the 35000 row toward the 40000 row. Example: CruiseAlt
            ' 37500 gives Temp 0.5, and GrossWeight 30 uses GW34(5) = 1.41 and GW36(5) = 2.05.
            ' That gives 1.41 + 0.64 * 0.5 = 1.73.
            Temp = (CruiseAlt - 35000) / 5000
            If GrossWeight = 20 Then
                Index = GW34(0) + ((GW36(0) - GW34(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW34 is the lower row and GW36 the upper row, with the lower column's pair
                ' passed first.
                Index = Interpolate(20, 2, GrossWeight, GW34(0), GW36(0), GW34(1), GW36(1), Temp)
            ElseIf GrossWeight = 22 Then
                ' A weight of 22 moves from 0.61 to 1.02. CruiseAlt 37500 gives 0.61 + 0.41 * 0.5
                ' = 0.815.
                Index = GW34(1) + ((GW36(1) - GW34(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 0.61 and 1.02 for column 1, then 0.8 and 1.25 for
                ' column 2.
                Index = Interpolate(22, 2, GrossWeight, GW34(1), GW36(1), GW34(2), GW36(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW34(2) + ((GW36(2) - GW34(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW34(2), GW36(2), GW34(3), GW36(3), Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW34(3) + ((GW36(3) - GW34(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW34(3), GW36(3), GW34(4), GW36(4), Temp)
            ElseIf GrossWeight = 28 Then
                ' A weight of 28 moves from 1.21 to 1.8. CruiseAlt 38000 gives Temp 0.6 and 1.21 +
                ' 0.59 * 0.6 = 1.564.
                Index = GW34(4) + ((GW36(4) - GW34(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW34(4), GW36(4), GW34(5), GW36(5), Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW34(5) + ((GW36(5) - GW34(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW34(5), GW36(5), GW34(6), GW36(6), Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW34(6) + ((GW36(6) - GW34(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW34(6), GW36(6), GW34(7), GW36(7), Temp)
            ElseIf GrossWeight = 34 Then
                ' A weight of 34 moves from 1.79 to 2.55. CruiseAlt 37500 gives 1.79 + 0.76 * 0.5
                ' = 2.17.
                Index = GW34(7) + ((GW36(7) - GW34(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW34(7), GW36(7), GW34(8), GW36(8), Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW34(8) + ((GW36(8) - GW34(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW34(8), GW36(8), GW34(9), GW36(9), Temp)
            ElseIf GrossWeight = 38 Then
                ' A weight of 38 moves from 2.12 to 3.05. CruiseAlt 39000 gives Temp 0.8 and 2.12
                ' + 0.93 * 0.8 = 2.864.
                Index = GW34(9) + ((GW36(9) - GW34(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW34(9), GW36(9), GW34(10), GW36(10), Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW34(10) + ((GW36(10) - GW34(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW34(10), GW36(10), GW34(11), GW36(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW34(11) + ((GW36(11) - GW34(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW34(11), GW36(11), GW34(12), GW36(12), Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW34(12) + ((GW36(12) - GW34(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW34(12), GW36(12), GW34(13), GW36(13), Temp)
            ElseIf GrossWeight = 46 Then
                ' A weight of 46 moves from 2.85 to 4.3. CruiseAlt 36000 gives Temp 0.2 and 2.85 +
                ' 1.45 * 0.2 = 3.14.
                Index = GW34(13) + ((GW36(13) - GW34(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Index = Interpolate(46, 2, GrossWeight, GW34(13), GW36(13), GW34(14), GW36(14), Temp)
            ElseIf GrossWeight = 48 Then
                ' A weight of 48 moves from 3.2 to 4.7. CruiseAlt 37500 gives 3.2 + 1.5 * 0.5 =
                ' 3.95.
                Index = GW34(14) + ((GW36(14) - GW34(14)) * Temp)
            End If

        ElseIf CruiseAlt = 40000 Then

            ' Only the GW36 row is read. Example: GrossWeight 35 falls between GW36(7) = 2.55
            ' and GW36(8) = 2.8 and gives 2.675.
            If GrossWeight = 20 Then
                Index = GW36(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 0.8 and 1.02 and gives 0.91.
                Index = GW36(0) - ((GW36(0) - GW36(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW36(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW36(1) - ((GW36(1) - GW36(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW36(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                Index = GW36(2) - ((GW36(2) - GW36(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW36(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                ' A weight of 27 sits between 1.5 and 1.8 and gives 1.65.
                Index = GW36(3) - ((GW36(3) - GW36(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW36(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                Index = GW36(4) - ((GW36(4) - GW36(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW36(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                Index = GW36(5) - ((GW36(5) - GW36(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW36(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                ' A weight of 33 sits between 2.3 and 2.55 and gives 2.425.
                Index = GW36(6) - ((GW36(6) - GW36(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW36(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                Index = GW36(7) - ((GW36(7) - GW36(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW36(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW36(8) - ((GW36(8) - GW36(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW36(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                Index = GW36(9) - ((GW36(9) - GW36(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW36(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                ' A weight of 41 sits between 3.35 and 3.62 and gives 3.485.
                Index = GW36(10) - ((GW36(10) - GW36(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW36(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW36(11) - ((GW36(11) - GW36(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW36(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                ' A weight of 45 sits between 3.95 and 4.3 and gives 4.125.
                Index = GW36(12) - ((GW36(12) - GW36(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW36(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW36(13) - ((GW36(13) - GW36(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW36(14)
            End If

        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then

            ' Temp is the fraction from the 40000 row toward the 45000 row. The upper row
            ' rises steeply at heavy weights. Example: CruiseAlt 41000 gives Temp 0.2, and
            ' GrossWeight 46 uses GW36(13) = 4.3 and GW38(13) = 10.5. That gives 4.3 + 6.2 *
            ' 0.2 = 5.54.
            Temp = (CruiseAlt - 40000) / 5000
            If GrossWeight = 20 Then
                ' A weight of 20 moves from 0.8 to 1.35. CruiseAlt 42500 gives 0.8 + 0.55 * 0.5 =
                ' 1.075.
                Index = GW36(0) + ((GW38(0) - GW36(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW36 is the lower row and GW38 the upper row, with the lower column's pair
                ' passed first.
                Index = Interpolate(20, 2, GrossWeight, GW36(0), GW38(0), GW36(1), GW38(1), Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW36(1) + ((GW38(1) - GW36(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 1.02 and 1.62 for column 1, then 1.25 and 1.9 for
                ' column 2.
                Index = Interpolate(22, 2, GrossWeight, GW36(1), GW38(1), GW36(2), GW38(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW36(2) + ((GW38(2) - GW36(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW36(2), GW38(2), GW36(3), GW38(3), Temp)
            ElseIf GrossWeight = 26 Then
                ' A weight of 26 moves from 1.5 to 2.25. CruiseAlt 44000 gives Temp 0.8 and 1.5 +
                ' 0.75 * 0.8 = 2.1.
                Index = GW36(3) + ((GW38(3) - GW36(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW36(3), GW38(3), GW36(4), GW38(4), Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW36(4) + ((GW38(4) - GW36(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW36(4), GW38(4), GW36(5), GW38(5), Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW36(5) + ((GW38(5) - GW36(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW36(5), GW38(5), GW36(6), GW38(6), Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW36(6) + ((GW38(6) - GW36(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW36(6), GW38(6), GW36(7), GW38(7), Temp)
            ElseIf GrossWeight = 34 Then
                ' A weight of 34 moves from 2.55 to 3.83. CruiseAlt 41000 gives Temp 0.2 and 2.55
                ' + 1.28 * 0.2 = 2.806.
                Index = GW36(7) + ((GW38(7) - GW36(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW36(7), GW38(7), GW36(8), GW38(8), Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW36(8) + ((GW38(8) - GW36(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW36(8), GW38(8), GW36(9), GW38(9), Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW36(9) + ((GW38(9) - GW36(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW36(9), GW38(9), GW36(10), GW38(10), Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW36(10) + ((GW38(10) - GW36(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW36(10), GW38(10), GW36(11), GW38(11), Temp)
            ElseIf GrossWeight = 42 Then
                ' A weight of 42 moves from 3.62 to 6.6. CruiseAlt 43000 gives Temp 0.6 and 3.62 +
                ' 2.98 * 0.6 = 5.408.
                Index = GW36(11) + ((GW38(11) - GW36(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW36(11), GW38(11), GW36(12), GW38(12), Temp)
            ElseIf GrossWeight = 44 Then
                ' A weight of 44 moves from 3.95 to 8.2. CruiseAlt 42500 gives 3.95 + 4.25 * 0.5 =
                ' 6.075, so small altitude changes move this result a lot.
                Index = GW36(12) + ((GW38(12) - GW36(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW36(12), GW38(12), GW36(13), GW38(13), Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW36(13) + ((GW38(13) - GW36(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Index = Interpolate(46, 2, GrossWeight, GW36(13), GW38(13), GW36(14), GW38(14), Temp)
            ElseIf GrossWeight = 48 Then
                ' A weight of 48 moves from 4.7 to 10.5. CruiseAlt 44000 gives Temp 0.8 and 4.7 +
                ' 5.8 * 0.8 = 9.34.
                Index = GW36(14) + ((GW38(14) - GW36(14)) * Temp)
            End If

        ElseIf CruiseAlt = 45000 Then

            ' Only the GW38 row is read. Example: GrossWeight 45 falls between GW38(12) = 8.2
            ' and GW38(13) = 10.5 and gives 9.35. Weights 46 to 48 all give 10.5 because the
            ' last two cells are equal.
            If GrossWeight = 20 Then
                Index = GW38(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 1.35 and 1.62 and gives 1.485.
                Index = GW38(0) - ((GW38(0) - GW38(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW38(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW38(1) - ((GW38(1) - GW38(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW38(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                Index = GW38(2) - ((GW38(2) - GW38(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW38(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                ' A weight of 27 sits between 2.25 and 2.65 and gives 2.45.
                Index = GW38(3) - ((GW38(3) - GW38(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW38(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                Index = GW38(4) - ((GW38(4) - GW38(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW38(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                Index = GW38(5) - ((GW38(5) - GW38(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW38(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                ' A weight of 33 sits between 3.42 and 3.83 and gives 3.625.
                Index = GW38(6) - ((GW38(6) - GW38(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW38(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                Index = GW38(7) - ((GW38(7) - GW38(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW38(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW38(8) - ((GW38(8) - GW38(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW38(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                Index = GW38(9) - ((GW38(9) - GW38(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW38(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                ' A weight of 41 sits between 5.55 and 6.6 and gives 6.075.
                Index = GW38(10) - ((GW38(10) - GW38(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW38(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW38(11) - ((GW38(11) - GW38(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW38(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                Index = GW38(12) - ((GW38(12) - GW38(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW38(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW38(13) - ((GW38(13) - GW38(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW38(14)
            End If

        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then

            ' Temp is the fraction from the 45000 row toward the 50000 row. Example: CruiseAlt
            ' 47500 gives Temp 0.5, and GrossWeight 34 uses GW38(7) = 3.83 and GW40(7) = 10.5.
            ' That gives 3.83 + 6.67 * 0.5 = 7.165.
            Temp = (CruiseAlt - 45000) / 5000
            If GrossWeight = 20 Then
                ' A weight of 20 moves from 1.35 to 2.2. CruiseAlt 47500 gives 1.35 + 0.85 * 0.5 =
                ' 1.775.
                Index = GW38(0) + ((GW40(0) - GW38(0)) * Temp)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' GW38 is the lower row and GW40 the upper row, with the lower column's pair
                ' passed first.
                Index = Interpolate(20, 2, GrossWeight, GW38(0), GW40(0), GW38(1), GW40(1), Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW38(1) + ((GW40(1) - GW38(1)) * Temp)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The cells passed here are 1.62 and 2.65 for column 1, then 1.9 and 3.15 for
                ' column 2.
                Index = Interpolate(22, 2, GrossWeight, GW38(1), GW40(1), GW38(2), GW40(2), Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW38(2) + ((GW40(2) - GW38(2)) * Temp)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Index = Interpolate(24, 2, GrossWeight, GW38(2), GW40(2), GW38(3), GW40(3), Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW38(3) + ((GW40(3) - GW38(3)) * Temp)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Index = Interpolate(26, 2, GrossWeight, GW38(3), GW40(3), GW38(4), GW40(4), Temp)
            ElseIf GrossWeight = 28 Then
                ' A weight of 28 moves from 2.65 to 4.55. CruiseAlt 48000 gives Temp 0.6 and 2.65
                ' + 1.9 * 0.6 = 3.79.
                Index = GW38(4) + ((GW40(4) - GW38(4)) * Temp)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Index = Interpolate(28, 2, GrossWeight, GW38(4), GW40(4), GW38(5), GW40(5), Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW38(5) + ((GW40(5) - GW38(5)) * Temp)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Index = Interpolate(30, 2, GrossWeight, GW38(5), GW40(5), GW38(6), GW40(6), Temp)
            ElseIf GrossWeight = 32 Then
                ' A weight of 32 moves from 3.42 to 8.1. CruiseAlt 49000 gives Temp 0.8 and 3.42 +
                ' 4.68 * 0.8 = 7.164.
                Index = GW38(6) + ((GW40(6) - GW38(6)) * Temp)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Index = Interpolate(32, 2, GrossWeight, GW38(6), GW40(6), GW38(7), GW40(7), Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW38(7) + ((GW40(7) - GW38(7)) * Temp)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Index = Interpolate(34, 2, GrossWeight, GW38(7), GW40(7), GW38(8), GW40(8), Temp)
            ElseIf GrossWeight = 36 Then
                ' A weight of 36 moves from 4.32 to 10.5. CruiseAlt 47500 gives 4.32 + 6.18 * 0.5
                ' = 7.41.
                Index = GW38(8) + ((GW40(8) - GW38(8)) * Temp)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Index = Interpolate(36, 2, GrossWeight, GW38(8), GW40(8), GW38(9), GW40(9), Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW38(9) + ((GW40(9) - GW38(9)) * Temp)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Index = Interpolate(38, 2, GrossWeight, GW38(9), GW40(9), GW38(10), GW40(10), Temp)
            ElseIf GrossWeight = 40 Then
                ' A weight of 40 moves from 5.55 to 10.5. CruiseAlt 46000 gives Temp 0.2 and 5.55
                ' + 4.95 * 0.2 = 6.54.
                Index = GW38(10) + ((GW40(10) - GW38(10)) * Temp)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Index = Interpolate(40, 2, GrossWeight, GW38(10), GW40(10), GW38(11), GW40(11), Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW38(11) + ((GW40(11) - GW38(11)) * Temp)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Index = Interpolate(42, 2, GrossWeight, GW38(11), GW40(11), GW38(12), GW40(12), Temp)
            ElseIf GrossWeight = 44 Then
                ' CruiseAlt 49999 gives Temp 0.9998. A weight of 44 then gives 8.2 + 2.3 * 0.9998
                ' = 10.49954, just under the 10.5 read at exactly 50000.
                Index = GW38(12) + ((GW40(12) - GW38(12)) * Temp)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Index = Interpolate(44, 2, GrossWeight, GW38(12), GW40(12), GW38(13), GW40(13), Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW38(13) + ((GW40(13) - GW38(13)) * Temp)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Index = Interpolate(46, 2, GrossWeight, GW38(13), GW40(13), GW38(14), GW40(14), Temp)
            ElseIf GrossWeight = 48 Then
                Index = GW38(14) + ((GW40(14) - GW38(14)) * Temp)
            End If

        ElseIf CruiseAlt = 50000 Then

            ' Only the GW40 row is read, and from a GrossWeight of 34 upward every branch
            ' returns 10.5. Example: GrossWeight 33 falls between GW40(6) = 8.1 and GW40(7) =
            ' 10.5 and gives 9.3.
            If GrossWeight = 20 Then
                Index = GW40(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Temp = (GrossWeight - 20) / 2
                ' A weight of 21 sits between 2.2 and 2.65 and gives 2.425.
                Index = GW40(0) - ((GW40(0) - GW40(1)) * Temp)
            ElseIf GrossWeight = 22 Then
                Index = GW40(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Temp = (GrossWeight - 22) / 2
                Index = GW40(1) - ((GW40(1) - GW40(2)) * Temp)
            ElseIf GrossWeight = 24 Then
                Index = GW40(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Temp = (GrossWeight - 24) / 2
                ' A weight of 25 sits between 3.15 and 3.8 and gives 3.475.
                Index = GW40(2) - ((GW40(2) - GW40(3)) * Temp)
            ElseIf GrossWeight = 26 Then
                Index = GW40(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Temp = (GrossWeight - 26) / 2
                ' A weight of 27 sits between 3.8 and 4.55 and gives 4.175.
                Index = GW40(3) - ((GW40(3) - GW40(4)) * Temp)
            ElseIf GrossWeight = 28 Then
                Index = GW40(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Temp = (GrossWeight - 28) / 2
                Index = GW40(4) - ((GW40(4) - GW40(5)) * Temp)
            ElseIf GrossWeight = 30 Then
                Index = GW40(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Temp = (GrossWeight - 30) / 2
                Index = GW40(5) - ((GW40(5) - GW40(6)) * Temp)
            ElseIf GrossWeight = 32 Then
                Index = GW40(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Temp = (GrossWeight - 32) / 2
                Index = GW40(6) - ((GW40(6) - GW40(7)) * Temp)
            ElseIf GrossWeight = 34 Then
                Index = GW40(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Temp = (GrossWeight - 34) / 2
                ' Both cells are 10.5, so a weight of 35 gives 10.5 - 0 * 0.5 = 10.5.
                Index = GW40(7) - ((GW40(7) - GW40(8)) * Temp)
            ElseIf GrossWeight = 36 Then
                Index = GW40(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Temp = (GrossWeight - 36) / 2
                Index = GW40(8) - ((GW40(8) - GW40(9)) * Temp)
            ElseIf GrossWeight = 38 Then
                Index = GW40(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Temp = (GrossWeight - 38) / 2
                Index = GW40(9) - ((GW40(9) - GW40(10)) * Temp)
            ElseIf GrossWeight = 40 Then
                Index = GW40(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Temp = (GrossWeight - 40) / 2
                Index = GW40(10) - ((GW40(10) - GW40(11)) * Temp)
            ElseIf GrossWeight = 42 Then
                Index = GW40(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Temp = (GrossWeight - 42) / 2
                Index = GW40(11) - ((GW40(11) - GW40(12)) * Temp)
            ElseIf GrossWeight = 44 Then
                Index = GW40(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Temp = (GrossWeight - 44) / 2
                Index = GW40(12) - ((GW40(12) - GW40(13)) * Temp)
            ElseIf GrossWeight = 46 Then
                Index = GW40(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Temp = (GrossWeight - 46) / 2
                Index = GW40(13) - ((GW40(13) - GW40(14)) * Temp)
            ElseIf GrossWeight = 48 Then
                ' A weight of 48 returns 10.5 here. CruiseAlt 50001 falls through to the Else
                ' below and returns 0, so the result drops from 10.5 to 0 one unit above this row.
                Index = GW40(14)
            End If
        Else
            ' A CruiseAlt below 0 or above 50000 lands here, so beyond the last row the method
            ' returns 0, not the GW40 value.
            Index = 0
        End If

        ' A 0 comes back at CruiseAlt 0 and also for any altitude or weight outside the
        ' tables, so the value alone does not show which case produced it. A value from the
        ' direct formulas never exceeds 10.5, the largest cell.
        Return Index
    End Function
End Class
