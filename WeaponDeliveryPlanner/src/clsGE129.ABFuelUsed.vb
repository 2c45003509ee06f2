Partial Public Class clsGE129
    ''' <summary>
    ''' Returns the table fuel figure for a FuelIndex from 0 to 13 and a DragIndex from 0 to 400,
    ''' then scales it by ISA_Dev. Seven rows are read at fixed DragIndex values: 0, 50, 100, 150,
    ''' 200, 300 and 400. Any other DragIndex in range blends the two rows on either side. A
    ''' DragIndex below 0 or above 400, or a FuelIndex below 0 or above 13, matches no branch, so
    ''' the function value keeps its default of 0. The temperature step then leaves that 0
    ''' unchanged. Every assignment to ABFuelUsed stores a Double expression into an Integer, which
    ''' rounds to the nearest whole number with halves going to the even neighbour, so 77.5 becomes
    ''' 78 and 1012.5 becomes 1012.
    ''' </summary>
    Public Function ABFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer
        ' Each array has 27 elements, indexes 0 to 26, and the As Integer clause applies to every
        ' name in the list. Index i holds the value for FuelIndex i × 0.5, so FuelIndex 3.5 reads
        ' index 7 and FuelIndex 13 reads index 26. Every row must keep all 27 entries, because the
        ' branches read up to index 26 and a shorter row would throw IndexOutOfRangeException near
        ' FuelIndex 13. The arrays are local, so they are refilled on every call and no state
        ' carries over between calls.
        Dim Angles(26), SL(26), A1(26), A2(26), A3(26), A4(26), A5(26) As Integer
        ' Temp holds one of two different fractions depending on the branch. In a branch for an
        ' exact DragIndex, it is the position between two fuel steps. In a branch between two
        ' DragIndex values, it is the position between two rows; it is set once before the
        ' FuelIndex tests and read by every line of that branch.
        Dim Temp As Double

        'bomb
        Angles(0) = 0
        ' This row is read alone at DragIndex 0 and is the lower row for DragIndex 1 to 49. Index
        ' 0 is 0, as in every row, and the values rise by index. From index 21 on, every entry is
        ' 1575, so any FuelIndex from 10.5 to 13 gives 1575 at zero drag.
        Angles(1) = 75
        ' Up to index 21, each entry here equals 75 times its index. Every interval at zero drag
        ' therefore has the same slope, and any FuelIndex from 0 to 10.5 works out to 150 ×
        ' FuelIndex before rounding. FuelIndex 3.2 gives 450 + 75 × 0.4 = 480, which is 150 × 3.2.
        Angles(2) = 150
        Angles(3) = 225
        Angles(4) = 300
        Angles(5) = 375
        ' Only two DragIndex branches read this array: the one for exactly 0 and the blend for 1
        ' to 49, where it is the lower row. An edit here changes results for DragIndex 0 to 49 and
        ' for no other drag.
        Angles(6) = 450
        Angles(7) = 525
        Angles(8) = 600
        Angles(9) = 675
        ' Index 10 is the entry for FuelIndex 5. It is read by the exact step at 5 and by the open
        ' intervals from 4.5 to 5 and from 5 to 5.5, and by nothing else. Changing it alters
        ' results only for FuelIndex strictly between 4.5 and 5.5, and only at DragIndex 0 to 49.
        Angles(10) = 750
        Angles(11) = 825
        Angles(12) = 900
        Angles(13) = 975
        ' At index 14 this row is 90 below the 50 row, 1050 against 1140. That difference, scaled
        ' by the DragIndex fraction, is what the 1-to-49 blend adds at FuelIndex 7.
        Angles(14) = 1050
        Angles(15) = 1125
        Angles(16) = 1200
        Angles(17) = 1275
        Angles(18) = 1350
        Angles(19) = 1425
        Angles(20) = 1500
        ' Index 21 is reached by the same rise of 75 as every step before it. Nothing eases into
        ' the flat part, so at zero drag the curve turns sharply at FuelIndex 10.5.
        Angles(21) = 1575
        Angles(22) = 1575
        Angles(23) = 1575
        Angles(24) = 1575
        Angles(25) = 1575
        ' Index 26 is the highest index any branch reads, and it pairs with FuelIndex 13. A longer
        ' row would never be read, because no FuelIndex test goes past 13.
        Angles(26) = 1575

        'sl
        SL(0) = 0
        ' This row is read alone at DragIndex 50. It is the upper row for DragIndex 1 to 49 and
        ' the lower row for DragIndex 51 to 99. It stays at 1790 from index 21, that is from
        ' FuelIndex 10.5, onward.
        SL(1) = 80
        ' The rises in this row are uneven, from 55 to 110 per half step, unlike the constant 75
        ' of the zero-drag row. No single slope describes the DragIndex 50 curve, so each
        ' half-step interval is read from its own pair of entries.
        SL(2) = 160
        ' At index 3 this row is only 5 above the zero-drag row, 230 against 225. In the 1-to-49
        ' blend at FuelIndex 1.5, the whole DragIndex range therefore moves the result by less
        ' than 5.
        SL(3) = 230
        SL(4) = 310
        SL(5) = 390
        SL(6) = 475
        SL(7) = 540
        ' The rise from index 7 to 8 is 110, the largest in this row, and the rise from 8 to 9 is
        ' 55, the smallest. Each interval is interpolated from its own two ends, so the DragIndex
        ' 50 result changes slope abruptly at FuelIndex 4.
        SL(8) = 650
        ' At DragIndex 50, FuelIndex 3.75 gives 540 + 110 × 0.5 = 595, while FuelIndex 4.25 gives
        ' 650 + 55 × 0.5 = 677.5, stored as 678. Equal distances on either side of FuelIndex 4 add
        ' 55 and 27.5.
        SL(9) = 705
        SL(10) = 800
        SL(11) = 895
        SL(12) = 960
        SL(13) = 1050
        SL(14) = 1140
        SL(15) = 1220
        SL(16) = 1310
        SL(17) = 1400
        ' The gap above the zero-drag row is 5 at index 3, 150 at index 18, 195 at index 20 and
        ' 215 from index 21. In the 1-to-49 blend, DragIndex therefore moves the result far more
        ' at high FuelIndex than at low.
        SL(18) = 1500
        SL(19) = 1600
        SL(20) = 1695
        ' This row stops rising at index 21, the same index as the zero-drag row. In the 1-to-49
        ' blend both rows go flat together at FuelIndex 10.5, so the interval from 10 to 10.5 is
        ' the last one where FuelIndex still matters there.
        SL(21) = 1790
        SL(22) = 1790
        SL(23) = 1790
        SL(24) = 1790
        SL(25) = 1790
        ' Index 26 is read as the upper row by the 1-to-49 blend and as the lower row by the
        ' 51-to-99 blend for FuelIndex 12.5 to 13, and both read it as 1790.
        SL(26) = 1790

        '1000ft
        A1(0) = 0
        ' This row is read alone at DragIndex 100. It is the upper row for 51 to 99 and the lower
        ' row for 101 to 149. It stays at 1870 from index 21 onward.
        A1(1) = 85
        ' Three DragIndex branches read this row: 51 to 99 as the upper row, exactly 100 alone,
        ' and 101 to 149 as the lower row. An edit here changes results for every DragIndex from
        ' 51 to 149.
        A1(2) = 170
        A1(3) = 240
        A1(4) = 320
        A1(5) = 405
        A1(6) = 480
        A1(7) = 560
        ' Index 8 holds 650 here and in the 50 row, so the two rows touch at FuelIndex 4. At index
        ' 7 they differ by 20 and at index 9 by 35.
        A1(8) = 650
        A1(9) = 740
        A1(10) = 825
        A1(11) = 905
        A1(12) = 1000
        A1(13) = 1095
        A1(14) = 1190
        A1(15) = 1275
        A1(16) = 1360
        ' The rise from index 16 to 17 is 120 and the next is only 70, so at DragIndex 100 the
        ' curve flattens sharply once FuelIndex passes 8.5.
        A1(17) = 1480
        A1(18) = 1550
        A1(19) = 1660
        A1(20) = 1775
        ' Index 21 is reached by a rise of 95 from 1775, after a rise of 115 into index 20. From
        ' here on the row is flat.
        A1(21) = 1870
        A1(22) = 1870
        A1(23) = 1870
        A1(24) = 1870
        A1(25) = 1870
        A1(26) = 1870

        '2000ft
        A2(0) = 0
        ' This row is read alone at DragIndex 150. It is the upper row for 101 to 149 and the
        ' lower row for 151 to 199. It stays at 2110 from index 21 onward.
        A2(1) = 95
        ' This row is the upper row for DragIndex 101 to 149, is read alone at 150, and is the
        ' lower row for 151 to 199, so its entries shape every result from DragIndex 101 to 199.
        A2(2) = 190
        A2(3) = 270
        A2(4) = 350
        A2(5) = 445
        A2(6) = 540
        A2(7) = 630
        A2(8) = 710
        A2(9) = 805
        A2(10) = 900
        A2(11) = 995
        A2(12) = 1095
        A2(13) = 1180
        A2(14) = 1290
        A2(15) = 1390
        A2(16) = 1500
        A2(17) = 1610
        ' The rises into indexes 1 to 12 stay between 80 and 100. The largest rises, 130 each,
        ' come into index 18 and into index 21, so this row steepens as FuelIndex approaches 10.5.
        A2(18) = 1740
        A2(19) = 1860
        A2(20) = 1980
        ' Index 21 is 240 above the 100 row's 1870 and 340 below the 200 row's 2450. These are the
        ' two gaps the blends on either side of DragIndex 150 work across once FuelIndex reaches
        ' 10.5.
        A2(21) = 2110
        A2(22) = 2110
        A2(23) = 2110
        A2(24) = 2110
        A2(25) = 2110
        A2(26) = 2110

        '3000ft
        A3(0) = 0
        ' This row is read alone at DragIndex 200. It is the upper row for 151 to 199 and the
        ' lower row for 201 to 299, where the DragIndex spacing widens from 50 to 100. It stays at
        ' 2450 from index 21 onward.
        A3(1) = 100
        ' Up to index 3, and again from index 7 to 14, each entry is exactly 100 times its index.
        ' At DragIndex 200, any FuelIndex from 0 to 1.5 or from 3.5 to 7 therefore gives 200 ×
        ' FuelIndex before rounding. FuelIndex 5.3 gives 1000 + 100 × 0.6 = 1060.
        A3(2) = 200
        ' This row is reached from below by a blend 50 DragIndex wide and from above by one 100
        ' wide. A change of one DragIndex shifts the blend twice as much on the 151-to-199 side as
        ' on the 201-to-299 side.
        A3(3) = 300
        ' Indexes 4, 5 and 6 sit above the 100-per-index pattern at 405, 505 and 610, and index 7
        ' returns to 700. Between FuelIndex 1.5 and 3.5 the DragIndex 200 result is therefore not
        ' 200 × FuelIndex: FuelIndex 2.75 gives 505 + 105 × 0.5 = 557.5, stored as 558.
        A3(4) = 405
        A3(5) = 505
        A3(6) = 610
        A3(7) = 700
        A3(8) = 800
        A3(9) = 900
        A3(10) = 1000
        A3(11) = 1100
        A3(12) = 1200
        A3(13) = 1300
        A3(14) = 1400
        ' From index 14 the rises grow: 110, 130, 135, 165, 160, 175 and 175. This row is steepest
        ' just before it levels off at index 21.
        A3(15) = 1510
        A3(16) = 1640
        A3(17) = 1775
        A3(18) = 1940
        A3(19) = 2100
        A3(20) = 2275
        A3(21) = 2450
        A3(22) = 2450
        A3(23) = 2450
        A3(24) = 2450
        A3(25) = 2450
        A3(26) = 2450

        '4000ft
        A4(0) = 0
        ' This row is read alone at DragIndex 300 and sits between the 200 and 400 rows. It levels
        ' off one step earlier than the rows above it, staying at 2740 from index 20, that is from
        ' FuelIndex 10.
        A4(1) = 120
        ' Both blends that are 100 DragIndex wide use this row as one of their two rows, so an
        ' edit here changes results for every DragIndex from 201 to 399.
        A4(2) = 240
        A4(3) = 375
        A4(4) = 490
        A4(5) = 600
        A4(6) = 720
        A4(7) = 830
        A4(8) = 950
        A4(9) = 1050
        A4(10) = 1175
        A4(11) = 1280
        A4(12) = 1400
        A4(13) = 1520
        A4(14) = 1650
        A4(15) = 1820
        ' From index 14 onward the rises are 170, 160, 170, 200, 200 and 190, so the DragIndex 300
        ' row climbs fastest between FuelIndex 8.5 and 9.5.
        A4(16) = 1980
        A4(17) = 2150
        A4(18) = 2350
        A4(19) = 2550
        ' In the 201-to-299 blend this row is already flat while the 200 row still rises into
        ' index 21. The gap between the two rows therefore shrinks from 465 at index 20 to 290 at
        ' index 21 before both stay level.
        A4(20) = 2740
        A4(21) = 2740
        A4(22) = 2740
        A4(23) = 2740
        A4(24) = 2740
        A4(25) = 2740
        A4(26) = 2740

        '5000ft
        A5(0) = 0
        ' This row is read alone at DragIndex 400, the highest DragIndex handled. It levels off at
        ' 3075 from index 19, that is from FuelIndex 9.5. A DragIndex above 400 has no row to
        ' blend toward and returns 0.
        A5(1) = 130
        ' This row is the upper row for DragIndex 301 to 399 and is read alone at 400. No branch
        ' reads it for lower drag, so an edit here changes only DragIndex 301 to 400.
        A5(2) = 260
        A5(3) = 400
        A5(4) = 540
        A5(5) = 675
        A5(6) = 820
        A5(7) = 940
        A5(8) = 1075
        A5(9) = 1200
        A5(10) = 1325
        A5(11) = 1475
        A5(12) = 1620
        A5(13) = 1775
        A5(14) = 1960
        A5(15) = 2160
        ' The rises into indexes 16, 17 and 18 are each 230, the largest single rise in any row.
        ' At DragIndex 400 the result climbs 460 per whole FuelIndex from 7.5 to 9.
        A5(16) = 2390
        A5(17) = 2620
        A5(18) = 2850
        ' Index 19 is reached by a rise of 225 and is already the flat value. This row goes level
        ' two steps before the rows for DragIndex 0 to 200.
        A5(19) = 3075
        A5(20) = 3075
        A5(21) = 3075
        A5(22) = 3075
        A5(23) = 3075
        A5(24) = 3075
        A5(25) = 3075
        A5(26) = 3075

        ' The DragIndex tests alternate between an exact row value and the open range up to the
        ' next one. Since DragIndex is an Integer, every whole number from 0 to 400 lands in
        ' exactly one branch. A new row would need its own exact test and must split the
        ' neighbouring open range in two.
        If DragIndex = 0 Then
            ' Each FuelIndex ladder pairs an equality test at every multiple of 0.5 with the open
            ' interval up to the next multiple. Multiples of 0.5 are exact in Double, so the tests
            ' cover 0 to 13 with no gap or overlap. A value such as 0.4999999 takes the interval
            ' branch and gives nearly the same result as the exact step.
            If FuelIndex = 0 Then
                ' FuelIndex exactly 0 reads index 0, which holds 0. A NaN FuelIndex fails this
                ' test and every comparison after it, because any comparison with NaN is false, so
                ' no line assigns and the method returns 0.
                ABFuelUsed = Angles(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Dividing by 0.5 turns the distance past the lower step into a 0-to-1 fraction,
                ' because rows are spaced half a FuelIndex apart. If the row spacing changes, this
                ' divisor and the index mapping must change together in every branch.
                Temp = (FuelIndex - 0) / 0.5
                ' This is row(i) + (row(i+1) − row(i)) × Temp written with the difference
                ' reversed. For FuelIndex 0.3, Temp is 0.6 and the result is 0 + 75 × 0.6 = 45.
                ABFuelUsed = Angles(0) - (Angles(0) - Angles(1)) * Temp
            ElseIf FuelIndex = 0.5 Then
                ' At an exact step the row value is used directly. It equals what the interval
                ' formulas on either side approach, so the result has no jump at 0.5.
                ABFuelUsed = Angles(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' The fraction is measured from the lower step, 0.5. FuelIndex 0.7 gives 0.4, and
                ' the next line returns 75 + 75 × 0.4 = 105, which is 150 × 0.7.
                Temp = (FuelIndex - 0.5) / 0.5
                ' Ties on .5 round to the even neighbour here. FuelIndex 0.75 gives 112.5 and is
                ' stored as 112, while FuelIndex 0.25 in the first interval gives 37.5 and is
                ' stored as 38, so the rounding error alternates in sign.
                ABFuelUsed = Angles(1) - (Angles(1) - Angles(2)) * Temp
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = Angles(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Temp = (FuelIndex - 1) / 0.5
                ' For FuelIndex 1.2, Temp is 0.4 and the result is 150 + 75 × 0.4 = 180.
                ABFuelUsed = Angles(2) - (Angles(2) - Angles(3)) * Temp
            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 is exact in Double, so a caller passing 3 / 2 lands on this
                ' equality as well and reads 225 directly.
                ABFuelUsed = Angles(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Temp = (FuelIndex - 1.5) / 0.5
                ' For FuelIndex 1.9, Temp is 0.8 and the result is 225 + 75 × 0.8 = 285.
                ABFuelUsed = Angles(3) - (Angles(3) - Angles(4)) * Temp
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Angles(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ' The literal 2.2 has no exact Double form, so this fraction for FuelIndex 2.2 is
                ' a hair away from 0.4. The sum 300 + 75 × 0.4 is then a hair away from 330, and
                ' the Integer rounding still stores 330.
                Temp = (FuelIndex - 2) / 0.5
                ABFuelUsed = Angles(4) - (Angles(4) - Angles(5)) * Temp
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Angles(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Temp = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = Angles(5) - (Angles(5) - Angles(6)) * Temp
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Angles(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Temp = (FuelIndex - 3) / 0.5
                ABFuelUsed = Angles(6) - (Angles(6) - Angles(7)) * Temp
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Angles(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Temp = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives Temp 0.5 and 525 + 37.5 = 562.5, stored as 562. FuelIndex
                ' 4.25, two intervals later, gives 637.5, stored as 638.
                ABFuelUsed = Angles(7) - (Angles(7) - Angles(8)) * Temp
            ElseIf FuelIndex = 4 Then
                ' FuelIndex 4 returns 600. The 50 row bends sharply at this step, but at zero drag
                ' both neighbouring intervals rise 75, so nothing changes slope here.
                ABFuelUsed = Angles(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Temp = (FuelIndex - 4) / 0.5
                ABFuelUsed = Angles(8) - (Angles(8) - Angles(9)) * Temp
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Angles(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Temp = (FuelIndex - 4.5) / 0.5
                ' For FuelIndex 4.6, Temp is 0.2 and the result is 675 + 75 × 0.2 = 690.
                ABFuelUsed = Angles(9) - (Angles(9) - Angles(10)) * Temp
            ElseIf FuelIndex = 5 Then
                ' FuelIndex 5 returns 750 from index 10. A FuelIndex of 4.9999 takes the interval
                ' below and yields 749.985, which also rounds to 750, so the step and its
                ' neighbourhood agree after rounding.
                ABFuelUsed = Angles(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Temp = (FuelIndex - 5) / 0.5
                ABFuelUsed = Angles(10) - (Angles(10) - Angles(11)) * Temp
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Angles(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Temp = (FuelIndex - 5.5) / 0.5
                ABFuelUsed = Angles(11) - (Angles(11) - Angles(12)) * Temp
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Angles(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Temp = (FuelIndex - 6) / 0.5
                ' For FuelIndex 6.1 the fraction is about 0.2 and the result is 900 + 75 × 0.2 =
                ' 915, again 150 × FuelIndex.
                ABFuelUsed = Angles(12) - (Angles(12) - Angles(13)) * Temp
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Angles(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Temp = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = Angles(13) - (Angles(13) - Angles(14)) * Temp
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Angles(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Temp = (FuelIndex - 7) / 0.5
                ABFuelUsed = Angles(14) - (Angles(14) - Angles(15)) * Temp
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the zero-drag result is 1125. The 1-to-49 blend at the same
                ' step starts from this value and moves toward 1220 as DragIndex grows.
                ABFuelUsed = Angles(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Temp = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = Angles(15) - (Angles(15) - Angles(16)) * Temp
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Angles(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Temp = (FuelIndex - 8) / 0.5
                ABFuelUsed = Angles(16) - (Angles(16) - Angles(17)) * Temp
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Angles(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Temp = (FuelIndex - 8.5) / 0.5
                ' For FuelIndex 8.8 the fraction is about 0.6 and the result is 1275 + 45 = 1320.
                ABFuelUsed = Angles(17) - (Angles(17) - Angles(18)) * Temp
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Angles(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Temp = (FuelIndex - 9) / 0.5
                ' For FuelIndex 9.4 the fraction is about 0.8 and the result is 1350 + 75 × 0.8 =
                ' 1410.
                ABFuelUsed = Angles(18) - (Angles(18) - Angles(19)) * Temp
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Angles(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Temp = (FuelIndex - 9.5) / 0.5
                ' For FuelIndex 9.75, Temp is 0.5, giving 1425 + 37.5 = 1462.5, which is stored as
                ' 1462 because the tie rounds to even.
                ABFuelUsed = Angles(19) - (Angles(19) - Angles(20)) * Temp
            ElseIf FuelIndex = 10 Then
                ' FuelIndex 10 reads 1500 directly. It is the last exact step where the zero-drag
                ' row has not yet reached its ceiling.
                ABFuelUsed = Angles(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Temp = (FuelIndex - 10) / 0.5
                ' This is the last interval where this row still rises, from 1500 to 1575. Every
                ' later interval at zero drag has equal ends.
                ABFuelUsed = Angles(20) - (Angles(20) - Angles(21)) * Temp
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Angles(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Temp = (FuelIndex - 10.5) / 0.5
                ' Both ends are 1575, so the difference is 0 and Temp has no effect. The same
                ' holds for every interval from FuelIndex 10.5 to 13 at zero drag.
                ABFuelUsed = Angles(21) - (Angles(21) - Angles(22)) * Temp
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Angles(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Temp = (FuelIndex - 11) / 0.5
                ABFuelUsed = Angles(22) - (Angles(22) - Angles(23)) * Temp
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Angles(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Temp = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = Angles(23) - (Angles(23) - Angles(24)) * Temp
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Angles(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                Temp = (FuelIndex - 12) / 0.5
                ABFuelUsed = Angles(24) - (Angles(24) - Angles(25)) * Temp
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Angles(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                Temp = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = Angles(25) - (Angles(25) - Angles(26)) * Temp
            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 is the last value tested. A FuelIndex such as 13.01 matches nothing
                ' in this ladder, so the method returns 0 instead of 1575, and the result drops to
                ' 0 just past the top of the range.
                ABFuelUsed = Angles(26)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' Temp is how far DragIndex has moved from 0 toward 50. The / operator divides in
            ' floating point even with an Integer operand, so DragIndex 25 gives 0.5 rather than
            ' 0. Every line in this branch, including the exact-step lines, reads this value,
            ' which is why it is set before the FuelIndex tests.
            Temp = (DragIndex - 0) / 50
            ' Every FuelIndex test below runs with one Temp. DragIndex 1 gives 0.02 and DragIndex
            ' 49 gives 0.98, so this branch never gives full weight to either row; the branches
            ' for exactly 0 and exactly 50 supply the two ends.
            If FuelIndex = 0 Then
                ' At FuelIndex 0 only the lower row is read. This matches any blend only because
                ' every row holds 0 at index 0. If index 0 of any row became nonzero, the
                ' FuelIndex 0 lines in the blended branches would ignore the upper row.
                ABFuelUsed = Angles(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' The arguments are the lower fuel step, the step width 0.5, FuelIndex, then the
                ' lower row at step i, the upper row at step i, the lower row at step i+1, the
                ' upper row at step i+1, and the DragIndex fraction. Every Interpolate call in
                ' this method uses this same order; branches differ only in which two rows and
                ' which step they pass.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, Angles(0), SL(0), Angles(1), SL(1), Temp)
            ElseIf FuelIndex = 0.5 Then
                ' At an exact fuel step only DragIndex varies, so the two rows at that index are
                ' blended directly without calling Interpolate. For DragIndex 25 this gives 75 +
                ' (80 − 75) × 0.5 = 77.5, stored as 78.
                ABFuelUsed = Angles(1) + (SL(1) - Angles(1)) * Temp
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' For FuelIndex 0.75 this call receives 75 and 80 as the two rows at step 0.5 and
                ' 150 and 160 as the two rows at step 1, with the DragIndex weight passed in as
                ' Temp.
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, Angles(1), SL(1), Angles(2), SL(2), Temp)
            ElseIf FuelIndex = 1 Then
                ' At FuelIndex 1 the two rows are 150 and 160. DragIndex 30 gives Temp 0.6 and 150
                ' + 10 × 0.6 = 156.
                ABFuelUsed = Angles(2) + (SL(2) - Angles(2)) * Temp
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, Angles(2), SL(2), Angles(3), SL(3), Temp)
            ElseIf FuelIndex = 1.5 Then
                ' With DragIndex 25 this gives 225 + 5 × 0.5 = 227.5, stored as 228. The line for
                ' FuelIndex 2.5 below gives 375 + 15 × 0.5 = 382.5, stored as 382, because each
                ' tie goes to the even neighbour.
                ABFuelUsed = Angles(3) + (SL(3) - Angles(3)) * Temp
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, Angles(3), SL(3), Angles(4), SL(4), Temp)
            ElseIf FuelIndex = 2 Then
                ' The rows differ by only 10 at this step, 300 and 310, so DragIndex can move the
                ' result by at most 10. DragIndex 45 gives 300 + 10 × 0.9 = 309.
                ABFuelUsed = Angles(4) + (SL(4) - Angles(4)) * Temp
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, Angles(4), SL(4), Angles(5), SL(5), Temp)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Angles(5) + (SL(5) - Angles(5)) * Temp
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, Angles(5), SL(5), Angles(6), SL(6), Temp)
            ElseIf FuelIndex = 3 Then
                ' At FuelIndex 3 the rows are 450 and 475. DragIndex 20 gives Temp 0.4 and 450 +
                ' 25 × 0.4 = 460.
                ABFuelUsed = Angles(6) + (SL(6) - Angles(6)) * Temp
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, Angles(6), SL(6), Angles(7), SL(7), Temp)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Angles(7) + (SL(7) - Angles(7)) * Temp
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, Angles(7), SL(7), Angles(8), SL(8), Temp)
            ElseIf FuelIndex = 4 Then
                ' At FuelIndex 4 the rows are 600 and 650, a gap of 50. DragIndex 25 lands
                ' halfway, at 625.
                ABFuelUsed = Angles(8) + (SL(8) - Angles(8)) * Temp
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, Angles(8), SL(8), Angles(9), SL(9), Temp)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the gap narrows to 30, 675 against 705, because the 50 row
                ' rises only 55 into index 9 while this row rises 75. DragIndex 30 gives 675 + 30
                ' × 0.6 = 693.
                ABFuelUsed = Angles(9) + (SL(9) - Angles(9)) * Temp
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, Angles(9), SL(9), Angles(10), SL(10), Temp)
            ElseIf FuelIndex = 5 Then
                ' At FuelIndex 5 the rows are 750 and 800. DragIndex 40 gives Temp 0.8 and 750 +
                ' 50 × 0.8 = 790.
                ABFuelUsed = Angles(10) + (SL(10) - Angles(10)) * Temp
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, Angles(10), SL(10), Angles(11), SL(11), Temp)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Angles(11) + (SL(11) - Angles(11)) * Temp
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, Angles(11), SL(11), Angles(12), SL(12), Temp)
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Angles(12) + (SL(12) - Angles(12)) * Temp
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ' For FuelIndex 6.2 this call receives 900 and 960 as the rows at step 6 and 975
                ' and 1050 as the rows at step 6.5. The gap between the rows widens from 60 to 75
                ' across this interval.
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, Angles(12), SL(12), Angles(13), SL(13), Temp)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Angles(13) + (SL(13) - Angles(13)) * Temp
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, Angles(13), SL(13), Angles(14), SL(14), Temp)
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Angles(14) + (SL(14) - Angles(14)) * Temp
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, Angles(14), SL(14), Angles(15), SL(15), Temp)
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the rows are 1125 and 1220. DragIndex 20 gives 1125 + 95 × 0.4
                ' = 1163.
                ABFuelUsed = Angles(15) + (SL(15) - Angles(15)) * Temp
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, Angles(15), SL(15), Angles(16), SL(16), Temp)
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Angles(16) + (SL(16) - Angles(16)) * Temp
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, Angles(16), SL(16), Angles(17), SL(17), Temp)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Angles(17) + (SL(17) - Angles(17)) * Temp
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, Angles(17), SL(17), Angles(18), SL(18), Temp)
            ElseIf FuelIndex = 9 Then
                ' At FuelIndex 9 the rows are 1350 and 1500. DragIndex 49 gives Temp 0.98 and 1350
                ' + 150 × 0.98 = 1497, just 3 short of the 1500 that DragIndex 50 returns.
                ABFuelUsed = Angles(18) + (SL(18) - Angles(18)) * Temp
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, Angles(18), SL(18), Angles(19), SL(19), Temp)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Angles(19) + (SL(19) - Angles(19)) * Temp
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, Angles(19), SL(19), Angles(20), SL(20), Temp)
            ElseIf FuelIndex = 10 Then
                ' For DragIndex 10, Temp is 0.2, giving 1500 + (1695 − 1500) × 0.2 = 1539.
                ABFuelUsed = Angles(20) + (SL(20) - Angles(20)) * Temp
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, Angles(20), SL(20), Angles(21), SL(21), Temp)
            ElseIf FuelIndex = 10.5 Then
                ' At FuelIndex 10.5 the rows are 1575 and 1790. DragIndex 49 gives 1575 + 215 ×
                ' 0.98 = 1785.7, stored as 1786, against 1790 at DragIndex 50, so the last unit of
                ' DragIndex adds only 4.
                ABFuelUsed = Angles(21) + (SL(21) - Angles(21)) * Temp
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, Angles(21), SL(21), Angles(22), SL(22), Temp)
            ElseIf FuelIndex = 11 Then
                ' From index 21 on, both rows are flat at 1575 and 1790. The result here varies
                ' only with DragIndex and is the same for every step up to FuelIndex 13.
                ABFuelUsed = Angles(22) + (SL(22) - Angles(22)) * Temp
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, Angles(22), SL(22), Angles(23), SL(23), Temp)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Angles(23) + (SL(23) - Angles(23)) * Temp
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, Angles(23), SL(23), Angles(24), SL(24), Temp)
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Angles(24) + (SL(24) - Angles(24)) * Temp
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, Angles(24), SL(24), Angles(25), SL(25), Temp)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Angles(25) + (SL(25) - Angles(25)) * Temp
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, Angles(25), SL(25), Angles(26), SL(26), Temp)
            ElseIf FuelIndex = 13 Then
                ' A FuelIndex just above 13 skips this line and every other test, so at DragIndex
                ' 1 to 49 it returns 0 even though Temp has already been set.
                ABFuelUsed = Angles(26) + (SL(26) - Angles(26)) * Temp
            End If
        ElseIf DragIndex = 50 Then
            ' At DragIndex 50 only the 50 row is read, with the same single-row interpolation as
            ' at zero drag. Temp is reused as the FuelIndex fraction here; any value left from
            ' another branch is overwritten before it is read.
            If FuelIndex = 0 Then
                ' Index 0 of this row is 0, so FuelIndex 0 at DragIndex 50 returns 0, and the
                ' temperature step leaves it at 0.
                ABFuelUsed = SL(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Temp = (FuelIndex - 0) / 0.5
                ABFuelUsed = SL(0) - (SL(0) - SL(1)) * Temp
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 gives 80 here, against 75 at DragIndex 0 and 85 at DragIndex 100,
                ' so near zero fuel the rows differ by only a few units.
                ABFuelUsed = SL(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Temp = (FuelIndex - 0.5) / 0.5
                ' For FuelIndex 0.75, Temp is 0.5, giving 80 + (160 − 80) × 0.5 = 120.
                ABFuelUsed = SL(1) - (SL(1) - SL(2)) * Temp
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = SL(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Temp = (FuelIndex - 1) / 0.5
                ' For FuelIndex 1.25 the fraction is 0.5 and the result is 160 + 70 × 0.5 = 195.
                ABFuelUsed = SL(2) - (SL(2) - SL(3)) * Temp
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = SL(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Temp = (FuelIndex - 1.5) / 0.5
                ABFuelUsed = SL(3) - (SL(3) - SL(4)) * Temp
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = SL(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Temp = (FuelIndex - 2) / 0.5
                ' For FuelIndex 2.25 the result is 310 + 80 × 0.5 = 350.
                ABFuelUsed = SL(4) - (SL(4) - SL(5)) * Temp
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = SL(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Temp = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = SL(5) - (SL(5) - SL(6)) * Temp
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = SL(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Temp = (FuelIndex - 3) / 0.5
                ' For FuelIndex 3.25 the result is 475 + 65 × 0.5 = 507.5, stored as 508.
                ABFuelUsed = SL(6) - (SL(6) - SL(7)) * Temp
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = SL(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Temp = (FuelIndex - 3.5) / 0.5
                ' For FuelIndex 3.9, Temp is 0.8, giving 540 + 110 × 0.8 = 628.
                ABFuelUsed = SL(7) - (SL(7) - SL(8)) * Temp
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = SL(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Temp = (FuelIndex - 4) / 0.5
                ' This is the flattest interval of the row, a rise of 55. FuelIndex 4.1 gives a
                ' fraction of about 0.2 and 650 + 55 × 0.2 = 661.
                ABFuelUsed = SL(8) - (SL(8) - SL(9)) * Temp
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = SL(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Temp = (FuelIndex - 4.5) / 0.5
                ABFuelUsed = SL(9) - (SL(9) - SL(10)) * Temp
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = SL(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Temp = (FuelIndex - 5) / 0.5
                ' For FuelIndex 5.25 the result is 800 + 95 × 0.5 = 847.5, stored as 848.
                ABFuelUsed = SL(10) - (SL(10) - SL(11)) * Temp
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = SL(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Temp = (FuelIndex - 5.5) / 0.5
                ABFuelUsed = SL(11) - (SL(11) - SL(12)) * Temp
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = SL(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Temp = (FuelIndex - 6) / 0.5
                ' For FuelIndex 6.25 the result is 960 + 90 × 0.5 = 1005.
                ABFuelUsed = SL(12) - (SL(12) - SL(13)) * Temp
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = SL(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Temp = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = SL(13) - (SL(13) - SL(14)) * Temp
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = SL(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Temp = (FuelIndex - 7) / 0.5
                ' For FuelIndex 7.25 the result is 1140 + 80 × 0.5 = 1180.
                ABFuelUsed = SL(14) - (SL(14) - SL(15)) * Temp
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = SL(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Temp = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = SL(15) - (SL(15) - SL(16)) * Temp
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = SL(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Temp = (FuelIndex - 8) / 0.5
                ABFuelUsed = SL(16) - (SL(16) - SL(17)) * Temp
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = SL(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Temp = (FuelIndex - 8.5) / 0.5
                ' For FuelIndex 8.7, Temp is 0.4, giving 1400 + 100 × 0.4 = 1440.
                ABFuelUsed = SL(17) - (SL(17) - SL(18)) * Temp
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = SL(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Temp = (FuelIndex - 9) / 0.5
                ' For FuelIndex 9.25 the result is 1500 + 100 × 0.5 = 1550.
                ABFuelUsed = SL(18) - (SL(18) - SL(19)) * Temp
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = SL(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Temp = (FuelIndex - 9.5) / 0.5
                ' For FuelIndex 9.75 the result is 1600 + 95 × 0.5 = 1647.5, stored as 1648.
                ABFuelUsed = SL(19) - (SL(19) - SL(20)) * Temp
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = SL(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Temp = (FuelIndex - 10) / 0.5
                ' This is the last rising interval of this row. For FuelIndex 10.25, the result is
                ' 1695 + 95 × 0.5 = 1742.5, stored as 1742.
                ABFuelUsed = SL(20) - (SL(20) - SL(21)) * Temp
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = SL(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Temp = (FuelIndex - 10.5) / 0.5
                ' Both ends are 1790, so every FuelIndex from 10.5 to 13 gives 1790 at DragIndex
                ' 50.
                ABFuelUsed = SL(21) - (SL(21) - SL(22)) * Temp
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = SL(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Temp = (FuelIndex - 11) / 0.5
                ABFuelUsed = SL(22) - (SL(22) - SL(23)) * Temp
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = SL(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Temp = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = SL(23) - (SL(23) - SL(24)) * Temp
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = SL(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                Temp = (FuelIndex - 12) / 0.5
                ABFuelUsed = SL(24) - (SL(24) - SL(25)) * Temp
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = SL(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                Temp = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = SL(25) - (SL(25) - SL(26)) * Temp
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = SL(26)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Temp is how far DragIndex has moved from 50 toward 100, so DragIndex 75 gives 0.5.
            ' The divisor 50 matches the gap between the two rows; it must equal the difference
            ' between the exact values that bound this range.
            Temp = (DragIndex - 50) / 50
            ' DragIndex 51 gives Temp 0.02 and 99 gives 0.98. Both rows keep rising through index
            ' 21, so the blend rises with FuelIndex up to 10.5.
            If FuelIndex = 0 Then
                ' Index 0 is 0 in both rows, so reading the lower row alone still gives the
                ' blended value.
                ABFuelUsed = SL(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.25 this call receives 0 and 0 as the rows at step 0 and 80 and
                ' 85 as the rows at step 0.5.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, SL(0), A1(0), SL(1), A1(1), Temp)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the rows are 80 and 85. DragIndex 60 gives Temp 0.2 and 80 + 5
                ' × 0.2 = 81.
                ABFuelUsed = SL(1) + (A1(1) - SL(1)) * Temp
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, SL(1), A1(1), SL(2), A1(2), Temp)
            ElseIf FuelIndex = 1 Then
                ' At FuelIndex 1 the rows are 160 and 170, and DragIndex 75 lands halfway, at 165.
                ABFuelUsed = SL(2) + (A1(2) - SL(2)) * Temp
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, SL(2), A1(2), SL(3), A1(3), Temp)
            ElseIf FuelIndex = 1.5 Then
                ' At FuelIndex 1.5 the rows are 230 and 240. DragIndex 80 gives Temp 0.6 and 236.
                ABFuelUsed = SL(3) + (A1(3) - SL(3)) * Temp
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, SL(3), A1(3), SL(4), A1(4), Temp)
            ElseIf FuelIndex = 2 Then
                ' For DragIndex 75, the result is 310 + (320 − 310) × 0.5 = 315.
                ABFuelUsed = SL(4) + (A1(4) - SL(4)) * Temp
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, SL(4), A1(4), SL(5), A1(5), Temp)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = SL(5) + (A1(5) - SL(5)) * Temp
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, SL(5), A1(5), SL(6), A1(6), Temp)
            ElseIf FuelIndex = 3 Then
                ' At FuelIndex 3 the rows are 475 and 480, only 5 apart, so every DragIndex from
                ' 50 to 100 returns a value from 475 to 480 here.
                ABFuelUsed = SL(6) + (A1(6) - SL(6)) * Temp
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, SL(6), A1(6), SL(7), A1(7), Temp)
            ElseIf FuelIndex = 3.5 Then
                ' At FuelIndex 3.5 the rows are 540 and 560. DragIndex 90 gives Temp 0.8 and 540 +
                ' 20 × 0.8 = 556.
                ABFuelUsed = SL(7) + (A1(7) - SL(7)) * Temp
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, SL(7), A1(7), SL(8), A1(8), Temp)
            ElseIf FuelIndex = 4 Then
                ' Both rows hold 650 at index 8, so the difference is 0. This line returns 650 for
                ' every DragIndex from 51 to 99, matching the exact 50 and 100 branches.
                ABFuelUsed = SL(8) + (A1(8) - SL(8)) * Temp
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, SL(8), A1(8), SL(9), A1(9), Temp)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the rows are 705 and 740. DragIndex 80 gives 705 + 35 × 0.6 =
                ' 726.
                ABFuelUsed = SL(9) + (A1(9) - SL(9)) * Temp
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, SL(9), A1(9), SL(10), A1(10), Temp)
            ElseIf FuelIndex = 5 Then
                ' At FuelIndex 5 the rows are 800 and 825. DragIndex 52 gives Temp 0.04 and 800 +
                ' 25 × 0.04 = 801, barely above the 50 row.
                ABFuelUsed = SL(10) + (A1(10) - SL(10)) * Temp
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, SL(10), A1(10), SL(11), A1(11), Temp)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = SL(11) + (A1(11) - SL(11)) * Temp
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, SL(11), A1(11), SL(12), A1(12), Temp)
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = SL(12) + (A1(12) - SL(12)) * Temp
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, SL(12), A1(12), SL(13), A1(13), Temp)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = SL(13) + (A1(13) - SL(13)) * Temp
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, SL(13), A1(13), SL(14), A1(14), Temp)
            ElseIf FuelIndex = 7 Then
                ' At FuelIndex 7 the rows are 1140 and 1190. DragIndex 65 gives Temp 0.3 and 1140
                ' + 50 × 0.3 = 1155.
                ABFuelUsed = SL(14) + (A1(14) - SL(14)) * Temp
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, SL(14), A1(14), SL(15), A1(15), Temp)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = SL(15) + (A1(15) - SL(15)) * Temp
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, SL(15), A1(15), SL(16), A1(16), Temp)
            ElseIf FuelIndex = 8 Then
                ' At FuelIndex 8 the rows are 1310 and 1360. DragIndex 70 gives Temp 0.4 and 1330.
                ABFuelUsed = SL(16) + (A1(16) - SL(16)) * Temp
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, SL(16), A1(16), SL(17), A1(17), Temp)
            ElseIf FuelIndex = 8.5 Then
                ' At FuelIndex 8.5 the rows are 1400 and 1480. DragIndex 55 gives Temp 0.1 and
                ' 1400 + 80 × 0.1 = 1408.
                ABFuelUsed = SL(17) + (A1(17) - SL(17)) * Temp
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, SL(17), A1(17), SL(18), A1(18), Temp)
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = SL(18) + (A1(18) - SL(18)) * Temp
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, SL(18), A1(18), SL(19), A1(19), Temp)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = SL(19) + (A1(19) - SL(19)) * Temp
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, SL(19), A1(19), SL(20), A1(20), Temp)
            ElseIf FuelIndex = 10 Then
                ' For DragIndex 60, Temp is 0.2, giving 1695 + (1775 − 1695) × 0.2 = 1711.
                ABFuelUsed = SL(20) + (A1(20) - SL(20)) * Temp
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, SL(20), A1(20), SL(21), A1(21), Temp)
            ElseIf FuelIndex = 10.5 Then
                ' At FuelIndex 10.5 both rows reach their ceilings, 1790 and 1870, and DragIndex
                ' 75 gives 1830.
                ABFuelUsed = SL(21) + (A1(21) - SL(21)) * Temp
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, SL(21), A1(21), SL(22), A1(22), Temp)
            ElseIf FuelIndex = 11 Then
                ' Both rows are flat from index 21, so from FuelIndex 11 onward the result depends
                ' only on DragIndex.
                ABFuelUsed = SL(22) + (A1(22) - SL(22)) * Temp
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, SL(22), A1(22), SL(23), A1(23), Temp)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = SL(23) + (A1(23) - SL(23)) * Temp
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, SL(23), A1(23), SL(24), A1(24), Temp)
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = SL(24) + (A1(24) - SL(24)) * Temp
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, SL(24), A1(24), SL(25), A1(25), Temp)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = SL(25) + (A1(25) - SL(25)) * Temp
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, SL(25), A1(25), SL(26), A1(26), Temp)
            ElseIf FuelIndex = 13 Then
                ' At FuelIndex 13, DragIndex 99 gives 1790 + 80 × 0.98 = 1868.4, stored as 1868,
                ' two short of the 1870 that DragIndex 100 returns.
                ABFuelUsed = SL(26) + (A1(26) - SL(26)) * Temp
            End If
        ElseIf DragIndex = 100 Then
            ' At DragIndex 100 only the 100 row is read, with the same single-row interpolation as
            ' the other exact DragIndex branches.
            If FuelIndex = 0 Then
                ABFuelUsed = A1(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Temp = (FuelIndex - 0) / 0.5
                ' For FuelIndex 0.2, Temp is 0.4, giving 0 + 85 × 0.4 = 34.
                ABFuelUsed = A1(0) - (A1(0) - A1(1)) * Temp
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = A1(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Temp = (FuelIndex - 0.5) / 0.5
                ' For FuelIndex 0.75 the result is 85 + 85 × 0.5 = 127.5, stored as 128.
                ABFuelUsed = A1(1) - (A1(1) - A1(2)) * Temp
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A1(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Temp = (FuelIndex - 1) / 0.5
                ' For FuelIndex 1.25 the result is 170 + 70 × 0.5 = 205.
                ABFuelUsed = A1(2) - (A1(2) - A1(3)) * Temp
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A1(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Temp = (FuelIndex - 1.5) / 0.5
                ABFuelUsed = A1(3) - (A1(3) - A1(4)) * Temp
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = A1(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Temp = (FuelIndex - 2) / 0.5
                ' For FuelIndex 2.25 the result is 320 + 85 × 0.5 = 362.5, stored as 362.
                ABFuelUsed = A1(4) - (A1(4) - A1(5)) * Temp
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A1(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Temp = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = A1(5) - (A1(5) - A1(6)) * Temp
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = A1(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Temp = (FuelIndex - 3) / 0.5
                ABFuelUsed = A1(6) - (A1(6) - A1(7)) * Temp
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A1(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Temp = (FuelIndex - 3.5) / 0.5
                ABFuelUsed = A1(7) - (A1(7) - A1(8)) * Temp
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A1(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Temp = (FuelIndex - 4) / 0.5
                ' For FuelIndex 4.1 the fraction is about 0.2 and the result is 650 + 90 × 0.2 =
                ' 668.
                ABFuelUsed = A1(8) - (A1(8) - A1(9)) * Temp
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A1(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Temp = (FuelIndex - 4.5) / 0.5
                ABFuelUsed = A1(9) - (A1(9) - A1(10)) * Temp
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = A1(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Temp = (FuelIndex - 5) / 0.5
                ABFuelUsed = A1(10) - (A1(10) - A1(11)) * Temp
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A1(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Temp = (FuelIndex - 5.5) / 0.5
                ' For FuelIndex 5.75 the result is 905 + 95 × 0.5 = 952.5, stored as 952.
                ABFuelUsed = A1(11) - (A1(11) - A1(12)) * Temp
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A1(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Temp = (FuelIndex - 6) / 0.5
                ABFuelUsed = A1(12) - (A1(12) - A1(13)) * Temp
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A1(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Temp = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = A1(13) - (A1(13) - A1(14)) * Temp
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A1(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Temp = (FuelIndex - 7) / 0.5
                ABFuelUsed = A1(14) - (A1(14) - A1(15)) * Temp
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A1(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Temp = (FuelIndex - 7.5) / 0.5
                ' For FuelIndex 7.75 the result is 1275 + 85 × 0.5 = 1317.5, stored as 1318.
                ABFuelUsed = A1(15) - (A1(15) - A1(16)) * Temp
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A1(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Temp = (FuelIndex - 8) / 0.5
                ' This interval has the largest rise in the row, 120. FuelIndex 8.25 gives 1360 +
                ' 120 × 0.5 = 1420.
                ABFuelUsed = A1(16) - (A1(16) - A1(17)) * Temp
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A1(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Temp = (FuelIndex - 8.5) / 0.5
                ' For FuelIndex 8.75, the result is 1480 + 70 × 0.5 = 1515.
                ABFuelUsed = A1(17) - (A1(17) - A1(18)) * Temp
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A1(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Temp = (FuelIndex - 9) / 0.5
                ' For FuelIndex 9.25 the result is 1550 + 110 × 0.5 = 1605.
                ABFuelUsed = A1(18) - (A1(18) - A1(19)) * Temp
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = A1(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Temp = (FuelIndex - 9.5) / 0.5
                ABFuelUsed = A1(19) - (A1(19) - A1(20)) * Temp
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = A1(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Temp = (FuelIndex - 10) / 0.5
                ' For FuelIndex 10.25 the result is 1775 + 95 × 0.5 = 1822.5, stored as 1822.
                ABFuelUsed = A1(20) - (A1(20) - A1(21)) * Temp
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A1(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Temp = (FuelIndex - 10.5) / 0.5
                ' Both ends are 1870, so the result stays 1870 from FuelIndex 10.5 to 13.
                ABFuelUsed = A1(21) - (A1(21) - A1(22)) * Temp
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = A1(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Temp = (FuelIndex - 11) / 0.5
                ABFuelUsed = A1(22) - (A1(22) - A1(23)) * Temp
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A1(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Temp = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = A1(23) - (A1(23) - A1(24)) * Temp
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A1(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                Temp = (FuelIndex - 12) / 0.5
                ABFuelUsed = A1(24) - (A1(24) - A1(25)) * Temp
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A1(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                Temp = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = A1(25) - (A1(25) - A1(26)) * Temp
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = A1(26)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Temp is how far DragIndex has moved from 100 toward 150, so DragIndex 120 gives 0.4.
            Temp = (DragIndex - 100) / 50
            ' DragIndex 101 gives Temp 0.02, so results here begin just above the 100 row, and
            ' DragIndex 149 gives 0.98, just below the 150 row.
            If FuelIndex = 0 Then
                ABFuelUsed = A1(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.25 this call receives 0 and 0 at step 0 and 85 and 95 at step
                ' 0.5.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, A1(0), A2(0), A1(1), A2(1), Temp)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the rows are 85 and 95. DragIndex 130 gives Temp 0.6 and 85 +
                ' 10 × 0.6 = 91.
                ABFuelUsed = A1(1) + (A2(1) - A1(1)) * Temp
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, A1(1), A2(1), A1(2), A2(2), Temp)
            ElseIf FuelIndex = 1 Then
                ' At FuelIndex 1 the rows are 170 and 190. DragIndex 140 gives Temp 0.8 and 186.
                ABFuelUsed = A1(2) + (A2(2) - A1(2)) * Temp
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, A1(2), A2(2), A1(3), A2(3), Temp)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A1(3) + (A2(3) - A1(3)) * Temp
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, A1(3), A2(3), A1(4), A2(4), Temp)
            ElseIf FuelIndex = 2 Then
                ' For DragIndex 120, the result is 320 + (350 − 320) × 0.4 = 332.
                ABFuelUsed = A1(4) + (A2(4) - A1(4)) * Temp
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, A1(4), A2(4), A1(5), A2(5), Temp)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A1(5) + (A2(5) - A1(5)) * Temp
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, A1(5), A2(5), A1(6), A2(6), Temp)
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = A1(6) + (A2(6) - A1(6)) * Temp
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, A1(6), A2(6), A1(7), A2(7), Temp)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A1(7) + (A2(7) - A1(7)) * Temp
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, A1(7), A2(7), A1(8), A2(8), Temp)
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A1(8) + (A2(8) - A1(8)) * Temp
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, A1(8), A2(8), A1(9), A2(9), Temp)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A1(9) + (A2(9) - A1(9)) * Temp
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, A1(9), A2(9), A1(10), A2(10), Temp)
            ElseIf FuelIndex = 5 Then
                ' At FuelIndex 5 the rows are 825 and 900. DragIndex 110 gives Temp 0.2 and 825 +
                ' 75 × 0.2 = 840.
                ABFuelUsed = A1(10) + (A2(10) - A1(10)) * Temp
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, A1(10), A2(10), A1(11), A2(11), Temp)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A1(11) + (A2(11) - A1(11)) * Temp
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, A1(11), A2(11), A1(12), A2(12), Temp)
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A1(12) + (A2(12) - A1(12)) * Temp
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, A1(12), A2(12), A1(13), A2(13), Temp)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A1(13) + (A2(13) - A1(13)) * Temp
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, A1(13), A2(13), A1(14), A2(14), Temp)
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A1(14) + (A2(14) - A1(14)) * Temp
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, A1(14), A2(14), A1(15), A2(15), Temp)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A1(15) + (A2(15) - A1(15)) * Temp
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, A1(15), A2(15), A1(16), A2(16), Temp)
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A1(16) + (A2(16) - A1(16)) * Temp
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, A1(16), A2(16), A1(17), A2(17), Temp)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A1(17) + (A2(17) - A1(17)) * Temp
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, A1(17), A2(17), A1(18), A2(18), Temp)
            ElseIf FuelIndex = 9 Then
                ' At FuelIndex 9 the rows are 1550 and 1740, and DragIndex 125 lands halfway, at
                ' 1645.
                ABFuelUsed = A1(18) + (A2(18) - A1(18)) * Temp
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, A1(18), A2(18), A1(19), A2(19), Temp)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = A1(19) + (A2(19) - A1(19)) * Temp
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, A1(19), A2(19), A1(20), A2(20), Temp)
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = A1(20) + (A2(20) - A1(20)) * Temp
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, A1(20), A2(20), A1(21), A2(21), Temp)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A1(21) + (A2(21) - A1(21)) * Temp
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, A1(21), A2(21), A1(22), A2(22), Temp)
            ElseIf FuelIndex = 11 Then
                ' Both rows are flat from index 21 at 1870 and 2110, so only DragIndex moves the
                ' result here.
                ABFuelUsed = A1(22) + (A2(22) - A1(22)) * Temp
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, A1(22), A2(22), A1(23), A2(23), Temp)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A1(23) + (A2(23) - A1(23)) * Temp
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, A1(23), A2(23), A1(24), A2(24), Temp)
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A1(24) + (A2(24) - A1(24)) * Temp
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, A1(24), A2(24), A1(25), A2(25), Temp)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A1(25) + (A2(25) - A1(25)) * Temp
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, A1(25), A2(25), A1(26), A2(26), Temp)
            ElseIf FuelIndex = 13 Then
                ' At FuelIndex 13, DragIndex 149 gives 1870 + 240 × 0.98 = 2105.2, stored as 2105.
                ABFuelUsed = A1(26) + (A2(26) - A1(26)) * Temp
            End If
        ElseIf DragIndex = 150 Then
            ' At DragIndex 150 only the 150 row is read.
            If FuelIndex = 0 Then
                ABFuelUsed = A2(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Temp = (FuelIndex - 0) / 0.5
                ABFuelUsed = A2(0) - (A2(0) - A2(1)) * Temp
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = A2(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Temp = (FuelIndex - 0.5) / 0.5
                ' For FuelIndex 0.6, Temp is 0.2, giving 95 + 95 × 0.2 = 114.
                ABFuelUsed = A2(1) - (A2(1) - A2(2)) * Temp
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A2(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Temp = (FuelIndex - 1) / 0.5
                ' For FuelIndex 1.25 the result is 190 + 80 × 0.5 = 230.
                ABFuelUsed = A2(2) - (A2(2) - A2(3)) * Temp
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A2(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Temp = (FuelIndex - 1.5) / 0.5
                ABFuelUsed = A2(3) - (A2(3) - A2(4)) * Temp
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = A2(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Temp = (FuelIndex - 2) / 0.5
                ABFuelUsed = A2(4) - (A2(4) - A2(5)) * Temp
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A2(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Temp = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = A2(5) - (A2(5) - A2(6)) * Temp
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = A2(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Temp = (FuelIndex - 3) / 0.5
                ABFuelUsed = A2(6) - (A2(6) - A2(7)) * Temp
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A2(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Temp = (FuelIndex - 3.5) / 0.5
                ABFuelUsed = A2(7) - (A2(7) - A2(8)) * Temp
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A2(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Temp = (FuelIndex - 4) / 0.5
                ABFuelUsed = A2(8) - (A2(8) - A2(9)) * Temp
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A2(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Temp = (FuelIndex - 4.5) / 0.5
                ABFuelUsed = A2(9) - (A2(9) - A2(10)) * Temp
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = A2(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Temp = (FuelIndex - 5) / 0.5
                ABFuelUsed = A2(10) - (A2(10) - A2(11)) * Temp
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A2(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Temp = (FuelIndex - 5.5) / 0.5
                ABFuelUsed = A2(11) - (A2(11) - A2(12)) * Temp
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A2(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Temp = (FuelIndex - 6) / 0.5
                ABFuelUsed = A2(12) - (A2(12) - A2(13)) * Temp
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A2(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Temp = (FuelIndex - 6.5) / 0.5
                ' For FuelIndex 6.75 the result is 1180 + 110 × 0.5 = 1235.
                ABFuelUsed = A2(13) - (A2(13) - A2(14)) * Temp
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A2(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Temp = (FuelIndex - 7) / 0.5
                ABFuelUsed = A2(14) - (A2(14) - A2(15)) * Temp
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A2(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Temp = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = A2(15) - (A2(15) - A2(16)) * Temp
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A2(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Temp = (FuelIndex - 8) / 0.5
                ABFuelUsed = A2(16) - (A2(16) - A2(17)) * Temp
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A2(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Temp = (FuelIndex - 8.5) / 0.5
                ABFuelUsed = A2(17) - (A2(17) - A2(18)) * Temp
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A2(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Temp = (FuelIndex - 9) / 0.5
                ' For FuelIndex 9.1 the fraction is about 0.2 and the result is 1740 + 120 × 0.2 =
                ' 1764.
                ABFuelUsed = A2(18) - (A2(18) - A2(19)) * Temp
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = A2(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Temp = (FuelIndex - 9.5) / 0.5
                ABFuelUsed = A2(19) - (A2(19) - A2(20)) * Temp
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = A2(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Temp = (FuelIndex - 10) / 0.5
                ' This is the last rising interval of this row. For FuelIndex 10.1, the result is
                ' 1980 + 130 × 0.2 = 2006.
                ABFuelUsed = A2(20) - (A2(20) - A2(21)) * Temp
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A2(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Temp = (FuelIndex - 10.5) / 0.5
                ' Both ends are 2110, so every FuelIndex from 10.5 to 13 gives 2110 at DragIndex
                ' 150.
                ABFuelUsed = A2(21) - (A2(21) - A2(22)) * Temp
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = A2(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Temp = (FuelIndex - 11) / 0.5
                ABFuelUsed = A2(22) - (A2(22) - A2(23)) * Temp
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A2(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Temp = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = A2(23) - (A2(23) - A2(24)) * Temp
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A2(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                Temp = (FuelIndex - 12) / 0.5
                ABFuelUsed = A2(24) - (A2(24) - A2(25)) * Temp
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A2(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                Temp = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = A2(25) - (A2(25) - A2(26)) * Temp
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = A2(26)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Temp is how far DragIndex has moved from 150 toward 200. This is the last range
            ' where the rows are 50 apart.
            Temp = (DragIndex - 150) / 50
            ' Both rows here rise up to index 21 and then stay flat. DragIndex 151 gives Temp
            ' 0.02, so the result starts just above the 150 row.
            If FuelIndex = 0 Then
                ABFuelUsed = A2(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, A2(0), A3(0), A2(1), A3(1), Temp)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the rows are 95 and 100. DragIndex 180 gives Temp 0.6 and 98.
                ABFuelUsed = A2(1) + (A3(1) - A2(1)) * Temp
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, A2(1), A3(1), A2(2), A3(2), Temp)
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A2(2) + (A3(2) - A2(2)) * Temp
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, A2(2), A3(2), A2(3), A3(3), Temp)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A2(3) + (A3(3) - A2(3)) * Temp
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, A2(3), A3(3), A2(4), A3(4), Temp)
            ElseIf FuelIndex = 2 Then
                ' For DragIndex 175, the result is 350 + (405 − 350) × 0.5 = 377.5, stored as 378.
                ABFuelUsed = A2(4) + (A3(4) - A2(4)) * Temp
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, A2(4), A3(4), A2(5), A3(5), Temp)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A2(5) + (A3(5) - A2(5)) * Temp
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, A2(5), A3(5), A2(6), A3(6), Temp)
            ElseIf FuelIndex = 3 Then
                ' At FuelIndex 3 the rows are 540 and 610, and DragIndex 175 lands halfway, at
                ' 575.
                ABFuelUsed = A2(6) + (A3(6) - A2(6)) * Temp
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, A2(6), A3(6), A2(7), A3(7), Temp)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A2(7) + (A3(7) - A2(7)) * Temp
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, A2(7), A3(7), A2(8), A3(8), Temp)
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A2(8) + (A3(8) - A2(8)) * Temp
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, A2(8), A3(8), A2(9), A3(9), Temp)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A2(9) + (A3(9) - A2(9)) * Temp
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, A2(9), A3(9), A2(10), A3(10), Temp)
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = A2(10) + (A3(10) - A2(10)) * Temp
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, A2(10), A3(10), A2(11), A3(11), Temp)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A2(11) + (A3(11) - A2(11)) * Temp
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, A2(11), A3(11), A2(12), A3(12), Temp)
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A2(12) + (A3(12) - A2(12)) * Temp
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, A2(12), A3(12), A2(13), A3(13), Temp)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A2(13) + (A3(13) - A2(13)) * Temp
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, A2(13), A3(13), A2(14), A3(14), Temp)
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A2(14) + (A3(14) - A2(14)) * Temp
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, A2(14), A3(14), A2(15), A3(15), Temp)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A2(15) + (A3(15) - A2(15)) * Temp
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, A2(15), A3(15), A2(16), A3(16), Temp)
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A2(16) + (A3(16) - A2(16)) * Temp
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, A2(16), A3(16), A2(17), A3(17), Temp)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A2(17) + (A3(17) - A2(17)) * Temp
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, A2(17), A3(17), A2(18), A3(18), Temp)
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A2(18) + (A3(18) - A2(18)) * Temp
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, A2(18), A3(18), A2(19), A3(19), Temp)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = A2(19) + (A3(19) - A2(19)) * Temp
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, A2(19), A3(19), A2(20), A3(20), Temp)
            ElseIf FuelIndex = 10 Then
                ' At FuelIndex 10 the rows are 1980 and 2275, a gap of 295. DragIndex 160 gives
                ' 1980 + 295 × 0.2 = 2039.
                ABFuelUsed = A2(20) + (A3(20) - A2(20)) * Temp
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, A2(20), A3(20), A2(21), A3(21), Temp)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A2(21) + (A3(21) - A2(21)) * Temp
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, A2(21), A3(21), A2(22), A3(22), Temp)
            ElseIf FuelIndex = 11 Then
                ' Both rows are flat from index 21 at 2110 and 2450, so the result here depends
                ' only on DragIndex.
                ABFuelUsed = A2(22) + (A3(22) - A2(22)) * Temp
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, A2(22), A3(22), A2(23), A3(23), Temp)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A2(23) + (A3(23) - A2(23)) * Temp
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, A2(23), A3(23), A2(24), A3(24), Temp)
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A2(24) + (A3(24) - A2(24)) * Temp
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, A2(24), A3(24), A2(25), A3(25), Temp)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A2(25) + (A3(25) - A2(25)) * Temp
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, A2(25), A3(25), A2(26), A3(26), Temp)
            ElseIf FuelIndex = 13 Then
                ' At FuelIndex 13 the rows are 2110 and 2450. DragIndex 190 gives 2110 + 340 × 0.8
                ' = 2382.
                ABFuelUsed = A2(26) + (A3(26) - A2(26)) * Temp
            End If
        ElseIf DragIndex = 200 Then
            ' At DragIndex 200 only the 200 row is read.
            If FuelIndex = 0 Then
                ABFuelUsed = A3(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Temp = (FuelIndex - 0) / 0.5
                ABFuelUsed = A3(0) - (A3(0) - A3(1)) * Temp
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = A3(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Temp = (FuelIndex - 0.5) / 0.5
                ABFuelUsed = A3(1) - (A3(1) - A3(2)) * Temp
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A3(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Temp = (FuelIndex - 1) / 0.5
                ABFuelUsed = A3(2) - (A3(2) - A3(3)) * Temp
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A3(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Temp = (FuelIndex - 1.5) / 0.5
                ' For FuelIndex 1.75 the result is 300 + 105 × 0.5 = 352.5, stored as 352.
                ABFuelUsed = A3(3) - (A3(3) - A3(4)) * Temp
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = A3(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Temp = (FuelIndex - 2) / 0.5
                ' For FuelIndex 2.25 the result is 405 + 100 × 0.5 = 455.
                ABFuelUsed = A3(4) - (A3(4) - A3(5)) * Temp
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A3(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Temp = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = A3(5) - (A3(5) - A3(6)) * Temp
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = A3(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Temp = (FuelIndex - 3) / 0.5
                ABFuelUsed = A3(6) - (A3(6) - A3(7)) * Temp
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A3(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Temp = (FuelIndex - 3.5) / 0.5
                ABFuelUsed = A3(7) - (A3(7) - A3(8)) * Temp
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A3(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Temp = (FuelIndex - 4) / 0.5
                ABFuelUsed = A3(8) - (A3(8) - A3(9)) * Temp
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A3(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Temp = (FuelIndex - 4.5) / 0.5
                ' For FuelIndex 4.75, the result is 900 + 100 × 0.5 = 950.
                ABFuelUsed = A3(9) - (A3(9) - A3(10)) * Temp
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = A3(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Temp = (FuelIndex - 5) / 0.5
                ABFuelUsed = A3(10) - (A3(10) - A3(11)) * Temp
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A3(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Temp = (FuelIndex - 5.5) / 0.5
                ABFuelUsed = A3(11) - (A3(11) - A3(12)) * Temp
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A3(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Temp = (FuelIndex - 6) / 0.5
                ABFuelUsed = A3(12) - (A3(12) - A3(13)) * Temp
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A3(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Temp = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = A3(13) - (A3(13) - A3(14)) * Temp
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A3(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Temp = (FuelIndex - 7) / 0.5
                ABFuelUsed = A3(14) - (A3(14) - A3(15)) * Temp
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A3(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Temp = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = A3(15) - (A3(15) - A3(16)) * Temp
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A3(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Temp = (FuelIndex - 8) / 0.5
                ABFuelUsed = A3(16) - (A3(16) - A3(17)) * Temp
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A3(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Temp = (FuelIndex - 8.5) / 0.5
                ABFuelUsed = A3(17) - (A3(17) - A3(18)) * Temp
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A3(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Temp = (FuelIndex - 9) / 0.5
                ABFuelUsed = A3(18) - (A3(18) - A3(19)) * Temp
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = A3(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Temp = (FuelIndex - 9.5) / 0.5
                ' For FuelIndex 9.9 the fraction is about 0.8 and the result is 2100 + 175 × 0.8 =
                ' 2240.
                ABFuelUsed = A3(19) - (A3(19) - A3(20)) * Temp
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = A3(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Temp = (FuelIndex - 10) / 0.5
                ' For FuelIndex 10.25 the result is 2275 + 175 × 0.5 = 2362.5, stored as 2362.
                ABFuelUsed = A3(20) - (A3(20) - A3(21)) * Temp
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A3(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Temp = (FuelIndex - 10.5) / 0.5
                ' Both ends are 2450, so the result stays 2450 from FuelIndex 10.5 to 13.
                ABFuelUsed = A3(21) - (A3(21) - A3(22)) * Temp
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = A3(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Temp = (FuelIndex - 11) / 0.5
                ABFuelUsed = A3(22) - (A3(22) - A3(23)) * Temp
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A3(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Temp = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = A3(23) - (A3(23) - A3(24)) * Temp
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A3(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                Temp = (FuelIndex - 12) / 0.5
                ABFuelUsed = A3(24) - (A3(24) - A3(25)) * Temp
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A3(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                Temp = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = A3(25) - (A3(25) - A3(26)) * Temp
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = A3(26)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The divisor becomes 100 because from here the rows are 100 DragIndex apart, from 200
            ' to 300. DragIndex 250 gives 0.5. Using 50 here would push Temp above 1 for DragIndex
            ' 251 to 299.
            Temp = (DragIndex - 200) / 100
            ' The wider span halves the weight of each DragIndex unit. DragIndex 201 gives Temp
            ' 0.01, where one step past 150 gave 0.02.
            If FuelIndex = 0 Then
                ABFuelUsed = A3(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.4 this call receives 0 and 0 at step 0 and 100 and 120 at step
                ' 0.5, with Temp already carrying the fraction over a span of 100.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, A3(0), A4(0), A3(1), A4(1), Temp)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the rows are 100 and 120. DragIndex 275 gives Temp 0.75 and
                ' 115.
                ABFuelUsed = A3(1) + (A4(1) - A3(1)) * Temp
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, A3(1), A4(1), A3(2), A4(2), Temp)
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A3(2) + (A4(2) - A3(2)) * Temp
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, A3(2), A4(2), A3(3), A4(3), Temp)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A3(3) + (A4(3) - A3(3)) * Temp
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, A3(3), A4(3), A3(4), A4(4), Temp)
            ElseIf FuelIndex = 2 Then
                ' For DragIndex 250, the result is 405 + (490 − 405) × 0.5 = 447.5, stored as 448.
                ABFuelUsed = A3(4) + (A4(4) - A3(4)) * Temp
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, A3(4), A4(4), A3(5), A4(5), Temp)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A3(5) + (A4(5) - A3(5)) * Temp
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, A3(5), A4(5), A3(6), A4(6), Temp)
            ElseIf FuelIndex = 3 Then
                ' At FuelIndex 3 the rows are 610 and 720, and DragIndex 250 lands halfway, at
                ' 665.
                ABFuelUsed = A3(6) + (A4(6) - A3(6)) * Temp
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, A3(6), A4(6), A3(7), A4(7), Temp)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A3(7) + (A4(7) - A3(7)) * Temp
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, A3(7), A4(7), A3(8), A4(8), Temp)
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A3(8) + (A4(8) - A3(8)) * Temp
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, A3(8), A4(8), A3(9), A4(9), Temp)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A3(9) + (A4(9) - A3(9)) * Temp
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, A3(9), A4(9), A3(10), A4(10), Temp)
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = A3(10) + (A4(10) - A3(10)) * Temp
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, A3(10), A4(10), A3(11), A4(11), Temp)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A3(11) + (A4(11) - A3(11)) * Temp
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, A3(11), A4(11), A3(12), A4(12), Temp)
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A3(12) + (A4(12) - A3(12)) * Temp
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, A3(12), A4(12), A3(13), A4(13), Temp)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A3(13) + (A4(13) - A3(13)) * Temp
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, A3(13), A4(13), A3(14), A4(14), Temp)
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A3(14) + (A4(14) - A3(14)) * Temp
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, A3(14), A4(14), A3(15), A4(15), Temp)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A3(15) + (A4(15) - A3(15)) * Temp
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, A3(15), A4(15), A3(16), A4(16), Temp)
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A3(16) + (A4(16) - A3(16)) * Temp
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, A3(16), A4(16), A3(17), A4(17), Temp)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A3(17) + (A4(17) - A3(17)) * Temp
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, A3(17), A4(17), A3(18), A4(18), Temp)
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A3(18) + (A4(18) - A3(18)) * Temp
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, A3(18), A4(18), A3(19), A4(19), Temp)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = A3(19) + (A4(19) - A3(19)) * Temp
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, A3(19), A4(19), A3(20), A4(20), Temp)
            ElseIf FuelIndex = 10 Then
                ' The upper row is already flat at 2740 from index 20, while the lower row still
                ' rises to 2450 at index 21. The blend at FuelIndex 10 and 10.5 therefore mixes
                ' one rising row with one flat row.
                ABFuelUsed = A3(20) + (A4(20) - A3(20)) * Temp
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, A3(20), A4(20), A3(21), A4(21), Temp)
            ElseIf FuelIndex = 10.5 Then
                ' At FuelIndex 10.5 the rows are 2450 and 2740. DragIndex 240 gives Temp 0.4 and
                ' 2450 + 290 × 0.4 = 2566.
                ABFuelUsed = A3(21) + (A4(21) - A3(21)) * Temp
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, A3(21), A4(21), A3(22), A4(22), Temp)
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = A3(22) + (A4(22) - A3(22)) * Temp
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, A3(22), A4(22), A3(23), A4(23), Temp)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A3(23) + (A4(23) - A3(23)) * Temp
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, A3(23), A4(23), A3(24), A4(24), Temp)
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A3(24) + (A4(24) - A3(24)) * Temp
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, A3(24), A4(24), A3(25), A4(25), Temp)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A3(25) + (A4(25) - A3(25)) * Temp
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, A3(25), A4(25), A3(26), A4(26), Temp)
            ElseIf FuelIndex = 13 Then
                ' Both rows are flat from index 21, so FuelIndex 13 gives the same value as
                ' FuelIndex 10.5 for the same DragIndex.
                ABFuelUsed = A3(26) + (A4(26) - A3(26)) * Temp
            End If
        ElseIf DragIndex = 300 Then
            ' At DragIndex 300 only the 300 row is read.
            If FuelIndex = 0 Then
                ABFuelUsed = A4(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Temp = (FuelIndex - 0) / 0.5
                ABFuelUsed = A4(0) - (A4(0) - A4(1)) * Temp
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = A4(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Temp = (FuelIndex - 0.5) / 0.5
                ABFuelUsed = A4(1) - (A4(1) - A4(2)) * Temp
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A4(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Temp = (FuelIndex - 1) / 0.5
                ' For FuelIndex 1.1, Temp is 0.2, giving 240 + 135 × 0.2 = 267.
                ABFuelUsed = A4(2) - (A4(2) - A4(3)) * Temp
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A4(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Temp = (FuelIndex - 1.5) / 0.5
                ABFuelUsed = A4(3) - (A4(3) - A4(4)) * Temp
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = A4(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Temp = (FuelIndex - 2) / 0.5
                ' For FuelIndex 2.25 the result is 490 + 110 × 0.5 = 545.
                ABFuelUsed = A4(4) - (A4(4) - A4(5)) * Temp
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A4(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Temp = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = A4(5) - (A4(5) - A4(6)) * Temp
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = A4(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Temp = (FuelIndex - 3) / 0.5
                ABFuelUsed = A4(6) - (A4(6) - A4(7)) * Temp
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A4(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Temp = (FuelIndex - 3.5) / 0.5
                ABFuelUsed = A4(7) - (A4(7) - A4(8)) * Temp
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A4(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Temp = (FuelIndex - 4) / 0.5
                ABFuelUsed = A4(8) - (A4(8) - A4(9)) * Temp
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A4(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Temp = (FuelIndex - 4.5) / 0.5
                ABFuelUsed = A4(9) - (A4(9) - A4(10)) * Temp
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = A4(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Temp = (FuelIndex - 5) / 0.5
                ABFuelUsed = A4(10) - (A4(10) - A4(11)) * Temp
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A4(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Temp = (FuelIndex - 5.5) / 0.5
                ABFuelUsed = A4(11) - (A4(11) - A4(12)) * Temp
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A4(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Temp = (FuelIndex - 6) / 0.5
                ABFuelUsed = A4(12) - (A4(12) - A4(13)) * Temp
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A4(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Temp = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = A4(13) - (A4(13) - A4(14)) * Temp
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A4(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Temp = (FuelIndex - 7) / 0.5
                ' For FuelIndex 7.25 the result is 1650 + 170 × 0.5 = 1735.
                ABFuelUsed = A4(14) - (A4(14) - A4(15)) * Temp
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A4(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Temp = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = A4(15) - (A4(15) - A4(16)) * Temp
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A4(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Temp = (FuelIndex - 8) / 0.5
                ABFuelUsed = A4(16) - (A4(16) - A4(17)) * Temp
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A4(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Temp = (FuelIndex - 8.5) / 0.5
                ABFuelUsed = A4(17) - (A4(17) - A4(18)) * Temp
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A4(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Temp = (FuelIndex - 9) / 0.5
                ABFuelUsed = A4(18) - (A4(18) - A4(19)) * Temp
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = A4(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Temp = (FuelIndex - 9.5) / 0.5
                ' For FuelIndex 9.75 the result is 2550 + 190 × 0.5 = 2645.
                ABFuelUsed = A4(19) - (A4(19) - A4(20)) * Temp
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = A4(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Temp = (FuelIndex - 10) / 0.5
                ' Both ends are 2740, since this row levels off from FuelIndex 10. Every FuelIndex
                ' from 10 to 13 gives 2740 at DragIndex 300.
                ABFuelUsed = A4(20) - (A4(20) - A4(21)) * Temp
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A4(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Temp = (FuelIndex - 10.5) / 0.5
                ABFuelUsed = A4(21) - (A4(21) - A4(22)) * Temp
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = A4(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Temp = (FuelIndex - 11) / 0.5
                ABFuelUsed = A4(22) - (A4(22) - A4(23)) * Temp
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A4(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Temp = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = A4(23) - (A4(23) - A4(24)) * Temp
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A4(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                Temp = (FuelIndex - 12) / 0.5
                ABFuelUsed = A4(24) - (A4(24) - A4(25)) * Temp
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A4(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                Temp = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = A4(25) - (A4(25) - A4(26)) * Temp
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = A4(26)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Temp is how far DragIndex has moved from 300 toward 400, over a span of 100.
            ' DragIndex 350 gives 0.5.
            Temp = (DragIndex - 300) / 100
            ' DragIndex 301 gives Temp 0.01 and 399 gives 0.99, the closest any blend comes to its
            ' upper row.
            If FuelIndex = 0 Then
                ABFuelUsed = A4(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.25 this call receives 0 and 0 at step 0 and 120 and 130 at step
                ' 0.5.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, A4(0), A5(0), A4(1), A5(1), Temp)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the rows are 120 and 130, and DragIndex 350 lands halfway, at
                ' 125.
                ABFuelUsed = A4(1) + (A5(1) - A4(1)) * Temp
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, A4(1), A5(1), A4(2), A5(2), Temp)
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A4(2) + (A5(2) - A4(2)) * Temp
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, A4(2), A5(2), A4(3), A5(3), Temp)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A4(3) + (A5(3) - A4(3)) * Temp
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, A4(3), A5(3), A4(4), A5(4), Temp)
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = A4(4) + (A5(4) - A4(4)) * Temp
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, A4(4), A5(4), A4(5), A5(5), Temp)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A4(5) + (A5(5) - A4(5)) * Temp
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, A4(5), A5(5), A4(6), A5(6), Temp)
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = A4(6) + (A5(6) - A4(6)) * Temp
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, A4(6), A5(6), A4(7), A5(7), Temp)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A4(7) + (A5(7) - A4(7)) * Temp
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, A4(7), A5(7), A4(8), A5(8), Temp)
            ElseIf FuelIndex = 4 Then
                ' For DragIndex 350, the result is 950 + (1075 − 950) × 0.5 = 1012.5, stored as
                ' 1012.
                ABFuelUsed = A4(8) + (A5(8) - A4(8)) * Temp
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, A4(8), A5(8), A4(9), A5(9), Temp)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A4(9) + (A5(9) - A4(9)) * Temp
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, A4(9), A5(9), A4(10), A5(10), Temp)
            ElseIf FuelIndex = 5 Then
                ' At FuelIndex 5 the rows are 1175 and 1325. DragIndex 320 gives Temp 0.2 and 1175
                ' + 150 × 0.2 = 1205.
                ABFuelUsed = A4(10) + (A5(10) - A4(10)) * Temp
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, A4(10), A5(10), A4(11), A5(11), Temp)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A4(11) + (A5(11) - A4(11)) * Temp
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, A4(11), A5(11), A4(12), A5(12), Temp)
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A4(12) + (A5(12) - A4(12)) * Temp
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, A4(12), A5(12), A4(13), A5(13), Temp)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A4(13) + (A5(13) - A4(13)) * Temp
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, A4(13), A5(13), A4(14), A5(14), Temp)
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A4(14) + (A5(14) - A4(14)) * Temp
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, A4(14), A5(14), A4(15), A5(15), Temp)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A4(15) + (A5(15) - A4(15)) * Temp
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, A4(15), A5(15), A4(16), A5(16), Temp)
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A4(16) + (A5(16) - A4(16)) * Temp
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, A4(16), A5(16), A4(17), A5(17), Temp)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A4(17) + (A5(17) - A4(17)) * Temp
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, A4(17), A5(17), A4(18), A5(18), Temp)
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A4(18) + (A5(18) - A4(18)) * Temp
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, A4(18), A5(18), A4(19), A5(19), Temp)
            ElseIf FuelIndex = 9.5 Then
                ' At FuelIndex 9.5 the upper row is already flat at 3075 while the lower row is at
                ' 2550. DragIndex 380 gives 2550 + 525 × 0.8 = 2970.
                ABFuelUsed = A4(19) + (A5(19) - A4(19)) * Temp
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, A4(19), A5(19), A4(20), A5(20), Temp)
            ElseIf FuelIndex = 10 Then
                ' Both rows are flat here, at 2740 and 3075. For DragIndex 320 the result is 2740
                ' + 335 × 0.2 = 2807, and it stays the same up to FuelIndex 13.
                ABFuelUsed = A4(20) + (A5(20) - A4(20)) * Temp
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, A4(20), A5(20), A4(21), A5(21), Temp)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A4(21) + (A5(21) - A4(21)) * Temp
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, A4(21), A5(21), A4(22), A5(22), Temp)
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = A4(22) + (A5(22) - A4(22)) * Temp
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, A4(22), A5(22), A4(23), A5(23), Temp)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A4(23) + (A5(23) - A4(23)) * Temp
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, A4(23), A5(23), A4(24), A5(24), Temp)
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A4(24) + (A5(24) - A4(24)) * Temp
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, A4(24), A5(24), A4(25), A5(25), Temp)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A4(25) + (A5(25) - A4(25)) * Temp
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, A4(25), A5(25), A4(26), A5(26), Temp)
            ElseIf FuelIndex = 13 Then
                ' At FuelIndex 13, DragIndex 399 gives 2740 + 335 × 0.99 = 3071.65, stored as
                ' 3072, three short of the 3075 that DragIndex 400 returns.
                ABFuelUsed = A4(26) + (A5(26) - A4(26)) * Temp
            End If
        ElseIf DragIndex = 400 Then
            ' At DragIndex 400 only the 400 row is read. This is the last DragIndex branch, so 401
            ' and above match nothing and return 0.
            If FuelIndex = 0 Then
                ' FuelIndex 0 returns 0 even at the highest drag handled, since index 0 of this
                ' row is 0.
                ABFuelUsed = A5(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Temp = (FuelIndex - 0) / 0.5
                ABFuelUsed = A5(0) - (A5(0) - A5(1)) * Temp
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = A5(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Temp = (FuelIndex - 0.5) / 0.5
                ABFuelUsed = A5(1) - (A5(1) - A5(2)) * Temp
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = A5(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Temp = (FuelIndex - 1) / 0.5
                ABFuelUsed = A5(2) - (A5(2) - A5(3)) * Temp
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = A5(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Temp = (FuelIndex - 1.5) / 0.5
                ABFuelUsed = A5(3) - (A5(3) - A5(4)) * Temp
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = A5(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Temp = (FuelIndex - 2) / 0.5
                ABFuelUsed = A5(4) - (A5(4) - A5(5)) * Temp
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = A5(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Temp = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = A5(5) - (A5(5) - A5(6)) * Temp
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = A5(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Temp = (FuelIndex - 3) / 0.5
                ABFuelUsed = A5(6) - (A5(6) - A5(7)) * Temp
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = A5(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Temp = (FuelIndex - 3.5) / 0.5
                ABFuelUsed = A5(7) - (A5(7) - A5(8)) * Temp
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = A5(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Temp = (FuelIndex - 4) / 0.5
                ABFuelUsed = A5(8) - (A5(8) - A5(9)) * Temp
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = A5(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Temp = (FuelIndex - 4.5) / 0.5
                ABFuelUsed = A5(9) - (A5(9) - A5(10)) * Temp
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = A5(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Temp = (FuelIndex - 5) / 0.5
                ABFuelUsed = A5(10) - (A5(10) - A5(11)) * Temp
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = A5(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Temp = (FuelIndex - 5.5) / 0.5
                ABFuelUsed = A5(11) - (A5(11) - A5(12)) * Temp
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = A5(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Temp = (FuelIndex - 6) / 0.5
                ABFuelUsed = A5(12) - (A5(12) - A5(13)) * Temp
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = A5(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Temp = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = A5(13) - (A5(13) - A5(14)) * Temp
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = A5(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Temp = (FuelIndex - 7) / 0.5
                ABFuelUsed = A5(14) - (A5(14) - A5(15)) * Temp
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = A5(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Temp = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = A5(15) - (A5(15) - A5(16)) * Temp
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = A5(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Temp = (FuelIndex - 8) / 0.5
                ' For FuelIndex 8.25 the result is 2390 + 230 × 0.5 = 2505.
                ABFuelUsed = A5(16) - (A5(16) - A5(17)) * Temp
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = A5(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Temp = (FuelIndex - 8.5) / 0.5
                ' For FuelIndex 8.6 the fraction is about 0.2 and the result is 2620 + 230 × 0.2 =
                ' 2666.
                ABFuelUsed = A5(17) - (A5(17) - A5(18)) * Temp
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = A5(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Temp = (FuelIndex - 9) / 0.5
                ' This is the last rising interval of this row. For FuelIndex 9.25, the result is
                ' 2850 + 225 × 0.5 = 2962.5, stored as 2962.
                ABFuelUsed = A5(18) - (A5(18) - A5(19)) * Temp
            ElseIf FuelIndex = 9.5 Then
                ' FuelIndex 9.5 returns 3075, the ceiling of this row, reached one whole FuelIndex
                ' earlier than the 1575 ceiling of the zero-drag row.
                ABFuelUsed = A5(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Temp = (FuelIndex - 9.5) / 0.5
                ' Both ends are 3075, since this row levels off from FuelIndex 9.5. Every
                ' FuelIndex from 9.5 to 13 gives 3075 at DragIndex 400.
                ABFuelUsed = A5(19) - (A5(19) - A5(20)) * Temp
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = A5(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Temp = (FuelIndex - 10) / 0.5
                ABFuelUsed = A5(20) - (A5(20) - A5(21)) * Temp
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = A5(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Temp = (FuelIndex - 10.5) / 0.5
                ABFuelUsed = A5(21) - (A5(21) - A5(22)) * Temp
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = A5(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Temp = (FuelIndex - 11) / 0.5
                ABFuelUsed = A5(22) - (A5(22) - A5(23)) * Temp
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = A5(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Temp = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = A5(23) - (A5(23) - A5(24)) * Temp
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = A5(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                Temp = (FuelIndex - 12) / 0.5
                ABFuelUsed = A5(24) - (A5(24) - A5(25)) * Temp
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = A5(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                Temp = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = A5(25) - (A5(25) - A5(26)) * Temp
            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 at DragIndex 400 returns 3075, the largest table value. The
                ' temperature step then makes it 3241 at ISA_Dev +10, since 30.75 × 5.4 = 166.05
                ' and 3241.05 rounds down. At ISA_Dev −10 it becomes 3026, since 3075 − 49.2 =
                ' 3025.8.
                ABFuelUsed = A5(26)
            End If
        End If

        ' The temperature correction runs after the table value has already been rounded to an
        ' Integer, and its own result is rounded again. An ISA_Dev of 0 skips both branches and
        ' returns the table value unchanged. A 0 from out-of-range inputs stays 0, because any
        ' percentage of 0 is 0.
        If ISA_Dev < 0 Then
            ' Below standard, the rate is 0.16 percent per degree. ISA_Dev is negative here, so
            ' the added term lowers the value: 1000 at ISA_Dev −10 becomes 1000 + 10 × (−1.6) =
            ' 984. Dividing by the Double literal 100.0 keeps the division in floating point, so a
            ' small value such as 50 is not cut to 0 before scaling. At ISA_Dev −625 the factor
            ' reaches −100 percent and the result is 0; a lower ISA_Dev makes it negative.
            ABFuelUsed = ABFuelUsed + ABFuelUsed / 100.0 * (0.16 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' Above standard, the rate is 0.54 percent per degree, more than three times the cold
            ' rate, so equal deviations above and below standard do not cancel. For example, 1000
            ' at ISA_Dev +10 becomes 1000 + 10 × 5.4 = 1054.
            ABFuelUsed = ABFuelUsed + ABFuelUsed / 100.0 * (0.54 * ISA_Dev)
        End If
    End Function
End Class
